''' <summary>The settings dialogs save what they show through KanriSet and DataSet.</summary>
Public Class DialogTests

    Public Sub New()
        TestData.WriteSettings()
    End Sub

    <Fact>
    Public Sub KzbFrsSavesIntervalsAndColours()
        Using dialog As New kzb_frs
            dialog.Show()
            Assert.Equal(20, dialog.TR1.Value)
            dialog.TR1.Value = 33
            dialog.TR5.Value = 2
            dialog.LBC7.BackColor = Color.FromArgb(0, 128, 0)
            dialog.DataSave()
        End Using
        kzmain.HyoInt = 0 : kzmain.DINT3 = 0 : kzmain.BCK1(7) = 0
        kzmain.KanriRead()
        Assert.Equal(33, kzmain.HyoInt)
        Assert.Equal(2, kzmain.DINT3)
        Assert.Equal(CLng(ColorTranslator.ToOle(Color.FromArgb(0, 128, 0))), kzmain.BCK1(7))
    End Sub

End Class
