''' <summary>
''' Drives the music dialog against music.txt. OpenList rewrites the file and shows a fresh form,
''' Shown reads the first cell of each grid row, and Dispose closes the form after each test. The
''' add test answers the file dialog from a timer because that dialog blocks the click that opens
''' it.
''' </summary>
Public Class MusicTests
    Implements IDisposable
    Private liste As velbeVan.music

    ' music.txt ships beside App.exe: Truncate fails where it is missing.
    Private Sub OpenList(ParamArray lines() As String)
        File.Open("music.txt", FileMode.Truncate).Dispose()
        File.WriteAllLines("music.txt", lines)
        liste = New velbeVan.music
        liste.Show()
    End Sub

    Private Function Shown() As String()
        Return liste.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub EkleListsSeveralChosenFilesSortedByName()
        OpenList()
        ' The first entry is added while music.txt does not exist yet.
        File.Delete("music.txt")
        ' Two empty files in the temp folder, created B before A, give the dialog real paths to
        ' choose.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "zil")).FullName
        Dim b = Path.Combine(folder, "B.MP3"), a = Path.Combine(folder, "A.MP3")
        File.WriteAllText(a, "") : File.WriteAllText(b, "")
        ' Mono's file dialog takes the names typed into its file name box.
        Dim chooser As New Timer With {.Interval = 200}
        AddHandler chooser.Tick, Sub()
                                     ' The file dialog is the newest open form with an accept
                                     ' button that is not the list itself.
                                     Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.AcceptButton IsNot Nothing AndAlso Not TypeOf f Is velbeVan.music)
                                     If dialog Is Nothing Then Exit Sub
                                     chooser.Stop()
                                     ' The file name box starts out holding the dialog's default
                                     ' name, which is how it is told apart.
                                     Dim box = FindAll(dialog).OfType(Of ComboBox).First(Function(c) c.Text = "OpenFileDialog1")
                                     box.Text = """" & b & """ """ & a & """"
                                     dialog.AcceptButton.PerformClick()
                                 End Sub
        chooser.Start()
        liste.EkleToolStripMenuItem.PerformClick()
        ' Chosen as B then A, the entries show sorted with A first.
        Assert.Equal({a, b}, Shown())
        Assert.Contains(a & ";" & a, File.ReadAllLines("music.txt"))
    End Sub

    Private Function FindAll(parent As Control) As IEnumerable(Of Control)
        ' Recurses depth first, listing each control's descendants before the control itself.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) FindAll(c).Concat({c}))
    End Function

    <Fact>
    Public Sub SilRemovesTheSelectedEntryAndNothingWithoutASelection()
        OpenList("b.mp3;/zil/b.mp3", "a.mp3;/zil/a.mp3")
        ' With no row selected, Sil must leave both lines in place.
        liste.DataGridView1.ClearSelection()
        liste.SilToolStripMenuItem.PerformClick()
        Assert.Equal({"b.mp3;/zil/b.mp3", "a.mp3;/zil/a.mp3"}, File.ReadAllLines("music.txt"))
        liste.DataGridView1.Rows(1).Selected = True
        liste.SilToolStripMenuItem.PerformClick()
        Assert.Equal({"a.mp3;/zil/a.mp3"}, File.ReadAllLines("music.txt"))
        Assert.Equal({"a.mp3"}, Shown())
        ' A name with no line leaves music.txt closed for the next entry.
        Dim zil As New velbeVan.velbeVan_Class
        zil.musicsil("yok.mp3")
        Assert.True(zil.musicekle("c.mp3;/zil/c.mp3"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        liste.Close()
    End Sub
End Class
