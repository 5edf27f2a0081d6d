''' <summary>
''' Declares Form2 with an empty body, adding no members or behavior here.
''' </summary>
Public Class Form2

End Class
