<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests
    <Fact>
    Public Sub ButtonOpensMusicListWithTheFormsClass()
        ' My.Forms supplies the project's default Main_Form instance.
        Dim main As velbeVan.Main_Form = My.MyProject.Forms.Main_Form
        Dim opened As velbeVan.music = Nothing
        ' ShowDialog blocks the click, so this timer polls every 200 ms on the UI loop, records
        ' the music form and presses its Button1 so PerformClick can return.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    opened = Application.OpenForms.OfType(Of velbeVan.music).FirstOrDefault()
                                    If opened IsNot Nothing Then closer.Stop() : opened.Button1.PerformClick()
                                End Sub
        closer.Start()
        main.Show()
        main.MusicButton.PerformClick()
        Assert.NotNull(opened)
        Assert.IsType(Of velbeVan.velbeVan_Class)(main.velbeVanClass)
    End Sub
End Class
