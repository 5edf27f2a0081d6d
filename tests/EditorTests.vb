''' <summary>
''' The BCX Basic tab's templates and colouring, and the PASM tab's template.
''' </summary>
Public Class EditorTests
    Inherits InRunFolder

    ''' <summary>
    ''' Each row names a template button, text the editor must then hold, and the first line
    ''' expected in Catalina.ini, or Nothing where that template leaves the file unwritten.
    ''' </summary>
    <Theory>
    <InlineData("Button32", "catalina -lcx -lm -x5 -M 128k -D DRACBLADE -D VGA_HIRES", "XMM=True")>
    <InlineData("Button2", "catalina -lc -lm -D DEMO -D HIRES_VGA", "XMM=False")>
    <InlineData("Button31", "Line Input ""Enter a string: "", Mystring$", Nothing)>
    <InlineData("Button34", "catalina -lci -D DEMO -D NO_HMI", Nothing)>
    Public Sub TemplatesFillAndColourTheEditor(ByVal Template As String, ByVal Text As String, ByVal Settings As String)
        ' Deleting the settings file first means any file found afterwards was written by this
        ' click, not left by an earlier test.
        File.Delete("C:/Program Files/Catalina/Catalina.ini")
        Using Form = Ide.Start()
            Ide.Click(Form, Template)
            Dim Editor As RichTextBox = Ide.Part(Form, "RichTextBox4")
            Assert.Contains(Text, Editor.Text)
            ' The template's "' BCX help file" comment must come out green, so colouring has run
            ' after the text was filled.
            Editor.Select(Editor.Text.IndexOf("' BCX help file"), 1)
            Assert.Equal(Color.Green.ToArgb(), Editor.SelectionColor.ToArgb())
            Assert.Equal("New.bas", Form.BigBasicFile)
            If Settings Is Nothing Then
                Assert.False(File.Exists("C:/Program Files/Catalina/Catalina.ini"))
            Else
                ' The ExtendedMemory line follows the first: "XMM=True" gives
                ' "ExtendedMemory=True", "XMM=False" gives "ExtendedMemory=False"; the other lines
                ' are the same for both rows.
                Assert.Equal({Settings, "ExtendedMemory=" & Settings.EndsWith("True"), "MemorySize=128", "BaudRate=115200", "Port=", "VGAresolution=High Res VGA", "Maths=""-lm"" slow maths in software"}, File.ReadAllLines("C:/Program Files/Catalina/Catalina.ini"))
            End If
        End Using
    End Sub

    <Fact>
    Public Sub ColorRecoloursTypedBasic()
        Using Form = Ide.Start()
            Dim Editor As RichTextBox = Ide.Part(Form, "RichTextBox4")
            Editor.Text = "dim a as integer" & vbLf & "print ""hello"" ' greet" & vbLf
            Ide.Click(Form, "Button28")
            ' Button28 recapitalises dim, as and print but leaves integer lower case, and keeps
            ' the text otherwise unchanged.
            Assert.Equal("Dim a As integer" & vbLf & "Print ""hello"" ' greet" & vbLf, Editor.Text)
            Editor.Select(Editor.Text.IndexOf("hello"), 1)
            ' After recolouring, string contents are red and text after a quote mark is green.
            Assert.Equal(Color.Red.ToArgb(), Editor.SelectionColor.ToArgb())
            Editor.Select(Editor.Text.IndexOf("greet"), 1)
            Assert.Equal(Color.Green.ToArgb(), Editor.SelectionColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub NewParFillsThePasmEditor()
        Using Form = Ide.Start()
            Ide.Click(Form, "Button3")
            Assert.Contains("coginit(1,@entry,0)", Ide.Part(Form, "RichTextBox3").Text)
            ' The same click also sets the file name box to cogpar.spin.
            Assert.Equal("cogpar.spin", Ide.Part(Form, "TextBox16").Text)
        End Using
    End Sub

End Class
