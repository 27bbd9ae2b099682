''' <summary>The start choice of the menu and the rules of 背景 (k_tr4).</summary>
Public Class ToolTests

    Public Sub New()
        TestData.WriteSettings()
    End Sub

    <Fact>
    Public Sub DirectStartOpensTheChosenDraw()
        Using menu As New kmenu
            kzmain.KidouMode = 3
            Assert.Same(menu.MN103, menu.DirectItem())
            kzmain.KidouMode = 0
            Assert.Null(menu.DirectItem())
        End Using
    End Sub

    <Fact>
    Public Sub TooSmallStartPictureIsTurnedOff()
        kzmain.UpGamUse = True
        kzmain.UpGamFnm = TestData.Picture("small.bmp", 100, 50)
        kzmain.KanriSet()
        Using dialog As New k_tr4
            TestData.AnswerMessageBoxes(Sub() dialog.Show())
            Assert.True(dialog.OPA2.Checked)
            Assert.False(kzmain.UpGamUse)
        End Using
    End Sub

    <Fact>
    Public Sub StartPictureIsMeasuredWithoutABackground()
        kzmain.UpGamUse = True
        kzmain.UpGamFnm = TestData.Picture("start.bmp", 400, 120)
        kzmain.BackGamUse = False
        kzmain.BackGamFnm = ""
        kzmain.KanriSet()
        Using dialog As New k_tr4
            TestData.AnswerMessageBoxes(Sub() dialog.Show())
            Assert.Contains("400×120", dialog.LL1.Text)
            Assert.True(dialog.OPB2.Checked)
        End Using
    End Sub

End Class
