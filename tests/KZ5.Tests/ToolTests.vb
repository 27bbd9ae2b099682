''' <summary>The start choice of the menu, the rules of 背景 (k_tr4) and of カスタマイズ (k_tr7).</summary>
Public Class ToolTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from freshly written
    ''' settings.
    ''' </summary>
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
        ' A 100×50 start picture is rejected when the dialog opens: OPA2 ends up selected and
        ' UpGamUse is cleared.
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
        ' With no background set, the dialog still reads the start picture's own size and shows it
        ' as 400×120 in LL1.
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

    <Fact>
    Public Sub CustomisingClosedAtThePasswordStoresNothing()
        kzmain.CzMode = False
        kzmain.KanriSet()
        ' This timer closes any open k_tr7_p1 password form every 300 ms, standing in for the user
        ' dismissing it.
        Dim closeBox As New Timer With {.Interval = 300}
        AddHandler closeBox.Tick, Sub()
                                      For Each password As Form In Application.OpenForms.OfType(Of k_tr7_p1)().ToList()
                                          password.Close()
                                      Next
                                  End Sub
        closeBox.Start()
        Using dialog As New k_tr7
            dialog.Show()
            TestData.AnswerMessageBoxes(Sub() dialog.BT3.PerformClick(), pressFirst:=True)
        End Using
        closeBox.Dispose()
        ' KanriRead reloads the saved settings, so the check sees what was stored rather than the
        ' value set in memory above.
        kzmain.KanriRead()
        Assert.False(kzmain.CzMode)
    End Sub

End Class
