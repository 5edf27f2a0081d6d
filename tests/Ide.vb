''' <summary>
''' Every test works in the run folder that stubs/run.sh lays out (run/ at the top of the
''' checkout), whatever test runs first.
''' </summary>
Public MustInherit Class InRunFolder

    Protected Sub New()
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../run"))
    End Sub

End Class

''' <summary>
''' Starts the program's main form as its start does and reaches its parts by name.
''' </summary>
Module Ide

    Function Start() As Form1
        Dim Application As Type = GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication")
        Dim Started As Object = Activator.CreateInstance(Application, True)
        Application.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Started, Nothing)
        Return Application.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Started)
    End Function

    ''' <summary>A control or menu item of the form, by its name.</summary>
    Function Part(ByVal Form As Form1, ByVal Name As String) As Object
        Return GetType(Form1).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    ''' <summary>Raises the Click event of a button or menu item as a user's click does.</summary>
    Sub Click(ByVal Form As Form1, ByVal Name As String)
        Dim Item As Object = Part(Form, Name)
        Item.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(Item, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls one of the form's private members.</summary>
    Function Run(ByVal Form As Form1, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return GetType(Form1).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, Args)
    End Function

    ''' <summary>Saves a picture whose left half is Left and right half Right.</summary>
    Sub Picture(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer, ByVal Left As Color, ByVal Right As Color)
        Using Made As New Bitmap(Width, Height)
            For Y = 0 To Height - 1
                For X = 0 To Width - 1
                    Made.SetPixel(X, Y, If(X < Width \ 2, Left, Right))
                Next
            Next
            Made.Save(Name, Imaging.ImageFormat.Bmp)
        End Using
    End Sub

End Module
