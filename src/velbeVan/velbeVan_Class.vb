' Keeps records in three semicolon-separated text files and an Access database: music.txt holds
' two-field entries, bell.txt holds eleven-field entries keyed by their first two fields, and
' settings.txt holds one line. Methods that add an entry put it first and keep the old text after
' it, followed by blank lines. Readers take lines in order and stop at the first blank line, so
' only the lines above it count as entries. Deletes and replaces read the whole file into a list,
' walk it with a parallel StreamReader to find the match by index, then rewrite the file. The text
' files are opened by relative name, while the database path is built from Application.StartupPath
' and the Ortak field.
Imports System.IO
Imports System.Text
Imports System.Data.OleDb

Namespace velbeVan
Public Class velbeVan_Class
    Public calisma_sayisi As Integer
    Public lesson_sayisi As Integer
    Public lisance As Boolean
    Public login_date As String
    Public music_yayini As Boolean
    ''' <summary>
    ''' Database file name, joined to Application.StartupPath to form the OLE DB data source in
    ''' verial and veriisle.
    ''' </summary>
    Private Ortak As String = "dbVelbeVan.accdbe"
    Public radio_id As Integer
    Public radio_yayini As Boolean
    Public sirket_adi As String
    Public start_date As String
    Public velbeVan_suresi As Integer
    ''' <summary>
    ''' Adds text as the new first line of music.txt and returns True; it returns False if reading
    ''' or writing throws.
    ''' </summary>
    Function musicekle(ByVal text As String) As Boolean
        Try
            Dim sb As New StringBuilder
            Dim dosyalar() As String = IO.Directory.GetFiles(Application.StartupPath, "music.txt")
            ' Where music.txt does not exist yet, it is written as for an empty file.
            If dosyalar.Length = 0 Then sb.AppendLine(text).AppendLine().AppendLine()
            ' When the file is found, its content is rebuilt as text, then the old content, then
            ' two line breaks.
            For Each satir In dosyalar
                Using dosyaoku As New StreamReader(satir)
                    sb.AppendLine(text)
                    sb.Append(dosyaoku.ReadToEnd)
                    sb.AppendLine()
                    sb.AppendLine()
                End Using
            Next
            ' Overwrites music.txt with the rebuilt text; for example, a file starting "a;1" with
            ' text "b;2" becomes "b;2", "a;1", and so on.
            Using dosyaz As New StreamWriter("music.txt")
                dosyaz.Write(sb.ToString)
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Refills data from music.txt, putting the first two ;-separated fields of each line into
    ''' columns 0 and 1, so the table needs at least two columns. Reading stops at end of file or at
    ''' the first blank line. An error, such as a missing file or a line with no ;, is shown in a
    ''' message box, and rows added before it stay.
    ''' </summary>
    Sub musicliste(ByVal data As DataTable)
        data.Clear()
        Try
            Using dosyaoku As New StreamReader("music.txt")
                Dim dizi() As String
                Dim satir As String
                Do
                    satir = dosyaoku.ReadLine
                    If satir IsNot Nothing Then
                        dizi = satir.Split(";"c)
                        Dim dtr As DataRow = data.NewRow
                        If dizi(0) <> "" Then
                            dtr.Item(0) = dizi(0)
                            dtr.Item(1) = dizi(1)
                            data.Rows.Add(dtr)
                        End If
                    End If
                Loop Until satir Is Nothing Or satir = ""
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first line of music.txt whose first field equals the first field of text; for
    ''' example, text "b;x" removes line "b;2". It returns True both when a line is removed and when
    ''' none matches, and False only when something throws.
    ''' </summary>
    Function musicsil(ByVal text As String) As Boolean
        Try
            Dim satir As String = Nothing
            Dim kos1 As String = Nothing
            Dim kos3 As String = Nothing
            ' The list holds the lines to rewrite; the reader below walks the same lines, so idx
            ' is the position of satir in the list.
            Dim instrs As IList(Of String) = New List(Of String)(IO.File.ReadAllLines("music.txt"))

            Using dosyaoku As New StreamReader("music.txt")
                satir = dosyaoku.ReadLine
                For idx As Integer = 0 To instrs.Count - 1
                    kos1 = text.Split(";"c)(0)
                    kos3 = satir.Split(";"c)(0)
                    If kos1 = kos3 Then
                        ' The reader still holds music.txt open and File.WriteAllLines needs write
                        ' access, so the reader is released first.
                        dosyaoku.Dispose()
                        dosyaoku.Close()
                        instrs.RemoveAt(idx)
                        IO.File.WriteAllLines("music.txt", instrs.ToArray())
                        Return True
                    End If
                    satir = dosyaoku.ReadLine
                Next
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks a time string by position: hours come from the first two characters, minutes from the
    ''' first two of the last five, and seconds from the last two. For example, "12:34:56" gives 12,
    ''' 34 and 56 and passes, while "24:00:00" fails.
    ''' </summary>
    Function hour_kontrol(ByVal hourt As String) As Boolean
        Try
            Dim strt As String = Left(hourt, 2)
            Dim strmm As String = Left(Right(hourt, 5), 2)
            Dim strss As String = Right(hourt, 2)
            ' Convert.ToUInt32 throws on text that is not a non-negative whole number, such as
            ' "7:" taken from "7:05:09", and the Catch turns that into False.
            Dim hkont As Integer = Convert.ToUInt32(strt)
            Dim mmkont As Integer = Convert.ToUInt32(strmm)
            Dim sskont As Integer = Convert.ToUInt32(strss)
            ' Hours up to 23 and minutes and seconds up to 59 pass; the separator characters are
            ' not checked.
            If hkont > 23 Or mmkont > 59 Or sskont > 59 Then Return False
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Clears data, runs text as a select query against the Access database and fills data with the
    ''' result. There is no Try, so connection or query errors reach the caller.
    ''' </summary>
    Sub verial(ByVal text As String, ByVal data As DataTable)
        data.Clear()
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;data source=" & Application.StartupPath & "\" & Ortak & ";Persist Security Info=False")
        baglanti.Open()
        Dim da As New OleDbDataAdapter
        Dim komut As New OleDbCommand(text, baglanti)
        da.SelectCommand = komut
        da.Fill(data)
        baglanti.Close()
    End Sub
    ''' <summary>
    ''' Fills data with the bell.txt lines whose first field equals text, copying eleven fields into
    ''' columns 0 to 10; an empty text matches nothing. The loop relies on a blank line before end
    ''' of file, as veriisle2 writes, because a Nothing line fails at Split. That error and others,
    ''' such as a matching line with fewer than eleven fields, go to the console, and rows already
    ''' added are kept.
    ''' </summary>
    Sub verial2(ByVal text As String, ByVal data As DataTable)
        data.Clear()
        Try

            Using dosyaoku As New StreamReader("bell.txt")
                Dim dizi() As String
                Dim satir As String
                Do
                    satir = dosyaoku.ReadLine
                    dizi = satir.Split(";"c)
                    Dim dtr As DataRow = data.NewRow
                    If dizi(0) = text And text <> "" Then
                        dtr.Item(0) = dizi(0)
                        dtr.Item(1) = dizi(1)
                        dtr.Item(2) = dizi(2)
                        dtr.Item(3) = dizi(3)
                        dtr.Item(4) = dizi(4)
                        dtr.Item(5) = dizi(5)
                        dtr.Item(6) = dizi(6)
                        dtr.Item(7) = dizi(7)
                        dtr.Item(8) = dizi(8)
                        dtr.Item(9) = dizi(9)
                        dtr.Item(10) = dizi(10)
                        data.Rows.Add(dtr)
                    End If
                Loop Until satir Is Nothing Or satir = ""
            End Using
        Catch ex As Exception
            Console.WriteLine("Dosya Okunurken Hata oluştu...")
            Console.WriteLine(ex.Message) 'Hata mesajımızı konsol ekranımızda görüntüleyelim.
        End Try
    End Sub
    ''' <summary>
    ''' Runs text as a non-query command on the same database, returning True on success and False
    ''' if opening or executing throws.
    ''' </summary>
    Function veriisle(ByVal text As String) As Boolean
        Try
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;data source=" & Application.StartupPath & "\" & Ortak & ";Persist Security Info=False")
            baglanti.Open()
            Dim komut As New OleDbCommand(text, baglanti)
            komut.ExecuteNonQuery()
            baglanti.Close()
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' With KaydetDuzen "en_sona", adds text as the first line of bell.txt, the same way musicekle
    ''' does for music.txt. Any other value replaces the first line whose first two fields match
    ''' those of text; for example, text "A;1;x" replaces line "A;1;y" in place. With no match it
    ''' returns True and leaves the file unchanged.
    ''' </summary>
    Function veriisle2(ByVal text As String, ByVal KaydetDuzen As String) As Boolean
        Try
            Dim sb As New StringBuilder
            Dim dosyalar() As String = IO.Directory.GetFiles(Application.StartupPath, "bell.txt")
            If KaydetDuzen = "en_sona" Then
                If dosyalar.Length = 0 Then sb.AppendLine(text).AppendLine().AppendLine()
                For Each satir In dosyalar
                    Using dosyaoku As New StreamReader(satir)
                        sb.AppendLine(text)
                        sb.Append(dosyaoku.ReadToEnd)
                        sb.AppendLine()
                        sb.AppendLine()
                    End Using
                Next

                Using dosyaz As New StreamWriter("bell.txt")
                    dosyaz.Write(sb.ToString)
                End Using
                Return True
            Else

                Using dosyaoku As New StreamReader("bell.txt")
                    Dim satir As String = Nothing
                    Dim kos1 As String = Nothing
                    Dim kos2 As String = Nothing
                    Dim kos3 As String = Nothing
                    Dim kos4 As String = Nothing
                    ' Both this read and the reader above only read, so they can have bell.txt
                    ' open at the same time.
                    Dim instrs As IList(Of String) = New List(Of String)(IO.File.ReadAllLines("bell.txt"))

                    satir = dosyaoku.ReadLine
                    For idx As Integer = 0 To instrs.Count - 1
                        ' The entries end at the first blank line, which has no second field.
                        If satir = "" Then Exit For
                        kos1 = text.Split(";"c)(0)
                        kos2 = text.Split(";"c)(1)
                        kos3 = satir.Split(";"c)(0)
                        kos4 = satir.Split(";"c)(1)
                        If kos1 = kos3 And kos2 = kos4 Then
                            ' Releases the reader so that WriteAllLines can open bell.txt for
                            ' writing.
                            dosyaoku.Dispose()
                            dosyaoku.Close()
                            instrs.RemoveAt(idx)
                            ' Removing and then inserting at idx keeps the new line at the old
                            ' line's position.
                            instrs.Insert(idx, text)
                            IO.File.WriteAllLines("bell.txt", instrs.ToArray())
                            Return True
                        End If
                        satir = dosyaoku.ReadLine
                    Next
                End Using
                Return True
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces all of settings.txt with text followed by two line breaks, creating the file if
    ''' needed; it returns False if creating or writing throws.
    ''' </summary>
    Function veriislesettings(ByVal text As String) As Boolean
        Try
            Dim sb As New StringBuilder
            IO.File.Create("settings.txt").Dispose()

            sb.AppendLine(text)
            sb.AppendLine()
            sb.AppendLine()
            Using dosyaz As New StreamWriter("settings.txt")
                dosyaz.Write(sb.ToString)
            End Using
            Return True

        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Removes the first bell.txt line above the first blank line whose first two fields equal the
    ''' first two fields of text; for example, text "A;1" removes "A;1;y". Text with fewer than two
    ''' fields makes the indexing throw, which returns False, and finding no match also returns
    ''' True.
    ''' </summary>
    Function verisil(ByVal text As String) As Boolean
        Try
            Dim satir As String = Nothing
            Dim kos2 As String = Nothing
            Dim kos3 As String = Nothing
            Dim instrs As IList(Of String) = New List(Of String)(IO.File.ReadAllLines("bell.txt"))

            Using dosyaoku As New StreamReader("bell.txt")
                satir = dosyaoku.ReadLine
                For idx As Integer = 0 To instrs.Count - 1
                    If satir = "" Then Exit For
                    Dim kos1() As String = text.Split(";"c)
                    ' Joining the two fields with ; compares them as one key, so "A;1" matches
                    ' only lines whose first two fields are A and 1.
                    kos2 = kos1(0) + ";" + kos1(1)
                    Dim kos4() As String = satir.Split(";"c)
                    kos3 = kos4(0) + ";" + kos4(1)
                    If kos2 = kos3 Then
                        dosyaoku.Dispose()
                        dosyaoku.Close()
                        instrs.RemoveAt(idx)
                        IO.File.WriteAllLines("bell.txt", instrs.ToArray())
                        Return True
                    End If
                    satir = dosyaoku.ReadLine
                Next
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Empties bell.txt by recreating it at zero length, which removes every entry; it returns
    ''' False if the file cannot be created.
    ''' </summary>
    Function verisiltumu(ByVal text As String) As Boolean
        Try
            IO.File.Create("bell.txt").Dispose()
            Return True
        Catch
            Return False
        End Try
    End Function
End Class
End Namespace
