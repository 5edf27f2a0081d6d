' Turns BASIC typed into RichTextBox4 into C and builds it. The BASIC is saved and passed through
' line-based file filters that strip $COMMAND blocks and rewrite binary literals. A batch file
' translates it with bc, and the C is patched line by line and written to the Catalina demos
' folder, where RichTextBox1 shows it. From there it can be built and run with Tiny C, or compiled
' with Catalina and loaded with a payload line, while ColorBasic recolors the BASIC editor. The
' fields BigBasicFile, CatalinaFile and CatalinaCommand carry file names and the compile line
' between these steps, and every file step uses VB file numbers 1 and 2.
#Const DEBUGCAT = False
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows message passed to SendMessage: a wParam of 0 stops the control repainting and a
    ''' nonzero wParam lets it repaint again.
    ''' </summary>
    Public Const WM_SETREDRAW = &HB

    Public CatalinaFile As String = "New.c"
    Public BigBasicFile As String = "New.bas"
    ''' <summary>
    ''' RunBCX derives CatalinaFile from BigBasicFile and replaces CatalinaCommand with
    ''' ExtractCommand's result, so these defaults hold only until the first translation.
    ''' </summary>
    Public CatalinaCommand As String = "catalina -lc New.c"

    ''' <summary>
    ''' When True, RunBCX adds a pause line to bcx.bat so its console stays open; Button30 sets it
    ''' to False before translating.
    ''' </summary>
    Public CompilePause As Boolean

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' RichTextBox4 holds the BASIC source: RunBCX saves its lines to disk and ColorBasic colors
    ''' them.
    ''' </summary>
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Used here with WM_SETREDRAW to freeze and resume painting of RichTextBox4 while ColorBasic
    ''' selects and recolors text.
    ''' </summary>
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' Copies Source to Destination in the BCX Bin folder line by line, rewriting at most one
    ''' binary literal per line as an eight-digit hex literal.
    ''' </summary>
    Public Sub BinaryPreprocessor(ByVal Source As String, ByVal Destination As String)
        Dim Temp As String
        Dim Temp2 As String
        Dim i As Integer
        Dim a As Integer
        Dim HexDigits As String
        Dim LastBit As Integer
        Dim Nibble As String
        Dim HexDigit As String
        Dim Literal As System.Text.RegularExpressions.Match

        FileOpen(1, "C:\Program Files\BCX\Bin\" + Source, OpenMode.Input)
        FileOpen(2, "C:\Program Files\BCX\Bin\" + Destination, OpenMode.Output)

        Do While Not EOF(1)

            Temp = LineInput(1)

            ' Only the first lower-case "0b" on each line that starts a binary number is converted:
            ' one inside a word or hex number (0x0b), or with no binary digit after it, is not.
            Literal = System.Text.RegularExpressions.Regex.Match(Temp, "\b0b[01_]")
            ' Regex indexes are zero-based and Mid is one-based, so the index is shifted by one
            ' and 0 is kept to mean no literal.
            i = If(Literal.Success, Literal.Index + 1, 0)
            If Not (i = 0) Then
                Temp2 = ""
                ' a starts just past "0b". Digits are gathered without underscores, and LastBit
                ' marks the last character consumed so the text after the literal can be kept.
                a = i + 2
                Do While Mid(Temp, a, 1) = "0" Or Mid(Temp, a, 1) = "1" Or Mid(Temp, a, 1) = "_"
                    If Not (Mid(Temp, a, 1) = "_") Then Temp2 = Temp2 + Mid(Temp, a, 1)
                    LastBit = a
                    a = a + 1
                    If a > Len(Temp) Then
                        Exit Do
                    End If
                Loop
                ' Padding on the left and keeping the right 32 characters gives a 32-bit value:
                ' "101" becomes 29 zeros then 101, and digits past 32 are dropped from the left.
                Temp2 = "00000000000000000000000000000000" + Temp2
                Temp2 = Strings.Right(Temp2, 32)
                HexDigits = ""
                ' a takes 1, 5, ..., 29, giving eight nibbles. For 0b1010_0011, Temp2 ends in
                ' 10100011, the nibbles give 000000A3, and the literal becomes 0x000000A3.
                For a = 1 To 29 Step 4
                    Nibble = Mid(Temp2, a, 4)
                    If Nibble = "0000" Then
                        HexDigit = "0"
                    ElseIf Nibble = "0001" Then
                        HexDigit = "1"
                    ElseIf Nibble = "0010" Then
                        HexDigit = "2"
                    ElseIf Nibble = "0011" Then
                        HexDigit = "3"
                    ElseIf Nibble = "0100" Then
                        HexDigit = "4"
                    ElseIf Nibble = "0101" Then
                        HexDigit = "5"
                    ElseIf Nibble = "0110" Then
                        HexDigit = "6"
                    ElseIf Nibble = "0111" Then
                        HexDigit = "7"
                    ElseIf Nibble = "1000" Then
                        HexDigit = "8"
                    ElseIf Nibble = "1001" Then
                        HexDigit = "9"
                    ElseIf Nibble = "1010" Then
                        HexDigit = "A"
                    ElseIf Nibble = "1011" Then
                        HexDigit = "B"
                    ElseIf Nibble = "1100" Then
                        HexDigit = "C"
                    ElseIf Nibble = "1101" Then
                        HexDigit = "D"
                    ElseIf Nibble = "1110" Then
                        HexDigit = "E"
                    ElseIf Nibble = "1111" Then
                        HexDigit = "F"
                    End If
                    HexDigits = HexDigits + HexDigit
                Next
                ' Left keeps the text before the "0", and Mid from LastBit + 1 keeps everything
                ' after the last digit or underscore.
                Temp = Strings.Left(Temp, i - 1) + "0x" + HexDigits + Mid(Temp, LastBit + 1)
            End If

            PrintLine(2, Temp)

        Loop

        FileClose(1)
        FileClose(2)

    End Sub

    ''' <summary>
    ''' Reads Source into an array and moves each "  static" line up past any run of "  memset"
    ''' lines just above it, leaving every other line in its order, then writes the result to
    ''' Destination.
    ''' </summary>
    Public Sub BubbleSortMemset(ByVal Source As String, ByVal Destination As String)
        Dim Dirty As Boolean
        Dim i As Integer
        Dim Temp As String
        Dim Memset(30000) As String
        Dim End_Of_List As Integer

        'Load Memset()
        i = 0
        FileOpen(1, Source, OpenMode.Input)
        Do While Not EOF(1)
            Temp = LineInput(1)
            Memset(i) = Temp
            i = i + 1
        Loop
        FileClose(1)
        ' End_Of_List is the last filled index. For an empty Source it is -1, so neither loop runs
        ' and Destination is written empty.
        End_Of_List = i - 1

        'Bubblesort the Memset
        Do
            Dirty = False          'Assume array sorted
            For i = 0 To End_Of_List - 1        'Check every element in array
                'Swap Statics up to last Memset statement
                If Strings.Left(Memset(i), 8) = "  memset" And Strings.Left(Memset(i + 1), 8) = "  static" Then
                    Temp = Memset(i)
                    Memset(i) = Memset(i + 1)
                    Memset(i + 1) = Temp
                    Dirty = True           'Since an element was out of order, array is not yet sorted
                End If
            Next
        Loop Until Not Dirty       'Repeat until no swaps are necessary

        'Save the sorted Memset
        FileOpen(1, Destination, OpenMode.Output)
        For i = 0 To End_Of_List
            PrintLine(1, Memset(i))
        Next
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Copies Source to Destination line by line, dropping the static keyword from lines that start
    ''' with two spaces, "static" and three spaces.
    ''' </summary>
    Public Sub RemoveStatic(ByVal Source As String, ByVal Destination As String)
        Dim Temp As String
        Dim Got_Code As Boolean = False

        FileOpen(1, Source, OpenMode.Input)
        FileOpen(2, Destination, OpenMode.Output)
        Do While Not EOF(1)
            Temp = LineInput(1)
            If Temp = "//       User Subs and Functions" Then Got_Code = True
            ' This compares the first 11 characters, the length of "  static   ". Mid from 12
            ' keeps the rest under a two-space indent, e.g. "  static   int n;" becomes "  int n;".
            If Strings.Left(Temp, 11) = "  static   " Then Temp = "  " + Mid(Temp, 12)
            PrintLine(2, Temp)
        Loop
        FileClose(1)
        FileClose(2)

    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ColorBasic()
    End Sub

    ''' <summary>
    ''' Recolors RichTextBox4 in passes, each later pass overriding earlier colors. Everything turns
    ''' black, then $COMMENT green, keywords blue, quoted text red and comments green line by line,
    ''' and $CCODE blocks dark gray. Keywords still blue are then retyped in their listed spelling,
    ''' and blue "(" turns black.
    ''' </summary>
    Public Sub ColorBasic()

        Dim Commands As New List(Of String)()
        Dim Commands2 As New List(Of String)()
        Dim Temp_String As String
        Dim NumberOfLines As Integer
        Dim i As Integer
        Dim Running As Boolean
        Dim Temp As Integer
        Dim StartCommentPoint As Integer
        Dim StartCommentPoint2 As Integer
        Dim LineIndex As Integer
        Dim x As Object
        Dim StartString As Integer
        Dim Comment As Boolean = False
        Dim WithinCCode As Boolean
        Dim Selection_Start As Integer
        Dim CCode_Start As Integer


        ' Commands and Commands2 are matched without regard to case and as plain substrings, not
        ' whole words.
        Commands.Add("$COMMENT")

        Commands2.Add("#include")
        Commands2.Add("Abs(")
        Commands2.Add(" And ")
        Commands2.Add(" As ")
        Commands2.Add("Atn(")
        Commands2.Add("Binary")
        Commands2.Add("Begin")
        Commands2.Add("Call ")
        Commands2.Add("Case ")
        Commands2.Add("Chain ")
        Commands2.Add("Chr$(")
        Commands2.Add("Close ")
        Commands2.Add("Concat(")
        Commands2.Add("Cos(")
        Commands2.Add("$CCODE")
        Commands2.Add("Data ")
        Commands2.Add("Delete ")
        Commands2.Add("Dim ")
        Commands2.Add("Do")
        Commands2.Add("Double")
        Commands2.Add("Else")
        Commands2.Add("End")
        Commands2.Add("End Function")
        Commands2.Add("End Sub")
        Commands2.Add("Exp")
        Commands2.Add("Fcb")
        Commands2.Add("Files")
        Commands2.Add("Fint")
        Commands2.Add("Fre(")
        Commands2.Add("Function ")
        Commands2.Add("Gosub ")
        Commands2.Add("Goto ")
        Commands2.Add("$HARDWARE")
        Commands2.Add("Hex$(")
        Commands2.Add("If ")
        Commands2.Add("Incr(")
        Commands2.Add("Input ")
        Commands2.Add("Instr(")
        Commands2.Add("Int(")
        Commands2.Add("Left$(")
        Commands2.Add("Left(")
        Commands2.Add("Len(")
        Commands2.Add("Let ")
        Commands2.Add("Line ")
        Commands2.Add("Loop")
        Commands2.Add("Log(")
        Commands2.Add("Mid(")
        Commands2.Add("Mid$(")
        Commands2.Add("Next ")
        Commands2.Add("Not ")
        Commands2.Add("Num$(")
        Commands2.Add("Of ")
        Commands2.Add("Open ")
        Commands2.Add("Or ")
        Commands2.Add("For ")
        Commands2.Add("Out ")
        Commands2.Add("Peek(")
        Commands2.Add("Poke ")
        Commands2.Add("Print")
        Commands2.Add("Procedure ")
        Commands2.Add("Repeat")
        Commands2.Add("Restore")
        Commands2.Add("Return" & vbLf)
        Commands2.Add("Right(")
        Commands2.Add("Right$(")
        Commands2.Add("Rnd(")
        Commands2.Add("Seek ")
        Commands2.Add("Select ")
        Commands2.Add("Sgn(")
        Commands2.Add("Sin(")
        Commands2.Add("Space$(")
        Commands2.Add("Sqr(")
        Commands2.Add("Step ")
        Commands2.Add("Str$(")
        Commands2.Add(" String")
        Commands2.Add("String$(")
        Commands2.Add("Sub")
        Commands2.Add("Tan(")
        Commands2.Add("Then ")
        Commands2.Add("To ")
        Commands2.Add("Until ")
        Commands2.Add("Var ")
        Commands2.Add("Val(")
        Commands2.Add("While ")
        Commands2.Add("Wend")
        Commands2.Add("Write ")
        Commands2.Add("Xor ")

        ' Painting stays off through the many Select calls below and is switched back on at the
        ' end.
        SendMessage(RichTextBox4.Handle, WM_SETREDRAW, New System.IntPtr(0), IntPtr.Zero)

        Selection_Start = RichTextBox4.SelectionStart

        ' Resets everything to black so colors from an earlier run do not remain on edited text.
        RichTextBox4.Select(0, RichTextBox4.Text.Length)
        RichTextBox4.SelectionColor = Color.Black
        RichTextBox4.DeselectAll()


        NumberOfLines = RichTextBox4.Lines.Length

        For Each item In Commands
            Temp = 0
            ' Each search starts one character past the previous hit, so every occurrence is
            ' found. The loop ends when IndexOf returns -1.
            While RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp) >= 0
                Temp = RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp)
                RichTextBox4.Select(Temp, item.Length)
                RichTextBox4.SelectionColor = Color.Green

                Temp = Temp + 1
            End While
        Next

        For Each item In Commands2
            Temp = 0
            While RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp) >= 0
                Temp = RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp)
                RichTextBox4.Select(Temp, item.Length)
                RichTextBox4.SelectionColor = Color.Blue
                Temp = Temp + 1
            End While
        Next

        Application.DoEvents()

        ' With wrapping off, each entry of Lines is one display line, so
        ' GetFirstCharIndexFromLine(LineIndex) points at the start of Lines(LineIndex).
        RichTextBox4.WordWrap = False
        Comment = False

        ' The quote, block-comment and line-comment steps for each line run in this order, so a
        ' later step's green wins over an earlier step's red on the same line.
        For LineIndex = 0 To NumberOfLines - 1
            Temp_String = RichTextBox4.Lines(LineIndex)
            ' Running flips at each double quote. While it is on, two characters from the current
            ' one are colored red, so the span from the opening quote through the closing quote
            ' turns red.
            StartString = InStr(Temp_String, """")
            If Not (StartString = 0) Then
                StartCommentPoint = RichTextBox4.GetFirstCharIndexFromLine(LineIndex)
                StartCommentPoint2 = RichTextBox4.GetFirstCharIndexFromLine(LineIndex + 1)
                Running = False
                For i = 1 To Len(Temp_String)
                    If Mid(Temp_String, i, 1) = """" Then
                        If Running = True Then
                            Running = False
                        Else
                            Running = True
                        End If
                    End If
                    If Running = True Then
                        RichTextBox4.Select(StartCommentPoint + i - 1, 2)
                        RichTextBox4.SelectionColor = Color.Red
                    End If
                Next
            End If

            ' $COMMENT toggles a state that carries across lines. The opening line and the lines
            ' after it turn green here. On the closing line the state is already off, so only its
            ' marker is green, from the first pass.
            If Not (InStr(Temp_String, "$COMMENT") = 0) Then
                If Comment = False Then
                    Comment = True
                Else
                    Comment = False
                End If
            End If

            If Comment = True Then
                StartCommentPoint = RichTextBox4.GetFirstCharIndexFromLine(LineIndex)
                StartCommentPoint2 = RichTextBox4.GetFirstCharIndexFromLine(LineIndex + 1)
                ' The last line has no next line (-1), so its block comment runs to the end.
                If StartCommentPoint2 = -1 Then StartCommentPoint2 = RichTextBox4.TextLength
                RichTextBox4.Select(StartCommentPoint, StartCommentPoint2 - StartCommentPoint)
                RichTextBox4.SelectionColor = Color.Green

            End If

            ' From a single quote to the end of the line, the line break included, turns green.
            ' The length is the next line's start minus this line's start minus the quote's
            ' one-based column. The last line has no next line and is skipped.
            Temp = InStr(Temp_String, "'")
            If Not (Temp = 0) Then
                StartCommentPoint = RichTextBox4.GetFirstCharIndexFromLine(LineIndex)
                StartCommentPoint2 = RichTextBox4.GetFirstCharIndexFromLine(LineIndex + 1)
                If Not (StartCommentPoint2 = -1) Then
                    RichTextBox4.Select(StartCommentPoint + Temp - 1, StartCommentPoint2 - StartCommentPoint - Temp)
                    RichTextBox4.SelectionColor = Color.Green
                End If
            End If


            ' Same coloring for C-style "//" comments, and the last line is skipped here too.
            Temp = InStr(Temp_String, "//")
            If Not (Temp = 0) Then
                StartCommentPoint = RichTextBox4.GetFirstCharIndexFromLine(LineIndex)
                StartCommentPoint2 = RichTextBox4.GetFirstCharIndexFromLine(LineIndex + 1)
                If Not (StartCommentPoint2 = -1) Then
                    RichTextBox4.Select(StartCommentPoint + Temp - 1, StartCommentPoint2 - StartCommentPoint - Temp)
                    RichTextBox4.SelectionColor = Color.Green
                End If

            End If

        Next

        ' $CCODE markers pair up in order: the first opens a block, and the second closes it,
        ' making everything from the first marker through the six letters of the second dark gray.
        ' A final unpaired marker leaves its text as colored before.
        WithinCCode = False
        CCode_Start = 0
        Temp = 0
        Do Until RichTextBox4.Text.ToUpper.IndexOf("$CCODE", Temp) < 0
            Temp = RichTextBox4.Text.ToUpper.IndexOf("$CCODE", Temp)
            If WithinCCode = False Then
                WithinCCode = True
                CCode_Start = Temp

            Else
                WithinCCode = False
                RichTextBox4.Select(CCode_Start, Temp - CCode_Start + 6)
                RichTextBox4.SelectionColor = Color.DarkGray
            End If
            Temp = Temp + 1
        Loop
        ' Each keyword still blue, and so not in a string, comment or C block, is replaced by its
        ' listed spelling: "print" becomes "Print". The text keeps the same length, so later
        ' offsets stay valid.
        For Each item In Commands2
            Temp = 0
            While RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp) >= 0
                Temp = RichTextBox4.Text.ToUpper.IndexOf(item.ToUpper, Temp)
                RichTextBox4.Select(Temp, item.Length)
                If RichTextBox4.SelectionColor = Color.Blue Then
                    RichTextBox4.SelectedText = item
                End If
                Temp = Temp + 1
            End While
        Next

        ' x is one-based for Mid, so Select(x - 1, 1) selects the "(" itself. A blue "(" (from
        ' entries such as "Abs(") turns black, while the name before it stays blue.
        For x = 1 To RichTextBox4.Text.Length - 1
            If Mid(RichTextBox4.Text, x, 1) = "(" Then
                RichTextBox4.Select(x - 1, 1)
                If RichTextBox4.SelectionColor = Color.Blue Then
                    RichTextBox4.SelectionColor = Color.Black
                End If
            End If
        Next

        ' Puts the caret back where the user had it before all the selecting.
        RichTextBox4.SelectionStart = Selection_Start
        RichTextBox4.SelectionLength = 0

        ' -1 is a nonzero wParam, so painting resumes, and Refresh repaints the changed colors.
        SendMessage(RichTextBox4.Handle, WM_SETREDRAW, New System.IntPtr(-1), IntPtr.Zero)
        RichTextBox4.Refresh()

    End Sub

    Private Sub CompileCCodeWithTinyCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompileCCodeWithTinyCToolStripMenuItem.Click
        CompileTinyC()
    End Sub

    ''' <summary>
    ''' Saves the C tab, copies it into the tcc folder as Cat1.c, and writes Cat2.c with the bodies
    ''' of two functions emptied. It then writes and runs a batch that compiles with tcc, runs the
    ''' program and pauses.
    ''' </summary>
    Private Sub CompileTinyC()
        Dim Counter As Integer
        Dim Temp As String
        Dim myProcess As New Process()
        Dim ex As Exception

        'Save Catalina.c
        SaveCatalina()

        'Delete any old copy
        Try : Kill("C:\Program Files\tcc\Cat2.exe") : Catch ex : End Try


        'Copy from site
        FileCopy("C:\Program Files\Catalina\Demos\" & CatalinaFile, "C:\Program Files\tcc\Cat1.c")

        FileOpen(1, "C:\Program Files\tcc\Cat1.c", OpenMode.Input)
        FileOpen(2, "C:\Program Files\tcc\Cat2.c", OpenMode.Output)
        Do While Not EOF(1)
            Temp = LineInput(1)
            ' For these two headers, the next eight lines are read and dropped and replaced by an
            ' empty body. The body must be exactly eight lines; the end of the file ends the skip.
            If Strings.Left(Temp, 18) = "void clearscreen()" Or Strings.Left(Temp, 23) = "void WhiteOnBlue (void)" Then
                PrintLine(2, Temp)
                For Counter = 1 To 8
                    If EOF(1) Then Exit For
                    Temp = LineInput(1)
                Next
                PrintLine(2, "  {")
                PrintLine(2, "  }")
                ' The last skipped line is not written. Instead the PrintLine below writes vbCrLf
                ' plus its own line break, leaving blank lines after the empty body.
                Temp = vbCrLf

            End If
            PrintLine(2, Temp)
        Loop
        FileClose(1)
        FileClose(2)

        'Run Bat file to compile Code
        FileOpen(1, "C:\Program Files\tcc\Cat2.bat", OpenMode.Output)
        PrintLine(1, "tcc cat2.c")
        PrintLine(1, "cat2")
        PrintLine(1, "pause")
        FileClose(1)


        ' The batch runs in the tcc folder so cat2.c and cat2 resolve as relative names.
        myProcess.StartInfo.FileName = "cat2.bat"
        myProcess.StartInfo.WorkingDirectory = "C:\Program Files\tcc"
        ' Start returns at once. The loop below polls HasExited, so the method returns only after
        ' the console, held open by pause, has closed.
        myProcess.Start()


        'Wait until program closes
        Do
        Loop While myProcess.HasExited = False

    End Sub

    ''' <summary>
    ''' Translates the BASIC. If that succeeds, it switches to tab index 6, builds and runs the C
    ''' with Tiny C, and recolors the editor. On failure nothing else runs.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Dim error_returned As Boolean = False

        CompilePause = False

        error_returned = RunBCX()

        'If Catalina.c compiled then also compile with TinyC and Highlight
        If error_returned = False Then
            TabControl1.SelectedIndex = 6
            RichTextBox4.Focus()
            ' DoEvents lets the tab switch and focus paint before CompileTinyC blocks the UI
            ' thread.
            Application.DoEvents()
            CompileTinyC()
            ColorBasic()
            Application.DoEvents()
        End If


    End Sub

    ''' <summary>
    ''' Resets the file name to New.bas, replaces the editor text with a short starter program, and
    ''' colors it.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click

        BigBasicFile = "New.bas"
        RichTextBox4.Clear()
        RichTextBox4.AppendText("' BCX help file http://www.bcxgurus.com/help/index.html" + vbCrLf)
        RichTextBox4.AppendText(vbCrLf)
        RichTextBox4.AppendText("#include <stdio.h>" + vbCrLf)
        RichTextBox4.AppendText(vbCrLf)
        RichTextBox4.AppendText("' ************ main **********" + vbCrLf)
        RichTextBox4.AppendText("Dim Mystring$ as string * 80            ' dim with 80 bytes" + vbCrLf)
        RichTextBox4.AppendText("Mystring = ""Hello World""                ' put Hello World in a string" + vbCrLf)
        RichTextBox4.AppendText("Print Mystring$                          ' print out the string" + vbCrLf)
        RichTextBox4.AppendText("Line Input ""Enter a string: "", Mystring$ ' input a string. Use Line Input and needs some text" + vbCrLf)
        RichTextBox4.AppendText("Print Mystring$                          ' print out the string" + vbCrLf)

        ColorBasic()


    End Sub

    ''' <summary>
    ''' Writes every line of Source that starts with "#include" in column one to Include.txt in the
    ''' BCX Bin folder, overwriting it.
    ''' </summary>
    Public Sub ExtractIncludes(ByVal Source As String)
        Dim Temp As String

        FileOpen(1, "C:\Program Files\BCX\Bin\" + Source, OpenMode.Input)
        FileOpen(2, "C:\Program Files\BCX\Bin\Include.txt", OpenMode.Output)

        Do While Not EOF(1)

            Temp = LineInput(1)
            If Strings.Left(Temp, 8) = "#include" Then
                PrintLine(2, Temp)
            End If
        Loop
        FileClose(1)
        FileClose(2)

    End Sub

    ''' <summary>
    ''' Copies Source to Destination in the BCX Bin folder without its $COMMAND blocks and returns
    ''' the compile line. With BigBasicFile "New.bas" and the line "catalina -lc", the result is
    ''' "catalina -lc New.c". With no block, the result is "".
    ''' </summary>
    Public Function ExtractCommand(ByVal Source As String, ByVal Destination As String)
        Dim Temp As String
        Dim Return_this As String = ""

        FileOpen(1, "C:\Program Files\BCX\Bin\" + Source, OpenMode.Input)
        FileOpen(2, "C:\Program Files\BCX\Bin\" + Destination, OpenMode.Output)

        Do While Not EOF(1)
            Temp = LineInput(1)
            ' The line after an opening $COMMAND is the command. Lines up to the closing $COMMAND
            ' line, or to the end of the file, are skipped and not copied. Only the last block's
            ' command is returned.
            If Strings.Left(Temp, 8) = "$COMMAND" Then
                ' If the marker is the last line of the file, the command is empty and only the C
                ' file name is appended.
                Return_this = If(EOF(1), "", LineInput(1))
                ' Len - 4 assumes a four-character extension such as ".bas".
                Return_this = Return_this + " " + Strings.Left(BigBasicFile, Len(BigBasicFile) - 4) + ".c"
                ' The LineInput in the condition reads and drops each skipped line, the closing
                ' marker included.
                Do While Not (EOF(1) OrElse Strings.Left(LineInput(1), 8) = "$COMMAND")

                Loop
            Else
                PrintLine(2, Temp)
            End If
        Loop
        FileClose(1)
        FileClose(2)

        Return Return_this

    End Function


    ''' <summary>
    ''' Translates the BASIC editor with BCX and patches the C into the Catalina demos folder and
    ''' the C code tab. Returns True when BCX reported an error (it then wrote no Cat3.c).
    ''' </summary>
    Public Function RunBCX() As Boolean
        Dim Temp As String
        Dim SaveFlag As Boolean
        Dim StrUpper As Boolean
        Dim Add_itoa As Boolean
        Dim Patched As String = "C:\Program Files\BCX\Bin\Cat4.c"
        Dim myProcess As New Process()
        Dim ex As Exception

        ' Swaps the four-character extension for ".c": "Demo.bas" becomes "Demo.c".
        CatalinaFile = Strings.Left(BigBasicFile, Len(BigBasicFile) - 4) & ".c"

        'Save the Basic
        FileOpen(1, "C:\Program Files\BCX\Bin\" & BigBasicFile, OpenMode.Output)
        For Each Temp In RichTextBox4.Lines
            PrintLine(1, Temp)
        Next
        FileClose(1)

        ' The BASIC goes from BigBasicFile to Cat1.bas without $COMMAND blocks, then to Cat3.bas
        ' with hex literals, and bc Cat3 then writes Cat3.c.
        CatalinaCommand = ExtractCommand(BigBasicFile, "Cat1.bas")
        Label38.Text = CatalinaCommand
        BinaryPreprocessor("Cat1.bas", "Cat3.bas")

        'Run Bat file to translate the Basic
        Try : Kill("C:\Program Files\BCX\Bin\Cat3.c") : Catch ex : End Try
        ' Cat3.c is deleted just before this so that its absence after the batch shows BCX failed.
        ' The batch runs bc on Cat3, with a pause when CompilePause is set.
        FileOpen(1, "C:\Program Files\BCX\Bin\bcx.bat", OpenMode.Output)
        PrintLine(1, "bc Cat3")
        If CompilePause = True Then PrintLine(1, "pause")
        FileClose(1)
        myProcess.StartInfo.FileName = "bcx.bat"
        myProcess.StartInfo.WorkingDirectory = "C:\Program Files\BCX\Bin"
        myProcess.Start()
        ' The next step reads Cat3.c, so this waits until the batch has ended, including any
        ' pause.
        myProcess.WaitForExit()

        'No Cat3.c means BCX found an error
        Try : StrUpper = FindStrUpperLower() : Catch ex : Return True : End Try
        Add_itoa = Find_itoa()

        ' Each line passes through the patch helpers in this order. Each takes the line and the
        ' current keep flag and returns the flag, and the line goes to Cat4.c only if the final
        ' flag is True.
        FileOpen(1, "C:\Program Files\BCX\Bin\Cat3.c", OpenMode.Input)
        FileOpen(2, Patched, OpenMode.Output)
        Do While Not EOF(1)
            Temp = LineInput(1)
            SaveFlag = True
            SaveFlag = Trim_Replace(Temp, SaveFlag)
            SaveFlag = MakeLCaseTBL(Temp, SaveFlag)
            SaveFlag = Instr_declare(Temp, SaveFlag)
            SaveFlag = Chr_declare(Temp, SaveFlag)
            SaveFlag = Mid_declare(Temp, SaveFlag)
            SaveFlag = Lpad_declare(Temp, SaveFlag)
            SaveFlag = Chr_replace(Temp, SaveFlag)
            SaveFlag = Left_replace(Temp, SaveFlag)
            SaveFlag = String_Replace(Temp, SaveFlag)
            If StrUpper = True Then
                SaveFlag = Str_upper_declare(Temp, SaveFlag)
                SaveFlag = Str_upper(Temp, SaveFlag)
            End If
            If SaveFlag = True Then PrintLine(2, Temp)
        Loop
        FileClose(1)
        FileClose(2)

        'itoa starts at the same banners as strupr, so it goes in with a pass of its own
        If Add_itoa = True Then
            ' The second pass reads Cat4.c and writes Cat5.c. Patched is repointed so the later
            ' steps read Cat5.c, and without this pass they read Cat4.c.
            FileOpen(1, Patched, OpenMode.Input)
            Patched = "C:\Program Files\BCX\Bin\Cat5.c"
            FileOpen(2, Patched, OpenMode.Output)
            Do While Not EOF(1)
                Temp = LineInput(1)
                ' Add_itoa_declare runs first with True, and its result is the flag given to
                ' Add_itoa_code.
                SaveFlag = Add_itoa_code(Temp, Add_itoa_declare(Temp, True))
                If SaveFlag = True Then PrintLine(2, Temp)
            Loop
            FileClose(1)
            FileClose(2)
        End If

        ' Cat6.c gets the reordered static lines, and RemoveStatic writes the final C into the
        ' demos folder under CatalinaFile, overwriting any earlier file.
        BubbleSortMemset(Patched, "C:\Program Files\BCX\Bin\Cat6.c")
        RemoveStatic("C:\Program Files\BCX\Bin\Cat6.c", "C:\Program Files\Catalina\Demos\" & CatalinaFile)

        'Show the C
        Temp = ""
        ' Reads the final C back and gives it to RichTextBox1 with each line ended by CRLF.
        FileOpen(1, "C:\Program Files\Catalina\Demos\" & CatalinaFile, OpenMode.Input)
        Do While Not EOF(1)
            Temp = Temp & LineInput(1) & vbCrLf
        Loop
        FileClose(1)
        RichTextBox1.Text = Temp
        Return False

    End Function

    ''' <summary>
    ''' Saves the C code tab as plain text under CatalinaFile in the Catalina demos folder.
    ''' </summary>
    Public Sub SaveCatalina()
        Dim Temp As String

        ' Overwrites the file, so CompileTinyC and CompileDownload build what the C tab shows now,
        ' edits included.
        FileOpen(1, "C:\Program Files\Catalina\Demos\" & CatalinaFile, OpenMode.Output)
        For Each Temp In RichTextBox1.Lines
            PrintLine(1, Temp)
        Next
        FileClose(1)

    End Sub

    ''' <summary>
    ''' These three entry points differ only in the text that starts the loader line.
    ''' </summary>
    Public Sub CompileDownloadRunNoXMM()
        CompileDownload("payload ")
    End Sub

    Public Sub PayloadCompile()
        CompileDownload("payload -x ")
    End Sub

    Public Sub CompileDownloadEeprom()
        CompileDownload("payload -e ")
    End Sub

    ''' <summary>
    ''' Compiles CatalinaFile with CatalinaCommand, loads the binary with the Loader line and shows
    ''' its size.
    ''' </summary>
    Private Sub CompileDownload(ByVal Loader As String)
        Dim myProcess As New Process()

        SaveCatalina()

        ' The batch holds the compile line and then the loader line: with CatalinaFile "New.c" and
        ' Loader "payload -e ", that line is "payload -e New.binary", since Len - 2 strips ".c".
        FileOpen(1, "C:\Program Files\Catalina\Demos\catalina.bat", OpenMode.Output)
        PrintLine(1, CatalinaCommand)
        PrintLine(1, Loader & Strings.Left(CatalinaFile, Len(CatalinaFile) - 2) & ".binary")
        FileClose(1)

        myProcess.StartInfo.FileName = "catalina.bat"
        myProcess.StartInfo.WorkingDirectory = "C:\Program Files\Catalina\Demos"
        myProcess.Start()
        myProcess.WaitForExit()

        ' Runs only after WaitForExit, so the size is read once the batch has finished.
        PrintFileSize()

    End Sub

End Class
