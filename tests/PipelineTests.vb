''' <summary>
''' The BCX Basic tab's BCX to C to Catalina (or Tiny C) pipeline, through the host stand-ins.
''' </summary>
Public Class PipelineTests
    Inherits InRunFolder

    ''' <summary>
    ''' This is the folder where catalina.bat, New.c and New.binary are written.
    ''' </summary>
    Const Demos As String = "C:/Program Files/Catalina/Demos/"
    Const Bin As String = "C:/Program Files/BCX/Bin/"

    <Theory>
    <InlineData("Button32", "Button33", "catalina -lcx -lm -x5 -M 128k -D DRACBLADE -D VGA_HIRES New.c", "payload -x New.binary")>
    <InlineData("Button2", "Button33", "catalina -lc -lm -D DEMO -D HIRES_VGA New.c", "payload New.binary")>
    <InlineData("Button2", "Button1", "catalina -lc -lm -D DEMO -D HIRES_VGA New.c", "payload -e New.binary")>
    Public Sub TemplateCompilesAndDownloads(ByVal Template As String, ByVal Compile As String, ByVal Command As String, ByVal Loader As String)
        Using Form = Ide.Start()
            Ide.Click(Form, Template)
            Ide.Click(Form, Compile)
            Assert.Contains("int main(int argc, char *argv[])", Ide.Part(Form, "RichTextBox1").Text)
            ' The command shown in Label38 is also the first line of catalina.bat, and the loader
            ' line follows it.
            Assert.Equal(Command, Ide.Part(Form, "Label38").Text)
            Assert.Equal({Command, Loader}, File.ReadAllLines(Demos & "catalina.bat"))
            ' New.binary is expected to hold exactly New.c's text.
            Assert.Equal(File.ReadAllText(Demos & "New.c"), File.ReadAllText(Demos & "New.binary"))
            ' The size label is the length in thousands of bytes, rounded by CInt, with Str's
            ' leading space and a trailing K; e.g. 1499 bytes gives " 1K".
            Assert.Equal(Str(CInt(New FileInfo(Demos & "New.binary").Length / 1000)) & "K", Ide.Part(Form, "Label37").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewTinyCRunsThroughTinyC()
        ' Deleting cat2 first means the existence check below proves this compile created it.
        File.Delete("C:/Program Files/tcc/cat2")
        Using Form = Ide.Start()
            Ide.Click(Form, "Button31")
            Ide.Part(Form, "RichTextBox4").AppendText("Print ""Hello from Tiny C""" & vbCrLf)
            Ide.Click(Form, "Button30")
            ' The BCX Print line becomes a printf with a trailing \n in Cat2.c.
            Assert.Contains("  printf(""Hello from Tiny C\n"");", File.ReadAllLines("C:/Program Files/tcc/Cat2.c"))
            Assert.True(File.Exists("C:/Program Files/tcc/cat2"))
        End Using
    End Sub

    <Fact>
    Public Sub CompileMenuTakesTheTypedC()
        Dim Code As String = "#include <stdio.h>" & vbLf & "int main() { printf(""typed\n""); return 0; }" & vbLf
        File.Delete("C:/Program Files/tcc/cat2")
        Using Form = Ide.Start()
            Ide.Part(Form, "RichTextBox1").Text = Code
            Ide.Click(Form, "CompileCCodeWithTinyCToolStripMenuItem")
            Assert.True(File.Exists("C:/Program Files/tcc/cat2"))
            Ide.Click(Form, "CompileDownloadEepromLMMToolStripMenuItem")
            ' The EEPROM menu writes the plain "catalina -lc" command, followed by the "-e"
            ' payload line.
            Assert.Equal({"catalina -lc New.c", "payload -e New.binary"}, File.ReadAllLines(Demos & "catalina.bat"))
            ' Carriage returns are removed so the comparison ignores line endings; StartsWith
            ' allows extra text after the typed code.
            Assert.StartsWith(Code, File.ReadAllText(Demos & "New.binary").Replace(vbCr, ""))
        End Using
    End Sub

    <Fact>
    Public Sub BcxErrorStopsBeforeCompiling()
        File.Delete(Demos & "catalina.bat")
        Using Form = Ide.Start()
            ' The unterminated string literal makes BCX report an error.
            Ide.Part(Form, "RichTextBox4").Text = "Print ""Hello" & vbLf
            Ide.Click(Form, "Button33")
            Assert.False(File.Exists(Bin & "Cat3.c"))
            Assert.False(File.Exists(Demos & "catalina.bat"))
            Assert.Equal("", Ide.Part(Form, "RichTextBox1").Text)
            ' RunBCX returns True on failure, while the successful runs below return False.
            Assert.True(Form.RunBCX())
        End Using
    End Sub

    <Fact>
    Public Sub BinaryPreprocessorTurnsTheFirstBinaryLiteralIntoHex()
        File.WriteAllLines(Bin & "In.bas", {"a = 0b1_0100 + 1", "c = 0b2", "x = 0b101 : y = 0b11", "b = 0x0b + 0b11", "Print ""none"""})
        Using Form = Ide.Start()
            Form.BinaryPreprocessor("In.bas", "Out.bas")
        End Using
        ' Only the first binary literal on each line becomes eight hex digits, and underscores are
        ' skipped (10100 is 0x14); "0b2" stays as it is, and the "0b" inside "0x0b" is not taken
        ' as a literal.
        Assert.Equal({"a = 0x00000014 + 1", "c = 0b2", "x = 0x00000005 : y = 0b11", "b = 0x0b + 0x00000003", "Print ""none"""}, File.ReadAllLines(Bin & "Out.bas"))
    End Sub

    <Fact>
    Public Sub ExtractCommandTakesTheCommandBlockOut()
        File.WriteAllLines(Bin & "In.bas", {"#include <stdio.h>", "$COMMAND", "catalina -lc", "' options", "$COMMAND", "Print ""x"""})
        Using Form = Ide.Start()
            Form.BigBasicFile = "Demo.bas"
            ' The command lines between the two $COMMAND markers, except the "'" comment line, are
            ' joined with the BASIC file's name changed to end in .c.
            Assert.Equal("catalina -lc Demo.c", Form.ExtractCommand("In.bas", "Out.bas"))
        End Using
        ' The whole block, markers included, is removed from the output.
        Assert.Equal({"#include <stdio.h>", "Print ""x"""}, File.ReadAllLines(Bin & "Out.bas"))
    End Sub

    <Fact>
    Public Sub StaticsMoveAboveTheMemsetsAndLoseTheirKeyword()
        File.WriteAllLines(Bin & "In.c", {"  memset(a,0,4);", "  static   int b;", "  memset(c,0,4);", "  static   int d;", "static int e;"})
        Using Form = Ide.Start()
            Form.BubbleSortMemset(Bin & "In.c", Bin & "Sorted.c")
            ' The indented statics move above the memsets in their original order, while the
            ' unindented "static int e;" stays at the end.
            Assert.Equal({"  static   int b;", "  static   int d;", "  memset(a,0,4);", "  memset(c,0,4);", "static int e;"}, File.ReadAllLines(Bin & "Sorted.c"))
            Form.RemoveStatic(Bin & "Sorted.c", Bin & "Out.c")
        End Using
        ' RemoveStatic drops the keyword and its extra spaces only from the indented lines.
        Assert.Equal({"  int b;", "  int d;", "  memset(a,0,4);", "  memset(c,0,4);", "static int e;"}, File.ReadAllLines(Bin & "Out.c"))
    End Sub

    <Fact>
    Public Sub FindersLookForStruprStrlwrAndItoa()
        Using Form = Ide.Start()
            ' Both finders read Cat3.c in the BCX Bin folder, so each rewrite of that file changes
            ' their results.
            File.WriteAllLines(Bin & "Cat3.c", {"int main()", "  strlwr(s);"})
            ' strlwr counts as a match for FindStrUpperLower, as strupr does.
            Assert.True(Form.FindStrUpperLower())
            Assert.False(Form.Find_itoa())
            File.WriteAllLines(Bin & "Cat3.c", {"int main()", "  itoa(1, s, 10);"})
            Assert.False(Form.FindStrUpperLower())
            Assert.True(Form.Find_itoa())
        End Using
    End Sub

    <Fact>
    Public Sub StruprAndItoaAreAddedOnceEach()
        Using Form = Ide.Start()
            Ide.Part(Form, "RichTextBox4").Text = "a$ = strupr(a$)" & vbLf & "b$ = itoa(1, b$, 10)" & vbLf
            Assert.False(Form.RunBCX())
        End Using
        Dim C As String() = File.ReadAllLines(Demos & "New.c")
        For Each Once In {"//               Standard Prototypes", "//                 Runtime Functions", "char *strupr(char *);", "char* itoa(int, char*, int);", "char *strupr(char *string) {", "char *itoa(int value, char *string, int radix)"}
            ' Each heading, prototype and body must appear exactly once, even though strupr and
            ' itoa are both used.
            Assert.Single(C, Once)
        Next
    End Sub

    ''' <summary>
    ''' BCX's runtime functions, as a BCX of the test's own (first on PATH) writes them, each with
    ''' an old body of the length its replacer skips.
    ''' </summary>
    <Fact>
    Public Sub ReplacersRewriteBcxsRuntimeFunctions()
        Dim Translation As New List(Of String)
        For Each Block In {"char *trim (char *S)|10", "char  *MakeLCaseTbl (void)|10", "int     instr(char*,char*,int=0,int=0);|0",
                           "char*   chr(int,int=0,int=0,int=0,int=0,int=0,int=0,int=0,int=0,int=0);|0", "char*   mid (char*, int, int=-1);|0",
                           "char*   lpad (char*,int,int=32);|0", "char *chr (int a,int b,int c,int d,int e,int f,int g,int h,int i,int j)|15",
                           "char *left (char *S, int length)|8", "char *string (int count, int a)|5"}
            ' Each block gives a header line and the number of old body lines after it; e.g. trim
            ' gets 10 old lines and then its "kept after" marker.
            Dim Parts() As String = Block.Split("|"c)
            Translation.Add(Parts(0))
            For Old = 1 To CInt(Parts(1))
                Translation.Add("old body line")
            Next
            Translation.Add("kept after " & Parts(0))
        Next
        Dim Fake As String = Path.GetFullPath("fakebcx")
        Directory.CreateDirectory(Fake)
        File.WriteAllLines(Path.Combine(Fake, "Cat3.c"), Translation)
        ' The script copies the prepared translation into the working folder as Cat3.c, in place
        ' of a real BCX run.
        File.WriteAllText(Path.Combine(Fake, "bcx.bat"), "#!/bin/sh" & vbLf & "cp '" & Fake & "/Cat3.c' Cat3.c" & vbLf)
        ' The script is made executable so it can be run from PATH.
        Process.Start("chmod", "+x " & Fake & "/bcx.bat").WaitForExit()
        Dim Searched As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first on a colon-separated PATH makes this bcx.bat the one found.
        Environment.SetEnvironmentVariable("PATH", Fake & ":" & Searched)
        Try
            Using Form = Ide.Start()
                Assert.False(Form.RunBCX())
            End Using
        Finally
            ' PATH is restored in Finally so later tests are not affected, even when an assertion
            ' fails.
            Environment.SetEnvironmentVariable("PATH", Searched)
        End Try
        Dim C As String() = File.ReadAllLines(Demos & "New.c")
        ' All the old body lines are gone, so each replacer skipped exactly its counted number of
        ' lines.
        Assert.DoesNotContain("old body line", C)
        ' The markers must survive, and the prototypes must lose their default arguments; e.g. the
        ' ten-argument chr is reduced to chr(int).
        For Each Line In Translation.Where(Function(Kept) Kept.StartsWith("kept after ")).Concat({"char *trim (char *S)", "      S++, i--;",
                "   return (char*)memcpy(strtmp,S,i);", "char *MakeLCaseTbl (void) {", "int     instr(char*,char*,int,int);",
                "char*   chr(int);", "char*   mid (char*, int, int);", "char*   lpad (char*,int,int);", "char *chr (int a)",
                "  return (char*)memcpy(strtmp,S,tmplen);", "  return (char*)memset(strtmp,a,count);"})
            Assert.Contains(Line, C)
        Next
    End Sub

End Class
