Namespace velbeVan
Public Class Main_Form
    ' The music list dialog's calls are handed on to this one velbeVan_Class.
    Public velbeVanClass As New velbeVan_Class
    Sub musicliste(ByVal data As DataTable)
        velbeVanClass.musicliste(data)
    End Sub
    ''' <summary>
    ''' Each forwarder returns velbeVan_Class's own result unchanged.
    ''' </summary>
    Function musicekle(ByVal text As String) As Boolean
        Return velbeVanClass.musicekle(text)
    End Function
    Function musicsil(ByVal text As String) As Boolean
        Return velbeVanClass.musicsil(text)
    End Function
    Private Sub MusicButton_Click(sender As Object, e As EventArgs) Handles MusicButton.Click
        ' Using disposes the music dialog once the modal ShowDialog call returns, so each click
        ' builds a fresh list owned by this form.
        Using liste As New music
            liste.ShowDialog(Me)
        End Using
    End Sub
End Class
End Namespace
