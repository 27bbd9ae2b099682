''' <summary>
''' Runs a full-screen draw on one form: up to sixteen labels flash in turn until a stop time or a
''' stop input, then an optional "reach" phase alternates between candidate labels, and finally the
''' label at SDX is shown, optionally flashed, and frozen. DRM_Start checks limits, then calls
''' MAINROLL, which polls a SyoriNO state machine every 10 ms with DoEvents so that the Tick
''' handlers can run and advance that state. Mouse, keyboard and the display-mode timer all call
''' DRM_Start, and they gate input through the shared flags UseStart, UseStop, DRMACT and KeySX. The
''' form must be loaded first, because Load maps the labels into Lbbs and sets the timer intervals.
''' </summary>
Public Class KZ_M1
    Dim BKGCOL(4) As Long
    Dim STRCOL(4) As Long
    Dim cik As Integer
    Dim NM1(2) As Integer
    Dim NM2(2) As Integer
    Dim STOPMOUSE As Boolean
    Dim STOPAUTO As Boolean
    Dim USETIME As Integer
    Dim GOSOUND As String
    Dim STSOUND As String
    Dim MAXNM As Integer
    Dim SEIFLG As Boolean
    Dim SeedDat As Integer
    Dim FONTFL As Integer
    Dim fntsze As Integer
    Dim EndFlgX As Boolean
    Dim StpChkBrk As Boolean
    ''' <summary>
    ''' Draw phase run by MAINROLL: 1 rolling, 2 stop requested, 3 roll stopped, 4-5 reach, 6 final
    ''' shown, 7-8 flashing, 9 done; the Tick handlers move 2→3, 5→6 and 8→9.
    ''' </summary>
    Dim SyoriNO As Short
    Dim MSGCNT As Integer
    Dim Test_Run As Boolean
    Dim TxtNam(11) As String
    Dim DRMACT As Boolean
    Dim NMX As Integer
    Dim NMX2 As Integer
    Dim NMX3 As Integer
    ''' <summary>
    ''' Start, stop and elapsed values for the roll phase; the sets ending in 2 and 3 time the reach
    ''' and flash phases.
    ''' </summary>
    Dim 開始
    Dim 停止
    Dim 経過
    Dim 開始2
    Dim 停止2
    Dim 経過2
    Dim 開始3
    Dim 停止3
    Dim 経過3
    Dim KeySX As Boolean
    Dim FcEnd As Boolean
    Dim UseStop As Boolean
    Dim UseStart As Boolean
    ''' <summary>
    ''' Cursor stage: 1 start cursor, 2 stop icon with stopping allowed, 3 stopping no longer
    ''' allowed.
    ''' </summary>
    Dim Iconlevel As Short
    Dim DispCnt As Integer

    '16個ラベル宣言
    Dim LbCtl(15) As String
    ''' <summary>
    ''' Labels LBB0 to LBB15 found by name in Load; only indexes below Kind are sized and shown.
    ''' </summary>
    Dim Lbbs(15) As Label

    Private Sub KZ_M1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops any sound before the form is disposed.
        Call kuziuty.SndSTP()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Recursively attaches AllControl_MouseDown to every descendant control, but not to the
    ''' control passed in, so clicks on labels still reach the form logic.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As Control)

        If ctrl.HasChildren = True Then
            For Each ctl As Control In ctrl.Controls
                SetAll_Click(ctl)

                AddHandler ctl.MouseDown, AddressOf Me.AllControl_MouseDown

            Next
        End If


    End Sub
    ''' <summary>
    ''' Left click starts when idle or requests a stop when stopping is allowed; right click during
    ''' a draw skips ahead; right click while idle opens Ata_hyo only when MSRight is set. The
    ''' left-click branches are tested first.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If UseStart = True And e.Button = System.Windows.Forms.MouseButtons.Left Then
            Call DRM_Start()

        ElseIf UseStop = True And e.Button = System.Windows.Forms.MouseButtons.Left Then
            KeySX = True
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Right And DRMACT = True Then
            ' MAINROLL adds USETIME to the measured seconds, so 1201 pushes the elapsed time past
            ' any StpTime below 1201 and ends the roll phase on its next pass.
            USETIME = 1201
            If CntiStp = True Then
                Call CntiChange()
            End If

        ElseIf e.Button = System.Windows.Forms.MouseButtons.Right And UseStart = True And MSRight = True Then
            Ata_hyo.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' In the trial version, each call has a 20% chance to show the notice; the fifth notice also
    ''' closes the form.
    ''' </summary>
    Private Sub MSGHYO()
        Randomize()
        If TESTver = True Then
            If (Rnd() < 0.2) Then
                Dim X2 As Short = MsgBox("このソフトは試用版です。正規のＩＤを取得してください。" & " " & vbCrLf & "ＩＤの取得方法はヘルプをご覧ください。", MsgBoxStyle.Critical, "制限") ' メッセージボックスを表示します。
                MSGCNT = MSGCNT + 1
                If MSGCNT >= 5 Then
                    X2 = MsgBox("試用制限を超えました。処理を終了します。", MsgBoxStyle.Critical, "制限")
                    Me.Close()
                Else

                End If
            Else

            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' Draws random numbers in 1..USENM until one is not in Predat(1 .. MAXNM-1); after 1,000,000
    ''' failed tries it reports the settings error and ends the program.
    ''' </summary>
    Private Sub DataChk()
        Dim Dat As Integer
        Dim FlgX As Boolean
        Dim LpCnt As Long
        LpCnt = 0
        Do
            FlgX = False
            Dat = Int(USENM * Rnd() + 1)
            For ix = 1 To MAXNM - 1
                If Dat = Predat(ix) Then
                    FlgX = True
                    Exit For
                End If
            Next
            If FlgX = False Then
                Exit Do           '重複ないデータ
            End If
            LpCnt = LpCnt + 1
            If LpCnt > 1000000 Then
                Dim Pos As Short = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If


        Loop


    End Sub

    Private Sub DRM_Start()
        Dim Pos As Long
        If TESTver = False Then
            ' A True result here leads to the hardware-key failure message and closes the form.
            Dim OKflg = Superkeyut.KuziraDousaKey("Keyチェック")
            If OKflg = True Then
                Pos = MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & "抽選を終了します!", MsgBoxStyle.Critical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If

        DRMACT = True
        UseStart = False
        UseStop = False
        ' Blocks further start and stop input until MAINROLL re-enables it.
        Me.Cursor = Cursors.No
        Iconlevel = 1
        Randomize()
        If TESTver = True Then
            ' Trial notice appears with a 1 in 7 chance; each notice raises TEST_cnt, and a second
            ' notice follows with chance 1/(10-TEST_cnt), e.g. 1/5 when TEST_cnt is 5.
            If (Int(7 * Rnd()) = 0) Then
                Pos = MsgBox("このソフトは試用版です。" & vbCrLf & "製品のご購入方法はヘルプをご覧ください。", MsgBoxStyle.Critical, "制限") ' メッセージボックスを表示します。
                TEST_cnt = TEST_cnt + 1
                If Int(Rnd() * (10 - TEST_cnt)) = 0 Then
                    Pos = MsgBox("このソフトは試用版です。" & vbCrLf & "試用の範囲を越えた使用はできません。", MsgBoxStyle.Critical, "制限") ' メッセージボックスを表示します。
                End If

            End If
            ' After ten trial notices the program ends outright.
            If TEST_cnt >= 10 Then
                Pos = MsgBox("試用版の連続使用はできません。正規の製品をご購入してください。" & " " & vbCrLf & "使用しない場合はソフトを消去してください。" & vbCrLf & "処理を終了します。", MsgBoxStyle.Critical, "制限")
                End
            End If
        End If
        If Zansuu <= 0 Then
            Pos = MsgBox("残り本数がなくなりました。" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Exclamation, "終了")
            Me.Close()
        Else
            Call 確率ADJ()
            If LogUse = True Then
                Call LogWrite()
            End If

            KeySX = False

            ' Runs synchronously until the draw finishes or FcEnd closes the form.
            Call MAINROLL()
            If FcEnd = True Then
                Exit Sub
            End If


        End If

    End Sub

    Private Sub MAINROLL()
        SyoriNO = 1
        USETIME = 0
        開始 = timeGetTime()
        TMR_BK1.Enabled = True
        TMR_SLT1.Enabled = True
        SndGO(0)

        Do
            If SyoriNO = 1 Then
                停止 = timeGetTime()
                経過 = USETIME + (CDbl(停止) - CDbl(開始)) / 1000
                ' Only signals the stop; TMR_SLT1 sees state 2 on its next tick, stops itself and
                ' moves to 3, so the last label it showed stays current.
                If 経過 >= StpTime Or KeySX = True Then
                    SyoriNO = 2
                End If
            End If

            If SyoriNO = 3 Then
                TMR_BK1.Enabled = False
                ' With no reach configured, the draw jumps straight to the final label SDX.
                If StpReachsyu = 0 Then
                    NMX = SDX
                    SyoriNO = 6
                Else
                    開始2 = timeGetTime()
                    Lbbs(NMX).Visible = True
                    TMR_SLT2.Enabled = True
                    TMR_BK2.Enabled = True
                    SndSTP()
                    SndGO(4)
                    SyoriNO = 4
                End If
            End If


            If SyoriNO = 4 Then
                停止2 = timeGetTime()
                経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                If 経過2 >= RehTime Then
                    SyoriNO = 5
                Else
                    ' Keeps the current reach label visible even if TMR_SLT2 has just hidden it.
                    Lbbs(NMX).Visible = True
                End If
            End If

            If SyoriNO = 6 Then
                TMR_BK2.Enabled = False
                Lbbs(NMX).Visible = False
                DRMACT = False
                NMX = SDX
                Lbbs(NMX).Visible = True
                SndSTP()
                ' Picks the result sound from Kcnt2 of the winning index, offset by one.
                SndGO(Kcnt2(SDX) + 1)
                If StpFrsh = True Then
                    開始3 = timeGetTime()
                    TMR_BK3.Enabled = True
                    SyoriNO = 7
                Else
                    SyoriNO = 9
                End If

            End If

            If SyoriNO = 7 Then
                停止3 = timeGetTime()
                経過3 = (CDbl(停止3) - CDbl(開始3)) / 1000
                If 経過3 >= FrhTime Then
                    SyoriNO = 8

                End If

            End If

            ' Sleep limits CPU use, and DoEvents lets the timers, mouse and keys update SyoriNO,
            ' KeySX and FcEnd while this loop runs.
            System.Threading.Thread.Sleep(10)

            Application.DoEvents()
            ' Set by Escape confirmation; closes the form from inside the loop.
            If FcEnd = True Then
                Me.Close()
                Exit Sub
            End If


            ' The stop icon and stop input are offered only after one second of rolling, and only
            ' when KeyStpUse is set.
            If 経過 > 1 And Iconlevel = 1 And KeyStpUse = True Then
                Iconlevel = 2
                UseStop = True
                Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")
            End If

            ' Once stopping is requested, further stop input is refused.
            If SyoriNO >= 2 And Iconlevel = 2 Then
                Me.Cursor = Cursors.No
                Iconlevel = 3
                UseStop = False
            End If

            If SyoriNO = 9 Then
                Exit Do
            End If

        Loop
        Cursor = Cursors.No
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(Col_Win1)
        Lbbs(NMX).ForeColor = System.Drawing.ColorTranslator.FromWin32(Col_Win2)
        ' Holds the winning display for FrzTime seconds before new starts are accepted.
        Dim ret = TMwaitMM(FrzTime * 1000)
        DRMACT = False
        KeySX = False
        UseStart = True
        Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")


        DRMACT = False

        If DisPlayMode = True Then
            ' Restarts the auto-run countdown in display mode; DISP_TM_Tick disabled it before
            ' starting.
            DISP_TM.Enabled = True
        End If

    End Sub

    Private Sub GAMEN_SET()
        On Error GoTo ErrorHandler

        Me.Left = 0
        Me.Top = 0
        Me.Height = GAM_H
        Me.Width = GAM_W
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(Col_Win1)

        Application.DoEvents()
        ' Fitted font size; the value carries over to the next label when a label never overflows
        ' or has empty text, and starts at 10.
        Dim Flg = 10        'フォントサイズセット
        For ix = 0 To Kind - 1
            Lbbs(ix).Left = 0
            Lbbs(ix).Top = 0
            Lbbs(ix).AutoSize = True
            Lbbs(ix).TextAlign = ContentAlignment.TopLeft
            If Col_Win_Bold = True Then
                Lbbs(ix).Font = New System.Drawing.Font(Col_Win_Name, 8, FontStyle.Bold)
            Else
                Lbbs(ix).Font = New System.Drawing.Font(Col_Win_Name, 8, FontStyle.Regular)
            End If

            ' Grows the font in steps of 10 from 30; a one-character text is fitted by height,
            ' longer text by width, and the last size before overflow is kept, e.g. width first
            ' reaching GAM_W at 120 gives 110.
            For jj = 30 To 1000 Step 10
                Dim size As Integer = Len(Lbbs(ix).Text)
                Lbbs(ix).Font = New System.Drawing.Font(Lbbs(ix).Font.FontFamily, jj, Lbbs(ix).Font.Style)
                If size = 0 Then
                    Exit For
                ElseIf size = 1 Then
                    If Lbbs(ix).Height >= GAM_H Then
                        Flg = jj - 10
                        Exit For
                    End If
                Else
                    If Lbbs(ix).Width >= GAM_W Then
                        Flg = jj - 10
                        Exit For
                    End If
                End If

            Next
            Lbbs(ix).Font = New System.Drawing.Font(Lbbs(ix).Font.FontFamily, Flg, Lbbs(ix).Font.Style)
            Lbbs(ix).Left = (GAM_W - Lbbs(ix).Width) / 2
            Lbbs(ix).Top = (GAM_H - Lbbs(ix).Height) / 2

            ' After sizing, each label fills the whole form and centres its text, so every label
            ' sits in the same place.
            Lbbs(ix).AutoSize = False
            Lbbs(ix).TextAlign = ContentAlignment.MiddleCenter
            Lbbs(ix).Top = 0
            Lbbs(ix).Left = 0
            Lbbs(ix).Width = GAM_W
            Lbbs(ix).Height = GAM_H

        Next

        If Msghyo_1 = True Then
            Me.LB2.Text = "マウスの左ボタンでスタート！"
            Me.LB2.ForeColor = System.Drawing.ColorTranslator.FromWin32(Col_Win2)
            ' Places the hint near the bottom-right corner, keeping a gap of 1.2 label heights
            ' from the bottom and 1.1 label widths from the right.
            Me.LB2.Top = GAM_H - (1.2 * Me.LB2.Height)
            Me.LB2.Left = GAM_W - (1.1 * Me.LB2.Width)
        Else
            Me.LB2.Visible = False
        End If

        Me.LBALL.Text = ""
        Me.LBALL.Left = 0
        Me.LBALL.Top = 0
        Me.LBALL.Width = GAM_W
        Me.LBALL.Height = GAM_H


        Exit Sub
' Any layout failure leaves the form partly set up and only reports it.
ErrorHandler:
        Dim Pos As Long
        Pos = MsgBox("画面の設定ができませんでした！" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, "状態")
    End Sub

    Private Sub KZ_M1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ddd As Long
        If e.KeyCode = Keys.Escape Then
            ' During a draw, Escape asks for confirmation and sets FcEnd so that MAINROLL closes
            ' the form from its loop.
            If DRMACT = True Then
                ddd = MsgBox("強制終了しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "確認")
                If ddd = vbYes Then
                    FcEnd = True
                    CloseWhenIdle(Me)
                End If
            Else
                CloseWhenIdle(Me)
            End If
        ElseIf UseStop = True And KeyStpUse = True And e.KeyCode = Keys.Return Then
            KeySX = True
        ElseIf UseStart = True Then
            ' In display mode, starts come only from DISP_TM, so Return and Space are ignored
            ' here.
            If e.KeyCode = Keys.Return And DisPlayMode = False Then
                DRM_Start()
            ElseIf e.KeyCode = Keys.Space And DisPlayMode = False Then

                Ata_hyo.ShowDialog()

            End If

        ElseIf e.KeyCode = Keys.Tab And DRMACT = True Then
            USETIME = 1201
            If CntiStp = True Then
                Call CntiChange()
            End If

        Else
        End If

    End Sub

    Private Sub KZ_M1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TyuSyu = 1
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Dim Pos As Long

        Try

            FcEnd = False

            LBALL.Parent = Me

            ' Reads the settings before the labels, timers and colours below are set up from them.
            Call KanriRead()


            Dim I As Integer
            For I = 0 To 15
                LbCtl(I) = "LBB" & CStr(I)

            Next

            For I = 0 To 15
                Lbbs(I) = CType(Me.Controls(LbCtl(I)), Label)

            Next

            ' Settings are in units of 10 ms, so a value of 5 gives a 50 ms timer interval.
            TMR_SLT1.Interval = HyoInt * 10
            TMR_SLT2.Interval = HyoReach * 10
            Randomize()
            ' Random starting label index in 0..Kind-1.
            NMX = Int(Kind * Rnd())

            TMR_BK1.Interval = DINT1 * 10
            TMR_BK2.Interval = DINT2 * 10
            TMR_BK3.Interval = DINT3 * 10

            DRMACT = False


            Test_Run = False
            For II = 0 To 15

                Lbbs(II).Visible = False
                Lbbs(II).Text = Kcnt1(II)

                Lbbs(II).ForeColor = System.Drawing.ColorTranslator.FromWin32(Col_Win2)
                Lbbs(II).Parent = Me
            Next

            Call GAMEN_SET()
            Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")
            Call SetAll_Click(Me)
            If DisPlayMode = True Then
                Pos = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", MsgBoxStyle.Information, "情報")
                DISP_TM.Enabled = True
            Else
                DISP_TM.Enabled = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
        ' Start input is enabled even when loading failed.
        UseStop = False

        UseStart = True

        ' With nothing left to draw, the form is closed once it is idle.
        If Zansuu <= 0 Then
            Pos = MsgBox("残り本数がありません。" & vbCrLf & "データをクリアしてください！" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Information, "終了")
            FcEnd = True
            CloseWhenIdle(Me)
        End If


    End Sub

    Private Sub TMR_BK1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK1.Tick
        ' NMX3 cycles 0, 1, 2; this timer uses colour entries 0-2, TMR_BK2 uses 3-5 and TMR_BK3
        ' uses 6-8.
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If

        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(BCK1(NMX3))
        Lbbs(NMX).ForeColor = System.Drawing.ColorTranslator.FromWin32(FCK1(NMX3))
    End Sub
    Private Sub TMR_BK2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK2.Tick
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If

        ' NMX3 + 3 selects the reach colours, e.g. NMX3 2 wraps to 0 and uses entry 3.
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(BCK1(NMX3 + 3))
        Lbbs(NMX).ForeColor = System.Drawing.ColorTranslator.FromWin32(FCK1(NMX3 + 3))
    End Sub
    Private Sub TMR_BK3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK3.Tick
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(BCK1(NMX3 + 6))
        Lbbs(NMX).ForeColor = System.Drawing.ColorTranslator.FromWin32(FCK1(NMX3 + 6))

        ' Ends the flash phase that MAINROLL marked as finished, and restores the normal text
        ' colour.
        If SyoriNO = 8 Then
            TMR_BK3.Enabled = False
            SyoriNO = 9
            Lbbs(NMX).ForeColor = System.Drawing.ColorTranslator.FromWin32(Col_Win2)

        End If
    End Sub
    Private Sub TMR_SLT1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_SLT1.Tick
        ' Hides the current label on every tick, including the final one, so state 3 starts with
        ' no label shown until the next phase shows one.
        Lbbs(NMX).Visible = False
        If SyoriNO = 2 Then
            TMR_SLT1.Enabled = False
            SyoriNO = 3
        Else
            Randomize()
            ' Picks a random index different from the current one so the display visibly changes;
            ' Kind must be at least 2 for such an index to exist.
            Do
                NMX2 = Int(Rnd() * Kind)
                If NMX2 <> NMX Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            Lbbs(NMX2).Visible = True

            NMX = NMX2

        End If
    End Sub
    Private Sub TMR_SLT2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_SLT2.Tick
        Lbbs(NMX).Visible = False
        If SyoriNO = 5 Then
            TMR_SLT2.Enabled = False
            SyoriNO = 6
        Else
            ' Reach type 1 alternates SDX and SDX2; type 2 cycles SDX → SDX2 → SDX3 → SDX, and any
            ' other current index goes to SDX; other types leave NMX unchanged.
            If StpReachsyu = 1 Then

                If NMX = SDX Then
                    NMX = SDX2
                Else
                    NMX = SDX
                End If
            End If
            If StpReachsyu = 2 Then

                Select Case (NMX)
                    Case SDX
                        NMX = SDX2
                    Case SDX2
                        NMX = SDX3
                    Case SDX3
                        NMX = SDX
                    Case Else
                        NMX = SDX
                End Select

            End If
            Lbbs(NMX).Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Auto-run: counting resets while a draw is active, and a new draw starts on the fourth
    ''' consecutive idle tick.
    ''' </summary>
    Private Sub DISP_TM_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DISP_TM.Tick
        If DRMACT = False Then
            If DispCnt >= 3 Then
                DISP_TM.Enabled = False
                ' DRM_Start runs the whole draw inside this tick; MAINROLL re-enables the timer at
                ' its end, so the count restarts from zero.
                Call DRM_Start()
                DispCnt = 0
                Exit Sub
            End If
        Else
            DispCnt = 0
        End If

        DispCnt = DispCnt + 1

    End Sub
End Class
