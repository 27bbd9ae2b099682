''' <summary>The settings dialogs save what they show through KanriSet and DataSet.</summary>
Public Class DialogTests

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test starts from the settings file
    ''' written here.
    ''' </summary>
    Public Sub New()
        TestData.WriteSettings()
    End Sub

    <Fact>
    Public Sub KzbFrsSavesIntervalsAndColours()
        Using dialog As New kzb_frs
            dialog.Show()
            ' The 20 comes from the settings that WriteSettings puts in the file.
            Assert.Equal(20, dialog.TR1.Value)
            dialog.TR1.Value = 33
            dialog.TR5.Value = 2
            dialog.LBC7.BackColor = Color.FromArgb(0, 128, 0)
            dialog.DataSave()
        End Using
        ' The shared values are zeroed before KanriRead, so the asserts can pass only if the saved
        ' values are read back from the file.
        kzmain.HyoInt = 0 : kzmain.DINT3 = 0 : kzmain.BCK1(7) = 0
        kzmain.KanriRead()
        Assert.Equal(33, kzmain.HyoInt)
        Assert.Equal(2, kzmain.DINT3)
        ' ToOle packs red, green and blue as R + G*256 + B*65536, so (0, 128, 0) is stored as
        ' 32768, widened to Long.
        Assert.Equal(CLng(ColorTranslator.ToOle(Color.FromArgb(0, 128, 0))), kzmain.BCK1(7))
    End Sub

    <Fact>
    Public Sub KzaDataSavesTheKindsAndTheGrid()
        ' The six kinds hold 1+2+5+5+7+10 = 30 tickets, and one draw is made before the dialog
        ' opens.
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        kz_pub.確率ADJ()
        Using dialog As New kza_data
            dialog.Show()
            Assert.Equal(6D, dialog.NUD1.Value)
            dialog.NUD1.Value = 2
            dialog.DGV1.Rows(1).Cells(1).Value = "特賞"
            dialog.DGV1.Rows(1).Cells(2).Value = "大当り"
            dialog.DGV1.Rows(1).Cells(3).Value = True
            ' Clearing cell 2 of row 0 is read back below as Kcnt2 1, and text in row 1's cell 2
            ' as 0.
            dialog.DGV1.Rows(0).Cells(2).Value = Nothing
            dialog.DataSave()
        End Using
        ' Kcnt2(1) is preset to 2, so the asserted 0 can only come from the file.
        kzmain.Kind = 0 : kzmain.Kcnt1(1) = "" : kzmain.Kcnt2(1) = 2
        kzmain.KanriRead()
        Assert.Equal(2, kzmain.Kind)
        Assert.Equal("特賞", kzmain.Kcnt1(1))
        Assert.Equal(0, kzmain.Kcnt2(1))
        Assert.Equal(1, kzmain.Kcnt2(0))
        Assert.True(kzmain.Kcnt3(1))
        ' Changing the kind count gives GmType 4 with both update flags False; the next test keeps
        ' the count and gets 6 and True.
        Assert.Equal(4, kzmain.GmType)
        Assert.False(kzmain.GamUpd3)
        Assert.False(kzmain.Gamupd5)
        ' Honsuu 3 is the stock of the two kept kinds (1+2), and KAK2 sums to 0, so the earlier
        ' draw is not carried into the new game.
        kzmain.DataRead()
        Assert.Equal(3L, kzmain.Honsuu)
        Assert.Equal(3L, kzmain.Zansuu)
        Assert.Equal(0L, kzmain.KAK2.Sum())
    End Sub

    <Fact>
    Public Sub KzaDataKeepsThePicturesWhenKindStays()
        Using dialog As New kza_data
            dialog.Show()
            dialog.DGV1.Rows(0).Cells(1).Value = "大賞"
            dialog.DataSave()
        End Using
        kzmain.KanriRead()
        Assert.Equal("大賞", kzmain.Kcnt1(0))
        Assert.Equal(6, kzmain.GmType)
        Assert.True(kzmain.GamUpd3)
        Assert.True(kzmain.Gamupd5)
    End Sub

    <Fact>
    Public Sub KRnd1SavesStockAndOddsAsANewGame()
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        kz_pub.確率ADJ()
        Using dialog As New k_rnd1
            dialog.Show()
            Assert.Equal("30", dialog.LBN1.Text)
            dialog.DGV1.Rows(0).Cells(2).Value = "3"
            dialog.CK1.Checked = True
            dialog.DGV1.Rows(0).Cells(3).Value = "0.5"
            dialog.DGV1.Rows(1).Cells(8).Value = "1"
            dialog.DGV1.Rows(1).Cells(9).Value = "2"
            dialog.OP2.Checked = True
            dialog.CK4.Checked = True
            dialog.NUD1.Value = 4 : dialog.NUD2.Value = 6
            dialog.DataSave()
        End Using
        ' These are zeroed so that each expected value has to come from the saved game file.
        kzmain.Honsuu = 0 : kzmain.KAK1(0) = 0 : kzmain.KAK_P3(1) = 0
        kzmain.DataRead()
        Assert.Equal(32L, kzmain.Honsuu)
        Assert.Equal(32L, kzmain.Zansuu)
        Assert.Equal(3L, kzmain.KAK1(0))
        Assert.Equal(1, kzmain.Kakhen1)
        Assert.Equal(0.5F, kzmain.KAK4(0))
        Assert.Equal(1.0F, kzmain.KAK_P3(1))
        Assert.Equal(2L, kzmain.ATA_P3(1))
        Assert.Equal(2, kzmain.SpKakType)
        Assert.Equal(1, kzmain.KaKuse4)
        Assert.Equal(4L, kzmain.STHon1)
        Assert.Equal(6L, kzmain.ETHon1)
    End Sub

    <Fact>
    Public Sub AtaHyoShowsTheGameAfterADraw()
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        kz_pub.確率ADJ()
        Using dialog As New Ata_hyo
            dialog.Show()
            Assert.Equal(6, dialog.DGV1.Rows.Count)
            ' SDX holds the index of the kind the last 確率ADJ drew, so the test checks that row
            ' without knowing which kind it was.
            Dim row As DataGridViewRow = dialog.DGV1.Rows(kz_pub.SDX)
            Assert.Equal(kzmain.Kcnt1(kz_pub.SDX), row.Cells(0).Value)
            Assert.Equal(1L, row.Cells(2).Value)
            Assert.Equal(kzmain.KAK1(kz_pub.SDX) - 1, row.Cells(3).Value)
            ' After one draw from 30 tickets, the labels show 30 in total, 1 drawn and 29 left.
            Assert.Equal("30", dialog.LBN1.Text)
            Assert.Equal("1", dialog.LBN2.Text)
            Assert.Equal("29", dialog.LBN3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KzaSndSavesTheSoundFiles()
        Using dialog As New kza_snd
            dialog.Show()
            Assert.Equal("atari.wav", dialog.TX3.Text)
            dialog.TX3.Text = "/tmp/other.wav"
            dialog.DataSave()
        End Using
        kzmain.SNDX(2) = ""
        kzmain.KanriRead()
        Assert.Equal("/tmp/other.wav", kzmain.SNDX(2))
        ' SNDX(0) still holds the value from WriteSettings, so saving one text box leaves the
        ' other sound entries as they were.
        Assert.Equal("start.wav", kzmain.SNDX(0))
    End Sub

    <Fact>
    Public Sub KzD403FrsSavesTheDrumSpeeds()
        Using dialog As New kzd403_frs
            dialog.Show()
            Assert.Equal(20, dialog.TR1.Value)
            dialog.TR1.Value = 7
            dialog.TR2.Value = 3
            dialog.TR9.Value = 15
            ' DataSave is called directly, which skips CmdUpdate's confirmation box and its
            ' Me.Close.
            dialog.DataSave()
        End Using
        kzmain.GInt4 = 0 : kzmain.GReach4 = 0 : kzmain.DINT9 = 0
        kzmain.KanriRead()
        Assert.Equal(7, kzmain.GInt4)
        Assert.Equal(3, kzmain.GReach4)
        Assert.Equal(15, kzmain.DINT9)
    End Sub

    <Fact>
    Public Sub KTr2TrialsLeaveTheGameAndAddUp()
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        ' The game file's bytes are kept so that the trial run can be shown to leave it unchanged.
        Dim before As Byte() = File.ReadAllBytes(TestData.ProgramFile("KAKURITU.REC"))
        Using dialog As New k_tr2
            dialog.Show()
            dialog.NUD1.Value = 200
            dialog.TryRun()
            Dim total As Long = 0
            For Each row As DataGridViewRow In dialog.DGV1.Rows
                total += CLng(row.Cells(1).Value)
            Next
            Assert.Equal(6, dialog.DGV1.Rows.Count)
            ' All 200 trials must be spread over the six rows, one per kind.
            Assert.Equal(200L, total)
        End Using
        Assert.Equal(before, File.ReadAllBytes(TestData.ProgramFile("KAKURITU.REC")))
        Assert.False(kzmain.DisPlayMode)
        Assert.False(kzmain.TstTryFlg)
    End Sub

    <Fact>
    Public Sub Gamset2RegistersNothingWhenAPictureCannotBeReadAndForcingIsRefused()
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        kzmain.GAM_W = 1280 : kzmain.GAM_H = 720
        kzmain.DrmSizePt = 10 : kzmain.DrmHL = 200
        For i As Integer = 0 To 5
            kzmain.PFNM2(i) = TestData.ProgramFile("sample" & (i + 1) & ".bmp")
        Next
        ' Gamupd5 is saved as False first, so a True afterwards could only come from the dialog
        ' registering.
        kzmain.Gamupd5 = False
        kzmain.KanriSet()
        Using dialog As New kzd402_gamset
            dialog.Show()
            ' After the dialog is shown, the first picture is pointed at the game data file, which
            ' is not an image.
            kzmain.PFNM2(0) = TestData.ProgramFile("KAKURITU.REC")
            ' TestData answers the message boxes raised by the update click; the test name says
            ' the offer to force registration is refused.
            TestData.AnswerMessageBoxes(Sub() dialog.CmdUpd.PerformClick(), pressFirst:=True, refuse:="エラー")
        End Using
        Assert.False(kzmain.Gamupd5)
    End Sub

End Class
