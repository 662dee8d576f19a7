''' <summary>
''' Exercises velbeVan_Class against bell.txt and settings.txt in the working directory. xUnit
''' builds a new instance for each test, so the constructor empties bell.txt first and every test
''' starts with no lines. Ring builds an eleven-field line whose first two fields, day and order,
''' form the key that veriisle2 and verisil match on, while verial2 selects by day alone. Lines
''' reads the file back without its blank lines.
''' </summary>
Public Class BellTests
    Private ReadOnly zil As New velbeVan.velbeVan_Class

    Public Sub New()
        ' bell.txt ships beside App.exe: Truncate fails where it is missing.
        File.Open("bell.txt", FileMode.Truncate).Dispose()
    End Sub

    Private Function Lines() As String()
        Return File.ReadAllLines("bell.txt").Where(Function(l) l <> "").ToArray()
    End Function

    Private Function Ring(day As String, order As String, time As String) As String
        Return day & ";" & order & ";" & time & ";a;b;c;d;e;f;g;h"
    End Function

    <Fact>
    Public Sub Veriisle2AddsWithEnSonaAndOtherwiseReplacesTheSameKey()
        ' Deleting bell.txt first shows that en_sona creates the file; duzenle then swaps out the
        ' Pzt;1 line, and the expected order puts the replaced line last.
        File.Delete("bell.txt")
        Assert.True(zil.veriisle2(Ring("Pzt", "1", "08:30:00"), "en_sona"))
        Assert.True(zil.veriisle2(Ring("Pzt", "2", "09:20:00"), "en_sona"))
        Assert.True(zil.veriisle2(Ring("Pzt", "1", "08:40:00"), "duzenle"))
        Assert.Equal({Ring("Pzt", "2", "09:20:00"), Ring("Pzt", "1", "08:40:00")}, Lines())
    End Sub

    <Fact>
    Public Sub Verial2FillsTheLinesOfAKeyAndNoneForAnEmptyKey()
        zil.veriisle2(Ring("Pzt", "1", "08:30:00"), "en_sona")
        zil.veriisle2(Ring("Sal", "1", "08:30:00"), "en_sona")
        zil.veriisle2(Ring("Pzt", "2", "09:20:00"), "en_sona")
        Dim table As New DataTable
        ' Eleven columns, one for each field of a Ring line, so each matching line fills exactly
        ' one row.
        For i = 0 To 10 : table.Columns.Add() : Next
        zil.verial2("Pzt", table)
        Assert.Equal({Ring("Pzt", "2", "09:20:00"), Ring("Pzt", "1", "08:30:00")}, table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(";", r.ItemArray)))
        ' The table already held two rows, so reaching zero shows that verial2 clears it before
        ' filling.
        zil.verial2("", table)
        Assert.Equal(0, table.Rows.Count)
    End Sub

    <Fact>
    Public Sub VerisilRemovesTheLineOfAKeyAndVerisiltumuEmptiesBellTxt()
        zil.veriisle2(Ring("Pzt", "1", "08:30:00"), "en_sona")
        zil.veriisle2(Ring("Pzt", "2", "09:20:00"), "en_sona")
        Assert.True(zil.verisil("Pzt;1"))
        Assert.Equal({Ring("Pzt", "2", "09:20:00")}, Lines())
        Assert.True(zil.verisiltumu(""))
        Assert.Equal(0, New FileInfo("bell.txt").Length)
    End Sub

    <Fact>
    Public Sub ReplaceAndDeleteWithNoMatchingLineLeaveBellTxtAsItWas()
        zil.veriisle2(Ring("Pzt", "1", "08:30:00"), "en_sona")
        Dim before = File.ReadAllText("bell.txt")
        ' Sal;1 matches no line, so neither the replace nor the delete may change the file.
        zil.veriisle2(Ring("Sal", "1", "08:40:00"), "duzenle")
        zil.verisil("Sal;1")
        Assert.Equal(before, File.ReadAllText("bell.txt"))
        ' Nor is bell.txt left open: the next line can still be added.
        Assert.True(zil.veriisle2(Ring("Sal", "1", "08:40:00"), "en_sona"))
    End Sub

    <Fact>
    Public Sub VeriislesettingsLeavesSettingsTxtHoldingTheText()
        File.WriteAllText("settings.txt", "eski;ayar" & vbCrLf & "ikinci")
        Assert.True(zil.veriislesettings("yeni;ayar"))
        Assert.Equal({"yeni;ayar"}, File.ReadAllLines("settings.txt").Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub HourKontrolTakesATimeWithinItsLimitsOnly()
        ' Two digits in range pass, while a letter or hour 25 is rejected.
        Assert.True(zil.hour_kontrol("08:30:15"))
        Assert.False(zil.hour_kontrol("0a:30:15"))
        Assert.False(zil.hour_kontrol("25:30:15"))
    End Sub
End Class
