''' <summary>The draw log: kz_pub.LogWrite records read back by k_tr1, and its CSV export.</summary>
Public Class LogTests

    Public Sub New()
        ' Japanese Windows, the program's home, reads and writes these files in code page 932.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        TestData.WriteSettings()
        kzmain.LogUse = True
        kzmain.KanriSet()
        kz_pub.LogClr()
    End Sub

    <Fact>
    Public Sub LoggedDrawsKeepTheirJapaneseNamesAndExportOneRowEach()
        kzmain.Kcnt1(0) = "１等" : kzmain.Kcnt1(5) = "はずれ"
        kz_pub.StpReachsyu = 1 : kz_pub.SDX = 0
        kz_pub.LogWrite()
        kz_pub.StpReachsyu = 0 : kz_pub.SDX = 5
        kz_pub.LogWrite()
        Dim csv As String = Path.GetTempFileName()
        Using dialog As New k_tr1
            dialog.Show()
            Assert.Equal(2, dialog.List1.Items.Count)
            Assert.EndsWith("１等", dialog.List1.Items(0).ToString().TrimEnd())
            Assert.Contains("R2", dialog.List1.Items(0).ToString())
            Assert.EndsWith("はずれ", dialog.List1.Items(1).ToString().TrimEnd())
            dialog.CsvWrite(csv)
        End Using
        Dim rows As String() = File.ReadAllLines(csv)
        File.Delete(csv)
        Assert.Equal(2, rows.Length)
        Assert.StartsWith("""    1"",", rows(0))
        Assert.Contains("はずれ", rows(1))
    End Sub

End Class
