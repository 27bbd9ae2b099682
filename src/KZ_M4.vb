''' <summary>
''' Runs one lottery drum on a full-screen form: a tall strip image with one frame per symbol slides
''' inside a backing picture so that only one frame shows at a time, and timers change which frame
''' that is. DRM_Start runs the pre-draw checks and calls MAINROLL, which polls elapsed times in a
''' Sleep/DoEvents loop and moves the SyoriNo stage from 1 to 9. The TMR_SLT1, TMR_SLT2 and TMR_BK3
''' tick handlers make the hand-offs out of stages 2, 5 and 8. Key and mouse handlers share the
''' UseStart, UseStop, KeySX, DRMACT and USETIME flags with that loop to start, stop or shorten a
''' draw. Load sizes the strip and fits one font size per symbol text before any draw runs.
''' </summary>
Public Class KZ_M4

    ''' <summary>
    ''' Set in GamenSet_BOX to the height of all Kind frames and to the height of one frame.
    ''' </summary>
    Dim HeGK As Long
    Dim HeSig As Long
    Dim Test_Run As Boolean
    Dim TxtNam(15) As String
    ''' <summary>
    ''' True from DRM_Start until the result frame is shown at stage 6. It decides whether Escape
    ''' asks for confirmation, whether Tab or a right click shortens the draw, and whether DISP_TM
    ''' counts idle ticks.
    ''' </summary>
    Private DRMACT As Boolean

    'リーチ演出で使用するもの
    Private NMX As Integer      'ワーク変数
    Private NMX2 As Integer    'ワーク変数２
    Private NMX3 As Integer    'ワーク変数2
    Private PreNMX As Integer   '直前のワーク変数
    'Move Data Backup
    Private PreFTSIZE(15) As Integer
    Private PreTop(15) As Long
    Private PreLeft(15) As Long
    Private PreWidth(15) As Long
    Private PreHeight(15) As Long
    ''' <summary>
    ''' Untyped holders for timeGetTime readings. Each elapsed value is (stop minus start) divided
    ''' by 1000, in seconds.
    ''' </summary>
    Private 開始
    Private 停止
    Private 経過
    Private 開始2
    Private 停止2
    Private 経過2
    Private 開始3
    Private 停止3
    Private 経過3

    ''' <summary>
    ''' Stage numbers are 1 spinning, 2 stop requested, 3 reach decision, 4 reach effect, 5 reach
    ''' ended, 6 result, 7 flashing, 8 flash ended and 9 done.
    ''' </summary>
    Private SyoriNo As Short   '現在の処理
    ''' <summary>
    ''' Seconds added to the spin's elapsed time. Input handlers set it to 1201, so with StpTime of
    ''' 10 the next check sees at least 1201 ≥ 10 and moves to stage 2.
    ''' </summary>
    Private USETIME As Long    'その他関係の時間
    ''' <summary>
    ''' While True, the next key or mouse event only clears it and does nothing else.
    ''' </summary>
    Private StpChkBrk As Boolean
    ''' <summary>
    ''' Stop request raised by Enter or a left click while UseStop is set. MAINROLL reads it only in
    ''' stage 1.
    ''' </summary>
    Private KeySX As Boolean
    ''' <summary>
    ''' Counts DISP_TM ticks while no draw runs. It is cleared when a draw starts.
    ''' </summary>
    Private DispCnt As Long    '自動デモ用のカウント

    Private AtaTxt As Boolean
    ''' <summary>
    ''' Set by the Escape confirmation. The MAINROLL loop and DRM_Start check it to close the form.
    ''' </summary>
    Private FcEnd As Boolean
    Private UseStart As Boolean
    Private UseStop As Boolean
    ''' <summary>
    ''' 1 at the start of a draw, 2 once the stop cursor is loaded, and 3 from stage 2 on. This
    ''' keeps the stop cursor from being reloaded on every loop pass.
    ''' </summary>
    Private Iconlevel As Short
    ''' <summary>
    ''' Size of one drum frame, which is the backing picture size before its one-pixel enlargement.
    ''' </summary>
    Private GAM_W2 As Long
    Private GAM_H2 As Long

    ''' <summary>
    ''' Checks, trial limits and remaining count come first. Any of them can close the form or end
    ''' the application before the spin starts.
    ''' </summary>
    Private Sub DRM_Start()
        If kzmain.TESTver = False Then
            ' When this check returns True, the draw is refused and the form closes.
            If Superkeyut.KuziraDousaKey("Keyチェック") = True Then
                MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & _
                    "抽選を終了します!", MsgBoxStyle.Critical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If

        DRMACT = True
        UseStart = False
        UseStop = False
        Iconlevel = 1
        Me.Cursor = Cursors.No

        Randomize()

        ' With a chance of 1 in 7, a notice is shown and TEST_cnt rises. A second notice then
        ' appears with a chance of 1 in (10 - TEST_cnt). For example, at TEST_cnt 7 that is
        ' Int(Rnd*3) = 0, a one-in-three chance.
        If kzmain.TESTver = True Then
            If Int(7 * Rnd()) = 0 Then
                MsgBox("このソフトは試用版です。" & vbCrLf & "製品のご購入方法はヘルプをご覧ください。", MsgBoxStyle.Critical, "制限")
                kzmain.TEST_cnt = kzmain.TEST_cnt + 1
                If Int(Rnd() * (10 - kzmain.TEST_cnt)) = 0 Then
                    MsgBox("このソフトは試用版です。" & vbCrLf & "試用の範囲を越えた使用はできません。", MsgBoxStyle.Critical, "制限")
                End If
            End If
            ' End stops the whole application, not only this form.
            If kzmain.TEST_cnt >= 10 Then
                MsgBox("試用版の連続使用はできません。正規の製品をご購入してください。 " & vbCrLf & _
                "使用しない場合はソフトを消去してください。" & vbCrLf & _
                "処理を終了します。", MsgBoxStyle.Critical, "制限")
                End
            End If
        End If

        If kzmain.Zansuu <= 0 Then
            MsgBox("残り本数がなくなりました。" & vbCrLf & _
                            "ソフトを終了します。", MsgBoxStyle.Information, "終了")
            Me.Close()
            Exit Sub
        End If

        kz_pub.確率ADJ()

        If kzmain.LogUse Then Call kz_pub.LogWrite()

        ' Cleared so that a stop request left over from the previous draw cannot end this spin at
        ' once.
        KeySX = False

        '回転スタート
        MAINROLL()
        If FcEnd = True Then Exit Sub

    End Sub
    ''' <summary>
    ''' Blocks inside the calling event handler until the draw reaches stage 9. Start input
    ''' therefore gets a new draw only after this returns.
    ''' </summary>
    Private Sub MAINROLL()

        SyoriNo = 1  '回転中
        USETIME = 0
        開始 = kuzisys.timeGetTime()
        TMR_SLT1.Enabled = True

        ' SndGO is called with 0 for the spin, with 4 for the reach effect and with Kcnt2 + 1 of
        ' the result symbol.
        kuziuty.SndGO(0)

        Do
            '回転中ならボタンストップをチェックする
            If SyoriNo = 1 Then

                停止 = kuzisys.timeGetTime()
                経過 = USETIME + (CDbl(停止) - CDbl(開始)) / 1000

                ' For example, with StpTime 5 the stage becomes 2 after five seconds, or at once
                ' on KeySX. The next TMR_SLT1 tick then moves it to 3.
                If 経過 >= kzmain.StpTime Or KeySX Then
                    SyoriNo = 2   '停止中へ
                End If
            End If

            'リーチならリーチ演出開始
            If SyoriNo = 3 Then
                ' A reach kind of 0 skips the effect and goes straight to showing the result.
                If kz_pub.StpReachsyu = 0 Then
                    NMX = kz_pub.SDX
                    SyoriNo = 6   '当たり外れ確定へ
                Else
                    開始2 = kuzisys.timeGetTime()
                    TMR_SLT2.Enabled = True
                    kuziuty.SndSTP()
                    kuziuty.SndGO(4)
                    SyoriNo = 4   'リーチ演出中へ
                End If
            End If

            'リーチ演出中なら演出終了をチェックする
            If SyoriNo = 4 Then
                停止2 = kuzisys.timeGetTime()
                経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                ' Stage 5 is picked up by TMR_SLT2's next tick, which stops that timer and sets
                ' stage 6.
                If 経過2 >= kzmain.RehTime Then
                    SyoriNo = 5   'リーチ演出終了へ
                End If
            End If

            If SyoriNo = 6 Then 'リーチ演出終了
                TMR_BK3.Enabled = False 'リーチ演出終了時に点滅を確実に停止する
                DRMACT = False
                NMX = kz_pub.SDX
                ' Always shows frame SDX, whatever frame the reach effect last left visible.
                Dim N1 As Long : N1 = DrmHyo(NMX)   '文字を表示する

                ' The label gets the winning text at the font size fitted for that symbol at load.
                LB1.Text = kzmain.Kcnt1(kz_pub.SDX)
                If kzmain.C7_Win_Bold = True Then
                    LB1.Font = New Font(kzmain.C7_Win_Name, PreFTSIZE(kz_pub.SDX), FontStyle.Bold)
                Else
                    LB1.Font = New Font(kzmain.C7_Win_Name, PreFTSIZE(kz_pub.SDX), FontStyle.Regular)
                End If
                kuziuty.SndSTP()
                kuziuty.SndGO(kzmain.Kcnt2(kz_pub.SDX) + 1)

                ' When flashing is on, TMR_BK3 toggles the strip's visibility for FrhTime seconds
                ' before stage 8 is reached.
                If kz_pub.StpFrsh = True Then
                    開始3 = kuzisys.timeGetTime()
                    TMR_BK3.Enabled = True
                    SyoriNo = 7   '点滅中へ
                Else
                    SyoriNo = 9   '停止完了へ
                End If
            End If

            If SyoriNo = 7 Then    '点滅中
                停止3 = kuzisys.timeGetTime()
                経過3 = (CDbl(停止3) - CDbl(開始3)) / 1000

                If 経過3 >= kzmain.FrhTime Then
                    SyoriNo = 8
                End If
            End If
            ' DoEvents lets timer ticks and input events run on this UI thread. Without it, no
            ' tick handler would fire and the stages that wait on them (2, 5, 8) would never
            ' advance.
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()

            If FcEnd = True Then
                Me.Close()
                Exit Sub
            End If

            ' After more than one second of spinning, and only if key stop is allowed, the stop
            ' cursor is shown once and stopping is enabled.
            If 経過 > 1 And Iconlevel = 1 And kzmain.KeyStpUse = True Then
                Iconlevel = 2   'アイコン切り替え
                UseStop = True
                Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")
            End If

            ' Runs on every pass from stage 2 on, so stopping stays disabled for the rest of the
            ' draw.
            If SyoriNo >= 2 Then
                Me.Cursor = Cursors.No
                Iconlevel = 3   'アイコン切り替え
                UseStop = False
            End If

            If SyoriNo = 9 Then Exit Do

        Loop

        Me.Cursor = Cursors.No
        '一定時間が経過すると停止時と同じ残り秒数時間後次の回転が開始します)
        Dim N2 As Boolean : N2 = kuzisys.TMwaitMM(1000 * kzmain.FrzTime)

        ' Places the result frame again after the wait, and PIC1 has been left visible.
        Dim N3 As Long : N3 = DrmHyo(NMX)  '絵を貼り直す

        DRMACT = False
        KeySX = False
        ' Re-arms start input and the go cursor. In display mode DISP_TM schedules the next
        ' automatic draw.
        UseStart = True
        Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")
        DRMACT = False
        If kzmain.DisPlayMode = True Then
            DISP_TM.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Clears the three test flags so the next opening of the form runs a normal draw.
    ''' </summary>
    Private Sub KZ_M4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        kuziuty.SndSTP()
        kzmain.FlgTst41 = False
        kzmain.FlgTst42 = False
        kzmain.FlgTst4 = False
        Me.Dispose()
    End Sub

    Private Sub KZ_M4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' In any test mode, any key closes the form.
        If kzmain.FlgTst41 = True Or kzmain.FlgTst42 = True Or kzmain.FlgTst4 = True Then
            Me.Close()
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            ' During a draw, Escape asks first. FcEnd then makes the running loop close the form.
            If DRMACT = True Then
                Dim H As Long = MsgBox("強制終了しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認")
                If H = vbYes Then
                    FcEnd = True
                    CloseWhenIdle(Me)
                    Exit Sub
                End If
            Else
                CloseWhenIdle(Me)
                Exit Sub
            End If
        End If

        If UseStop = True And kzmain.KeyStpUse And e.KeyCode = Keys.Enter Then KeySX = True

        ' DRM_Start runs the whole draw nested inside this key event. Space opens the Ata_hyo
        ' dialog instead, and neither applies in display mode.
        If UseStart = True Then
            If e.KeyCode = Keys.Enter And kzmain.DisPlayMode = False Then
                DRM_Start()
                Exit Sub
            End If
            If e.KeyCode = Keys.Space And kzmain.DisPlayMode = False Then
                Ata_hyo.ShowDialog()
                Exit Sub
            End If

        End If

        If StpChkBrk = True Then '----<< KeyPress領域 >>-----
            StpChkBrk = False
        Else
            ' Tab shortens a running spin the same way as a right click.
            If e.KeyCode = Keys.Tab And DRMACT = True Then
                USETIME = 1201    '抽選中を早く切り上げる
                If kzmain.CntiStp = True Then kzmain.CntiChange()
            Else
            End If
        End If
    End Sub

    Private Sub KZ_M4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        kzmain.TyuSyu = 4
        ' Double buffering reduces flicker while PIC1 is moved on each timer tick.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        LB1.Parent = Me

        Try
            FcEnd = False
            kzmain.KanriRead()

            kzmain.DataRead()

            If kzmain.Zansuu <= 0 Then
                MsgBox("残り本数がありません。" & vbCrLf & "データをクリアしてください！" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Information, "終了")
                CloseWhenIdle(Me)
            End If

            Randomize()
            NMX = CInt(Int(kzmain.Kind * Rnd()))

            ' Settings are in tens of milliseconds. For example, a GInt4 of 5 gives a frame change
            ' every 50 ms.
            TMR_SLT1.Interval = kzmain.GInt4 * 10   '初期化
            TMR_SLT2.Interval = kzmain.GReach4 * 10
            TMR_BK3.Interval = kzmain.DINT9 * 10


            Randomize()
            ' Shows a random starting frame before any draw.
            NMX = CInt(Int(kzmain.Kind * Rnd()))
            Dim N4 As Long : N4 = DrmHyo(NMX)  '文字を表示する
            DRMACT = False
            Test_Run = False     'テスト中フラグ用RUN

            Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")

            ' Parenting to PicBack clips the strip and the label to the one-frame window.
            PIC1.Parent = Me.PicBack
            LB1.Parent = Me.PicBack

            GamenSet_BOX()
            GamemSet_AtaTxt()

            ' Hooks MouseDown on every child control, because clicks on children do not reach the
            ' form's own handler.
            SetAll_Click(Me)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try

        ' Test modes run after the normal setup and drive one timer with no MAINROLL loop.
        If kzmain.FlgTst41 = True Then
            TMR_SLT1.Interval = kzmain.TstGint4 * 10
            DrmMovTest1()
        End If

        If kzmain.FlgTst42 = True Then
            TMR_SLT2.Interval = kzmain.TstGreach4 * 10
            DrmMovTest2()
        End If

        If kzmain.FlgTst4 = True Then
            TMR_BK_TEST.Interval = kzmain.TstGint9 * 10
            DrmMovTest3()
        End If

        If kzmain.DisPlayMode = True Then
            MsgBox("ディスプレイモードで実行します！" _
                & vbCrLf & "(自動実行)", MsgBoxStyle.Information, "情報")
            DISP_TM.Enabled = True
        Else
            DISP_TM.Enabled = False
        End If

        UseStart = True
        UseStop = False

    End Sub

    ''' <summary>
    ''' Any runtime error here, such as a missing drmwork.bmp, jumps to ErrorHandler.
    ''' </summary>
    Private Sub GamenSet_BOX()
        '背景の絵の大きさを画面にあわせる
        On Error GoTo ErrorHandler

        Me.Left = 0
        Me.Top = 0
        Me.Width = kzmain.GAM_W
        Me.Height = kzmain.GAM_H

        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(kzmain.Col_Win1)
        PicBack.BackColor = System.Drawing.ColorTranslator.FromWin32(kzmain.Col_Win1)
        '全体の大きさ
        PicBack.Width = Int(kzmain.DrmHLKei * kzmain.DrmSizePt * kzmain.GAM_W / 100)
        PicBack.Height = Int(kzmain.DrmSizePt * kzmain.GAM_H / 100)
        '全体の左上に表示する位置
        PicBack.Left = kzmain.DrmItchX
        PicBack.Top = kzmain.DrmItchY
        GAM_W2 = PicBack.Width
        GAM_H2 = PicBack.Height
        ' GAM_W2 and GAM_H2 keep the size before this one-pixel enlargement, and all frame offsets
        ' use them.
        PicBack.Width = GAM_W2 + 1
        PicBack.Height = GAM_H2 + 1

        PIC1.Top = 0
        PIC1.Left = 0
        ' The strip holds Kind + 2 frames, each GAM_H2 high, stacked from the top.
        PIC1.Height = GAM_H2 * (kzmain.Kind + 2)
        PIC1.Width = GAM_W2

        Dim FSX As IO.FileStream = New IO.FileStream(My.Application.Info.DirectoryPath & "/drmwork.bmp", IO.FileMode.Open)
        PIC1.Image = Image.FromStream(FSX)
        FSX.Close()

        HeGK = GAM_H2 * (kzmain.Kind)
        HeSig = GAM_H2

        If kzmain.BackGamUse = True Then
            Me.BackgroundImage = kzmain.PictureCopy(kzmain.BackGamFnm)
        End If

        Exit Sub

' Shows an error, calls ReMoveDirect and then ends the application.
ErrorHandler:

        Dim H As Long = MsgBox("画像が見つかりません！" & vbCrLf & "再設定してください。", MsgBoxStyle.Critical, "ERROR")
        kzmain.ReMoveDirect()
        End
    End Sub

    ''' <summary>
    ''' For each symbol, the font grows until the text fills the frame. The size one step below that
    ''' point is stored in PreFTSIZE.
    ''' </summary>
    Private Sub GamemSet_AtaTxt()

        Dim FtSize As Integer
        Dim GAM_W As Long
        Dim GAM_H As Long
        Dim Dsize As Integer
        Dim PtSize As Integer

        GAM_W = GAM_W2 'Width
        GAM_H = GAM_H2 'Height
        Dsize = 20

        '背景の色
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(kzmain.C7_Win1) '基本色
        LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(kzmain.C7_Win2)
        For i = 0 To kzmain.Kind - 1
            LB1.Text = kzmain.Kcnt1(i)
            If kzmain.C7_Win_Bold = True Then
                LB1.Font = New Font(kzmain.C7_Win_Name, 8, FontStyle.Bold)
            Else
                LB1.Font = New Font(kzmain.C7_Win_Name, 8, FontStyle.Regular)
            End If

            'ラべルの大きさを自動にして文字にあわせて生成します
            LB1.AutoSize = True
            LB1.TextAlign = ContentAlignment.TopLeft

            ' Sizes rise by 20 from 50. For example, if the label first reaches a 540-pixel frame
            ' at 370, FtSize becomes 350. If no size up to 800 fills the frame, FtSize keeps the
            ' previous symbol's value.
            For PtSize = 50 To 800 Step 20
                ' Empty text is replaced so that the auto-sized label still has a measurable
                ' height.
                If IsDBNull(LB1.Text) = True Then LB1.Text = "*"
                If LB1.Text = "" Then LB1.Text = "*"
                LB1.Font = New System.Drawing.Font(LB1.Font.FontFamily, PtSize, LB1.Font.Style)

                If LB1.Height >= GAM_H Then
                    FtSize = PtSize - Dsize
                    Exit For
                Else
                    If LB1.Width >= GAM_W Then
                        FtSize = PtSize - Dsize
                        Exit For
                    End If
                End If
            Next
            'ラべルの大きさを自動をやめ文字にあわせて確定します
            LB1.Font = New System.Drawing.Font(LB1.Font.FontFamily, FtSize, LB1.Font.Style)
            ' Auto-size is turned off and the text centred, then the label is set to cover exactly
            ' one frame.
            LB1.AutoSize = False
            LB1.TextAlign = ContentAlignment.MiddleCenter
            Me.PreFTSIZE(i) = FtSize

        Next i

        LB1.Left = 0
        LB1.Top = 0
        LB1.Width = GAM_W2
        LB1.Height = GAM_H2

    End Sub

    ''' <summary>
    ''' Recurses through nested containers. The form itself is handled by KZ_M4_MouseDown instead.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As Control)

        If ctrl.HasChildren Then
            For Each c As Control In ctrl.Controls
                'ネストしていればさらに処理
                SetAll_Click(c)
                'イベントハンドラを追加する
                AddHandler c.MouseDown, AddressOf AllControl_MouseDown
            Next
        End If
    End Sub
    ''' <summary>
    ''' Left click starts a draw when UseStart is set, otherwise stops the spin when UseStop is set.
    ''' Right click shortens a running draw, or opens Ata_hyo when idle and MSRight is on.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs)

        If kzmain.FlgTst41 = True Or kzmain.FlgTst42 = True Or kzmain.FlgTst4 = True Then
            Me.Close()
            Exit Sub
        End If

        If StpChkBrk = True Then '----<< MouseDown領域 >>-----
            StpChkBrk = False
        Else
            'マウスで抽選開始
            If UseStart = True And e.Button = MouseButtons.Left Then
                DRM_Start()
                Exit Sub
            End If


            If UseStop = True And e.Button = MouseButtons.Left Then
                KeySX = True
            End If

            '抽選中の状態でドラム停止
            If e.Button = System.Windows.Forms.MouseButtons.Right And DRMACT = True Then
                USETIME = 1201    '抽選中を早く切り上げる
                If kzmain.CntiStp = True Then kzmain.CntiChange()
            Else
                If e.Button = System.Windows.Forms.MouseButtons.Right And UseStart = True And kzmain.MSRight = True Then
                    Ata_hyo.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The count goes 1, 2, 3 on idle ticks, and on the fourth idle tick a draw starts. The timer
    ''' is off while the draw runs and MAINROLL turns it back on.
    ''' </summary>
    Private Sub DISP_TM_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DISP_TM.Tick
        If DRMACT = False Then
            If DispCnt >= 3 Then
                DISP_TM.Enabled = False
                DRM_Start()
                DispCnt = 0
                Exit Sub
            End If
        Else
            DispCnt = 0
        End If
        DispCnt = DispCnt + 1
    End Sub
    Private Sub TMR_SLT2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_SLT2.Tick

        ' Kind 1 swaps between SDX and SDX2 on each tick.
        If kz_pub.StpReachsyu = 1 Then   'リーチ演出現象１
            If NMX = kz_pub.SDX Then
                NMX = kz_pub.SDX2
            Else
                NMX = kz_pub.SDX
            End If
        End If
        ' Kind 2 cycles SDX, SDX2, SDX3, and any other frame jumps back to SDX.
        If kz_pub.StpReachsyu = 2 Then   'リーチ演出現象2
            Select Case NMX
                Case kz_pub.SDX
                    NMX = kz_pub.SDX2
                Case kz_pub.SDX2
                    NMX = kz_pub.SDX3
                Case kz_pub.SDX3
                    NMX = kz_pub.SDX
                Case Else
                    NMX = kz_pub.SDX
            End Select
        End If


        ' This hand-off lets MAINROLL's stage 6 show the result after the last swap.
        If SyoriNo = 5 Then '====<< リーチ演出終了 >>====
            TMR_SLT2.Enabled = False
            SyoriNo = 6
        End If

        Dim N1 As Long : N1 = DrmHyo(NMX)

    End Sub

    Private Sub TMR_BK3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK3.Tick
        '当たりの場合ＢＩＧチャンスを表示点滅（TMR_BK3,Label1なし）
        If PIC1.Visible = False Then
            PIC1.Visible = True
        Else
            PIC1.Visible = False
        End If

        If SyoriNo = 8 Then
            TMR_BK3.Enabled = False
            SyoriNo = 9
            ' Leaves the strip visible so the result is not stuck in its hidden phase.
            PIC1.Visible = True   '表示指定時間が経過した場合のドラム内容
        End If

    End Sub
    ''' <summary>
    ''' Shifts the strip up by NM frames. For example, with GAM_H2 540 and NM 3, Top is -1620,
    ''' showing strip rows 1620 to 2159. The return value is always 0.
    ''' </summary>
    Private Function DrmHyo(ByVal NM As Integer) As Long

        PIC1.Left = 0
        PIC1.Top = (-NM) * GAM_H2
        DrmHyo = 0

    End Function
    Private Sub TMR_SLT1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_SLT1.Tick
        '回転中に重複しないようにドラムの変更をする

        Randomize()
        ' Needs Kind of at least 2, because the loop only exits on an index different from NMX.
        Do
            NMX2 = CInt(Int(Rnd() * kzmain.Kind))
            If NMX2 <> NMX Then Exit Do
        Loop
        NMX = NMX2
        Dim N1 As Long : N1 = DrmHyo(NMX)   '文字を表示する

        ' The stop request is acted on only after one more frame change.
        If SyoriNo = 2 Then
            TMR_SLT1.Enabled = False
            SyoriNo = 3   'リーチ演出へ
        End If

    End Sub

    ''' <summary>
    ''' Only TMR_SLT1 runs and SyoriNo never reaches 2, so the drum spins until an input closes the
    ''' form.
    ''' </summary>
    Private Sub DrmMovTest1()
        'ストップ連続回転する

        TMR_SLT1.Enabled = True   'メインタイマオン
        UseStop = True
        Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

    End Sub

    Private Sub DrmMovTest2()
        'ストップ連続回転する

        kzmain.RchUse = 0
        ' The reach swaps between the first and last symbols.
        kz_pub.SDX = 0     '(0)当たりテキスト
        kz_pub.SDX2 = kzmain.Kind - 1  '(2)ハズレシンボル
        kz_pub.StpReachsyu = 1  'リーチ演出種類選択

        TMR_SLT2.Enabled = True
        UseStop = True
        Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

    End Sub

    ''' <summary>
    ''' Shows symbol 0 with its text, and TMR_BK_TEST blinks it until the form closes.
    ''' </summary>
    Private Sub DrmMovTest3()
        '点灯時間と消灯時間

        DrmHyo(0)
        LB1.Text = kzmain.Kcnt1(0)

        If kzmain.C7_Win_Bold = True Then
            LB1.Font = New Font(kzmain.C7_Win_Name, PreFTSIZE(0), FontStyle.Bold)
        Else
            LB1.Font = New Font(kzmain.C7_Win_Name, PreFTSIZE(0), FontStyle.Regular)
        End If

        TMR_BK_TEST.Enabled = True 'タイマーオン
        UseStop = True
        Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

    End Sub

    ''' <summary>
    ''' Applies the same click rules as AllControl_MouseDown, for clicks on the form itself.
    ''' </summary>
    Private Sub KZ_M4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If kzmain.FlgTst41 = True Or kzmain.FlgTst42 = True Or kzmain.FlgTst4 = True Then
            Me.Close()
            Exit Sub
        End If
        If StpChkBrk = True Then '----<< MouseDown領域 >>-----
            StpChkBrk = False
        Else
            'マウスで抽選開始
            If UseStart = True And e.Button = MouseButtons.Left Then
                DRM_Start()
                Exit Sub
            End If

            If UseStop = True And e.Button = MouseButtons.Left Then
                KeySX = True
            End If

            '抽選中の状態でドラム停止
            If e.Button = System.Windows.Forms.MouseButtons.Right And DRMACT = True Then
                USETIME = 1201    '抽選中を早く切り上げる
                If kzmain.CntiStp = True Then kzmain.CntiChange()
            Else
                '抽選が未の時マウスが右クリック
                If e.Button = System.Windows.Forms.MouseButtons.Right And UseStart = True And kzmain.MSRight = True Then
                    Ata_hyo.ShowDialog()

                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Toggles visibility with no stage check, so it runs until the form closes.
    ''' </summary>
    Private Sub TMR_BK_TEST_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK_TEST.Tick
        If PIC1.Visible = False Then
            PIC1.Visible = True
        Else
            PIC1.Visible = False
        End If
    End Sub

End Class
