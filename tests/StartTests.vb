<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests in this assembly never run in parallel, because they share fixed folders and file names.
''' </summary>
Public Class StartTests
    Inherits InRunFolder

    <Fact>
    Public Sub StartBuildsTheMainFormWithItsTenTabs()
        Using Form = Ide.Start()
            Dim Tabs As New List(Of String)
            For Each Page As TabPage In Ide.Part(Form, "TabControl1").TabPages
                Tabs.Add(Page.Text)
            Next
            ' The tab titles are compared in order, so adding or moving a tab breaks this test.
            Assert.Equal({"C code", "Graphics", "Movies", "Settings", "PASM", "BCX Basic", "Palette", "Hi Res TV", "16 Color", "Large FS"}, Tabs)
        End Using
    End Sub

End Class
