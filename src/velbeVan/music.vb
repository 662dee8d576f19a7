' Shows a list of audio files in a sorted grid and lets the user add or remove entries through
' Main_Form. Loading rebuilds the "liste" table with a visible name column and a hidden full-path
' column, then calls doldur; adding and deleting call Main_Form.musicekle or musicsil and then
' doldur again.
Namespace velbeVan
Public Class music
    Private Sub doldur()
        ' Hands the bound "liste" table to Main_Form.musicliste; load, add and delete each call
        ' this last.
        Main_Form.musicliste(DataSet1.Tables("liste"))
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub EkleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EkleToolStripMenuItem.Click
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "Ses Dosyaları WAV,MP3,MIDI|*.WAV;*.MP3;*.MIDI"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To OpenFileDialog1.FileNames.Length - 1
                Dim parts() As String = Split(OpenFileDialog1.FileNames(i), "\")
                ' Each entry is stored as the file name, then ";", then the full path; for
                ' example, C:\Zil\a.mp3 becomes a.mp3;C:\Zil\a.mp3.
                Main_Form.musicekle(parts(parts.Length - 1) + ";" + OpenFileDialog1.FileNames(i))

            Next
            doldur()
        End If
    End Sub
    Private Sub liste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reset removes the table's columns too, so both columns must be re-added before doldur
        ' runs.
        DataSet1.Tables("liste").Reset()
        DataSet1.Tables("liste").Columns.Add("Müzik Listesi", System.Type.GetType("System.String"))
        DataSet1.Tables("liste").Columns.Add("tam", System.Type.GetType("System.String"))
        doldur()
        DataGridView1.Refresh()
        DataGridView1.DataSource = DataSet1.Tables("liste")
        ' Column 1 holds the full path, so only the file name is visible.
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(0).HeaderText = "Müzik Listesi"
        DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub
    Private Sub SilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SilToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        ' Only the first selected row is used, and its column 0 value is the file name, not the
        ' full path.
        Main_Form.musicsil(CStr(DataGridView1.SelectedRows(0).Cells(0).Value))
        doldur()
    End Sub
End Class
End Namespace
