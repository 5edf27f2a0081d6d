' Stand-in for the Windows host programs the IDE drives and these machines don't have. Started
' as NAME.bat (a launcher passes NAME.bat first) it is Windows' shell running that batch file,
' with stand-ins for BCX (bc), the Catalina compiler (catalina) and the board's loader (payload),
' and Debian's tcc for tcc. Started as RunDll32.exe it is the "Safely Remove Hardware" panel.
' BCX, Catalina and the board are not rebuilt: each works on the files it is given.
Module WindowsHost

    Function Main(ByVal Args() As String) As Integer
        If Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location).ToLower() = "rundll32.exe" Then
            Console.WriteLine("Safely Remove Hardware: no removable device is attached.")
            Return 0
        End If
        Return RunBatch(Args(0))
    End Function

    ''' <summary>
    ''' Runs the lines of the batch file Name, found in the working folder ignoring case.
    ''' </summary>
    Function RunBatch(ByVal Name As String) As Integer
        Dim Result As Integer = 0
        For Each Line In File.ReadAllLines(FindIgnoringCase(Name))
            Dim Words() As String = Line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If Words.Length = 0 Then Continue For
            Dim Rest() As String = Words.Skip(1).ToArray()
            Select Case Words(0).ToLower()
                Case "pause"
                    Console.Write("Press any key to continue . . .")
                    Console.In.Read()
                    Console.WriteLine()
                Case "tcc"
                    Result = Run("/usr/bin/tcc", "-o", Path.GetFileNameWithoutExtension(Rest(0)), FindIgnoringCase(Rest(0)))
                Case "bc"
                    Result = Bcx(Rest(0))
                Case "catalina"
                    Result = Catalina(Rest)
                Case "payload"
                    Result = Payload(Rest)
                Case Else
                    Dim Program As String = Path.Combine(".", Words(0))
                    If Not File.Exists(Program) Then Program = Words(0)
                    Try
                        Result = Run(Program, Rest)
                    Catch NotFound As ComponentModel.Win32Exception When NotFound.NativeErrorCode = 2
                        Console.WriteLine("'" & Words(0) & "' is not recognized as an internal or external command, operable program or batch file.")
                        Result = 9009
                    End Try
            End Select
        Next
        Return Result
    End Function

    Function FindIgnoringCase(ByVal Name As String) As String
        For Each Found In Directory.GetFiles(".")
            If String.Equals(Path.GetFileName(Found), Name, StringComparison.OrdinalIgnoreCase) Then Return Found
        Next
        Return Name
    End Function

    Function Run(ByVal Program As String, ByVal ParamArray Args() As String) As Integer
        Dim Start As New ProcessStartInfo(Program, String.Join(" ", Args.Select(Function(Arg) """" & Arg & """")))
        Start.UseShellExecute = False
        Using Running As Process = Process.Start(Start)
            Running.WaitForExit()
            Return Running.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' BCX: reports a line with an unterminated string and writes nothing, or writes NAME.c with
    ''' the source's includes, BCX's section banners and a main that prints each Print "TEXT"
    ''' line and keeps every other line as a comment.
    ''' </summary>
    Function Bcx(ByVal Name As String) As Integer
        Dim Source() As String = File.ReadAllLines(FindIgnoringCase(Name & ".bas"))
        Dim Rule As String = "// *************************************************"
        Dim Includes As New List(Of String) From {"// " & Name & ".c translated from " & Name & ".bas"}
        Dim Body As New List(Of String) From {"", Rule, "//               Standard Prototypes", Rule, "", Rule,
            "//                 Runtime Functions", Rule, "", Rule, "//       User Subs and Functions", Rule, "",
            "int main(int argc, char *argv[])", "{"}
        For Number As Integer = 1 To Source.Length
            Dim Line As String = Source(Number - 1).Trim()
            Dim Text As Match = Regex.Match(Line, "^Print\s+""([^""]*)""\s*('.*)?$", RegexOptions.IgnoreCase)
            If Unterminated(Line) Then
                Console.WriteLine("BCX: unterminated string in line " & Number & " of " & Name & ".bas")
                Return 1
            ElseIf Line.StartsWith("#include") Then
                Includes.Add(Line)
            ElseIf Text.Success Then
                Body.Add("  printf(""" & Text.Groups(1).Value & "\n"");")
            ElseIf Line <> "" Then
                Body.Add("  // " & Line)
            End If
        Next
        Body.AddRange({"  return 0;", "}"})
        File.WriteAllLines(Name & ".c", Includes.Concat(Body))
        Return 0
    End Function

    Function Unterminated(ByVal Line As String) As Boolean
        Dim InString As Boolean = False
        For Each Character As Char In Line
            If Character = """"c Then
                InString = Not InString
            ElseIf Character = "'"c And Not InString Then
                Exit For
            End If
        Next
        Return InString
    End Function

    ''' <summary>
    ''' Catalina: writes FILE.binary holding FILE.c's bytes.
    ''' </summary>
    Function Catalina(ByVal Args() As String) As Integer
        Dim Source As String = Args.Last()
        If Not File.Exists(Source) Then
            Console.WriteLine("catalina: cannot find " & Source)
            Return 1
        End If
        Dim Binary As String = Path.ChangeExtension(Source, ".binary")
        File.WriteAllBytes(Binary, File.ReadAllBytes(Source))
        Console.WriteLine("catalina " & String.Join(" ", Args.Take(Args.Length - 1)) & ": " & Binary & " is " & New FileInfo(Binary).Length & " bytes")
        Return 0
    End Function

    ''' <summary>
    ''' The board's loader: -x loads into XMM, -e into the EEPROM, else into RAM.
    ''' </summary>
    Function Payload(ByVal Args() As String) As Integer
        Dim Binary As String = Args.Last()
        Dim Memory As String = "RAM"
        If Args(0) = "-x" Then Memory = "XMM"
        If Args(0) = "-e" Then Memory = "EEPROM"
        If Not File.Exists(Binary) Then
            Console.WriteLine("payload: cannot find " & Binary)
            Return 1
        End If
        Console.WriteLine("payload: loaded " & New FileInfo(Binary).Length & " bytes of " & Binary & " into " & Memory)
        Return 0
    End Function

End Module
