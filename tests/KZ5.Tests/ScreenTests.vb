''' <summary>The draw screens, run in trial mode as the user clicks them.</summary>
Public Class ScreenTests

    ''' <summary>
    ''' Each test starts from fresh settings and a six-kind game with five of each kind in stock. It
    ''' also writes a 200×800 drmwork.bmp to the program folder. Trial mode is on, and KeyStpUse and
    ''' CntiStp are off, so only the simulated clicks drive a draw.
    ''' </summary>
    Public Sub New()
        kzmain.TESTver = True
        kzmain.StpTime = 1 : kzmain.RehTime = 0 : kzmain.FrhTime = 0 : kzmain.FrzTime = 0
        kzmain.KeyStpUse = False : kzmain.CntiStp = False
        kzmain.GAM_W = 1280 : kzmain.GAM_H = 720
        TestData.WriteSettings()
        TestData.WriteGame(5, 5, 5, 5, 5, 5)
        TestData.Picture("drmwork.bmp", 200, 800)
    End Sub

    ''' <summary>Two left clicks draw twice; the right click during the first cuts that spin short.</summary>
    <Theory>
    <InlineData(GetType(KZ_M1))>
    <InlineData(GetType(kz_m2))>
    <InlineData(GetType(kz_m3))>
    <InlineData(GetType(KZ_M4))>
    Public Sub ACutShortDrawLeavesTheNextItsFullSpin(ByVal screen As Type)
        Using draw As Form = CType(Activator.CreateInstance(screen), Form)
            ' CallByName reaches AllControl_MouseDown through late binding, because draw is typed
            ' only as Form and the four screen classes arrive as types.
            Dim click As Action(Of MouseButtons) = Sub(button) CallByName(draw, "AllControl_MouseDown", CallType.Method, draw, New MouseEventArgs(button, 1, 0, 0, 0))
            Dim cut As New Timer With {.Interval = 100}
            ' The tick stops the timer first, so the right click arrives once, about 100 ms after
            ' the start, while the first left click's spin is still running.
            AddHandler cut.Tick, Sub()
                                     cut.Stop()
                                     click(MouseButtons.Right)
                                 End Sub
            Dim clock As New Stopwatch
            TestData.AnswerMessageBoxes(Sub()
                                            draw.Show()
                                            cut.Start()
                                            click(MouseButtons.Left)
                                            ' The first left click has returned by this point, so
                                            ' the clock times the second draw alone; the assertion
                                            ' fails if the earlier right click shortened that spin
                                            ' as well.
                                            clock.Start()
                                            click(MouseButtons.Left)
                                        End Sub)
            Assert.True(clock.ElapsedMilliseconds >= 1000, clock.ElapsedMilliseconds & " ms")
            cut.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub Draw3FlashesTheDrawnBoxLabel()
        kzmain.FrhTime = 1
        For i As Integer = 0 To 15
            kzmain.Kcnt3(i) = True
        Next
        For i As Integer = 6 To 8
            kzmain.FCK1(i) = ColorTranslator.ToWin32(Color.Red)
        Next
        kzmain.KanriSet()
        Using draw As New kz_m3
            Dim seen As Boolean = False
            Dim watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       Dim drawn As Control = draw.Controls.Find("lb" & kz_pub.SDX, True).First()
                                       ' ForeColor is compared with ToArgb because Color equality
                                       ' also compares names, and a colour built from a Win32
                                       ' value is not the named Red.
                                       If drawn.Visible And drawn.ForeColor.ToArgb() = Color.Red.ToArgb() Then seen = True
                                   End Sub
            TestData.AnswerMessageBoxes(Sub()
                                            draw.Show()
                                            watch.Start()
                                            draw.AllControl_MouseDown(draw, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                        End Sub)
            watch.Dispose()
            Assert.True(seen)
        End Using
    End Sub

End Class
