' Runs a full-screen lottery drum: a tall strip image (PIC1) scrolled vertically, or a wide one
' (PXC1) scrolled sideways, is moved frame by frame inside PicBack until the chosen frame index is
' in view. A draw may then add a reach effect that slides the composite PIC2, and a flashing
' finish. DRM_Start is the entry point, reached from a click, Enter or the display-mode timer; it
' picks the direction and orders the stop indices, runs DrmMovAct or H_DrmMovAct, then ReachACT or
' H_ReachACT, waits for TMR_BK3 and ends in DRM_Stop. Every animation is a blocking loop that
' waits with TMwaitMM, moves a position field and calls Application.DoEvents, so input handlers
' run mid-draw and talk back only through shared flags such as KeySX, FcEnd, UseStart and UseStop.
' GamenSet_BOX must build the geometry (GAM_W2, GAM_H2, Vdat, HeGK, TopSpeed and their horizontal
' twins) during Load before any draw, and startup test flags divert Load into calibration or
' preview loops instead.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.IO

Public Class KZ_M5

    Dim WaitDM As Double

    '計測
    Dim 開始, 停止, 経過 As Object

    '二列目
    Dim 開始2, 停止2, 経過2 As Object
    '３列目
    Dim 開始3, 停止3, 経過3 As Object

    Dim ReachSTP2 As Boolean

    '一列目
    Dim NTop As Long
    ''' <summary>
    ''' Current step in pixels per frame for whichever strip is moving (NTop above is PIC1's Top);
    ''' the vertical and horizontal routines share it, and it carries over from one spin or reach
    ''' leg to the next, so acceleration starts from whatever speed the previous motion ended with,
    ''' which is 0 after a completed stop.
    ''' </summary>
    Dim NTopAdd As Single
    ''' <summary>
    ''' PIC2's offset during a reach slide: its Left on the vertical drum, its Top on the horizontal
    ''' one. Madd below is the signed step added to it each frame.
    ''' </summary>
    Dim Mleft As Long
    Dim Madd As Integer
    ''' <summary>
    ''' Stop frames for a draw, set by DRM_Start: TSdx is where the first spin stops, and TSdx2 and
    ''' TSdx3 are the other frames the reach visits.
    ''' </summary>
    Dim TSdx As Integer
    Dim TSdx2 As Integer
    Dim TSdx3 As Integer

    ''' <summary>
    ''' Toggle for reach type 3 that picks ReachPt3 or ReachPt1 for the next leg; being a field, it
    ''' keeps its value across legs and across draws.
    ''' </summary>
    Dim RchFL3 As Integer

    ''' <summary>
    ''' Length of one full turn of the vertical strip in pixels (GAM_H2 * Kind); the spin loops wrap
    ''' NTop by this amount so it stays between -HeGK and 0.
    ''' </summary>
    Dim HeGK As Long
    ''' <summary>
    ''' One frame height as a Single, the unit in which braking distances are measured.
    ''' </summary>
    Dim HeSig As Single
    ''' <summary>
    ''' Top step per frame, a tenth of a frame height; TopINC below is how much the step grows per
    ''' frame while accelerating.
    ''' </summary>
    Dim TopSpeed As Integer
    Dim TopSH As Integer
    Dim TopINC As Single
    Dim TopDEC As Single
    ''' <summary>
    ''' Vdat(i) = GAM_H2 * i, the distance from the strip's top edge to frame i; frame i is in view
    ''' when NTop = -Vdat(i).
    ''' </summary>
    Dim Vdat(15) As Long

    '二列目
    Dim NTop2 As Long
    ''' <summary>
    ''' Horizontal counterparts of the fields above, measured with the frame width GAM_W2 and
    ''' applied to NTop2 and PXC1.Left.
    ''' </summary>
    Dim HeGK2 As Long
    Dim HeSig2 As Single
    Dim TopSpeed2 As Integer
    Dim TopSH2 As Integer
    Dim TopINC2 As Single
    Dim TopDEC2 As Single
    Dim Vdat2(15) As Long

    ''' <summary>
    ''' Tracks cursor changes within one spin: 1 at start, 2 once the stop cursor is shown, 3 once
    ''' braking has begun; DRM_Start resets it to 1 so each switch happens once per draw.
    ''' </summary>
    Dim IconLevel As Integer

    Dim TxtNam(15) As String
    ''' <summary>
    ''' True while a draw is running; the input handlers use it to tell a stop request from a start
    ''' request.
    ''' </summary>
    Dim DRMACT As Boolean
    ''' <summary>
    ''' Frame index: the frame shown at start-up, then the target of each reach leg, and after a
    ''' draw without reach the frame left showing.
    ''' </summary>
    Dim NMX As Integer
    ''' <summary>
    ''' Frame the previous reach leg ended on.
    ''' </summary>
    Dim PreNMX As Integer
    ''' <summary>
    ''' Font size chosen for each symbol text by GamemSet_AtaTxt.
    ''' </summary>
    Dim PreFTSIZE(15) As Integer
    Dim PreTop(15) As Long
    Dim PreLeft(15) As Long
    Dim PreWidth(15) As Long
    Dim PreHeight(15) As Long

    ''' <summary>
    ''' State of the main spin state machine in DrmMovAct and H_DrmMovAct; DRM_Start sets it to 1
    ''' and DRM_Stop back to 0.
    ''' </summary>
    Dim DrmActLevel As Integer
    ''' <summary>
    ''' State inside a single reach leg or slide; each ReachPt and H_ReachPt routine restarts it at
    ''' 1.
    ''' </summary>
    Dim DrmActLevel2 As Integer
    ''' <summary>
    ''' Stop request from a click or Enter during the stop window; spin level 2 reads it to end the
    ''' full-speed phase early.
    ''' </summary>
    Dim KeySX As Boolean
    Dim Wt_ix As Integer
    Dim cnm1 As Integer
    Dim cnm2 As Integer
    Dim cnm3 As Integer
    Dim AD1 As Integer
    Dim AD2 As Integer
    Dim AD3 As Integer
    Dim AD4 As Integer
    Dim ADn1 As Single
    Dim ADn2 As Single
    Dim ADn3 As Single
    Dim ADn4 As Single
    Dim LOWTOP As Integer
    Dim ND1 As Integer
    Dim nn1 As Integer
    Dim DRMACT1 As Boolean

    Dim STP_CNT1 As Integer
    Dim RE_START As Boolean
    Dim DRMSTR As Long
    Dim DRMSTP As Boolean
    Dim REACH_STP As Boolean
    Dim SND_IK As Integer
    Dim SD1 As Integer
    Dim SDnum As Integer
    Dim SDD1 As Integer
    Dim SDD2 As Integer
    Dim SDD3 As Integer
    Dim Reach As Boolean
    Dim RE_CNT As Integer
    Dim TEST_cnt As Integer
    Dim ReachACT2 As Integer
    Dim ReachACT3 As Integer
    Dim ReachACT4 As Integer

    Dim ReachPer As Integer

    '後戻りテスト用

    Dim BotNow As String '後戻り中 BotNow="▲"　　　表キー　Now=""
    Dim WaitCnt As Long
    ''' <summary>
    ''' Consecutive idle ticks counted by DISP_TM_Tick before a display-mode draw starts.
    ''' </summary>
    Dim DispCnt As Long
    ''' <summary>
    ''' When True, the next click or key press only clears it and has no other effect.
    ''' </summary>
    Dim AtaTxt As Boolean

    ''' <summary>
    ''' Forced-end flag: every animation loop checks it each frame and leaves, so setting it unwinds
    ''' a draw or preview in progress.
    ''' </summary>
    Dim FcEnd As Boolean
    Dim USETIME As Long
    Dim TEST_RUN As Boolean
    Dim SyoriNo As Short
    Dim N35 As Long

    ''' <summary>
    ''' True only during the window in which a click or Enter may request a stop.
    ''' </summary>
    Dim UseStop As Boolean
    ''' <summary>
    ''' True while a click or Enter may start a draw; cleared by DRM_Start and set again by
    ''' DRM_Stop.
    ''' </summary>
    Dim UseStart As Boolean
    ''' <summary>
    ''' Frame wait in milliseconds used by the spin previews.
    ''' </summary>
    Dim TstWait As Integer
    ''' <summary>
    ''' Size of one symbol frame in pixels (PicBack's size before the extra pixel); every strip and
    ''' slide offset is a multiple of these.
    ''' </summary>
    Dim GAM_W2 As Long
    Dim GAM_H2 As Long
    ''' <summary>
    ''' Spin direction for the current draw: 0 and 1 move PIC1 vertically in opposite directions, 2
    ''' and 3 move PXC1 sideways in opposite directions.
    ''' </summary>
    Dim DrmForw As Short
    ''' <summary>
    ''' Remembers the last direction so the alternating DousaMode values can continue from it on the
    ''' next draw.
    ''' </summary>
    Dim DrmForwKP As Short
    ''' <summary>
    ''' Direction derived from the last start click by DrmFF, used when DousaMode is 9.
    ''' </summary>
    Dim DrmForwNini As Short
    Dim RollSyu As Short  '0:下まわり 1:横まわり 

    ''' <summary>
    ''' Set when ReachACT or H_ReachACT finishes its final leg; DRM_Start waits on it before going
    ''' on.
    ''' </summary>
    Dim ReachActDone As Boolean

    '_____________________________________
    Private Sub SetAll_Click(ByVal ctrl As Control)
        ' Walks the control tree depth first and hooks AllControl_MouseDown to every descendant of
        ' ctrl, so clicks landing on PicBack, the strips or labels act like clicks on the form;
        ' the form itself is handled by KZ_M5_MouseDown. Each call adds handlers again, so it must
        ' run only once per form, as Load does.
        If ctrl.HasChildren Then
            For Each ctrx As Control In ctrl.Controls
                SetAll_Click(ctrx)
                AddHandler ctrx.MouseDown, AddressOf AllControl_MouseDown

            Next

        End If

    End Sub

    ''' <summary>
    ''' Same decision chain as KZ_M5_MouseDown, for clicks on child controls. Control.MousePosition
    ''' is in screen coordinates, which match the form's coordinates only because GamenSet_BOX
    ''' places the form at 0,0 with the full screen size; DrmFF depends on that.
    ''' </summary>
    Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'クリックされた位置のマウスカーソル座標
        Dim ptMouse As Point = Control.MousePosition

        Dim sngXt As Single = ptMouse.X
        Dim sngYt As Single = ptMouse.Y

        ' In the screen-preview test any click ends the form; FcEnd makes any running loop leave
        ' before the close.
        If GamSpTst = True Then
            FcEnd = True
            CloseWhenIdle(Me)
            Exit Sub
        End If
        ' While AtaTxt is set, one click only clears it and is otherwise ignored.
        If AtaTxt = True Then
            AtaTxt = False
            Exit Sub
        End If

        '左クリックStart
        If UseStart = True And e.Button = MouseButtons.Left Then
            ' A left click while idle starts a draw; DrmFF first turns the click position into the
            ' direction used when DousaMode is 9.
            DrmForwNini = DrmFF(sngXt, sngYt)
            Call DRM_Start()
            Exit Sub
        End If
        ' During the stop window, opened by the spin loop when KeyStpUse is on, a left click only
        ' sets KeySX; the running spin picks it up on its next frame and begins braking.
        If UseStop = True And e.Button = MouseButtons.Left Then
            KeySX = True
            Exit Sub
        End If
        '右クリックStop
        If e.Button = MouseButtons.Right And DRMACT = True Then
            ' Right click during a draw sets USETIME to 1201 and, with CntiStp on, calls
            ' CntiChange.
            USETIME = 1201
            If CntiStp = True Then
                Call CntiChange()
            End If

        ElseIf e.Button = MouseButtons.Right And UseStart = True And MSRight = True Then
            ' Right click while idle opens the Ata_hyo dialog modally, only when MSRight is
            ' enabled.
            Ata_hyo.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Stops the sound and clears every startup test flag so the next time this form loads it runs
    ''' a normal draw, then releases the strip pictures.
    ''' </summary>
    Private Sub KZ_M5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call SndSTP()

        FlgTstBK = False
        FlgTst51 = False
        FlgTst52 = False
        FlgTst53 = False
        FlgTst71 = False
        FlgTst72 = False
        FlgTst73 = False
        GamSpTst = False

        PIC1.Dispose()
        PXC1.Dispose()
        PIC2.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Keyboard counterpart of the click handlers: Escape ends the form, Enter requests a stop or
    ''' starts a draw, Space opens Ata_hyo, and Tab mid-draw behaves like the right-click stop.
    ''' </summary>
    Private Sub KZ_M5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ret As Long
        If GamSpTst = True Then
            FcEnd = True
            CloseWhenIdle(Me)
            Exit Sub
        End If
        If AtaTxt = True Then
            AtaTxt = False
            Exit Sub
        End If
        ' Escape mid-draw asks for confirmation first and then sets FcEnd so the running loops
        ' unwind; Escape while idle closes at once.
        If e.KeyCode = Keys.Escape Then
            If DRMACT = True Then
                ret = MsgBox("強制終了しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "確認")
                If ret = vbYes Then
                    FcEnd = True
                    CloseWhenIdle(Me)
                    Exit Sub
                End If

            Else
                CloseWhenIdle(Me)
                Exit Sub
            End If

        End If
        ' Enter counts as a stop key only when both the stop window is open and KeyStpUse is on.
        If UseStop = True And KeyStpUse = True Then
            If e.KeyCode = Keys.Enter Then
                KeySX = True
            End If
        End If
        ' The start and Space shortcuts in this block are skipped in display mode, where DISP_TM
        ' starts the draws.
        If UseStart = True Then
            If e.KeyCode = Keys.Enter And DisPlayMode = False Then
                DRM_Start()
                Exit Sub
            End If
            If e.KeyCode = Keys.Space And DisPlayMode = False Then
                Ata_hyo.ShowDialog()
                Exit Sub
            End If
        End If
        ' Reached when the block above did not exit, for example in display mode; Enter then still
        ' starts a draw whenever none is running.
        If e.KeyCode = Keys.Enter And DRMACT = False Then
            DRM_Start()

        ElseIf e.KeyCode = Keys.Tab And DRMACT = True Then
            USETIME = 1201
            If CntiStp = True Then
                Call CntiChange()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Load order matters: settings and data are read first, GamenSet_BOX builds the geometry from
    ''' them, GamemSet_AtaTxt sizes fonts against that geometry, and only then are child click
    ''' handlers hooked. An exception in that sequence is shown in a message box and loading carries
    ''' on with the steps after the Try block.
    ''' </summary>
    Private Sub KZ_M5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ret As Long
        TyuSyu = 5

        ' Double buffering with user painting reduces flicker while the strips are moved many
        ' times a second.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(System.Windows.Forms.ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        BackColor = Color.Black
        Application.DoEvents()
        Try
            FcEnd = False

            KanriRead()
            DataRead()
            ' With no remaining count CloseWhenIdle is asked to close the form, and Load still
            ' continues past this point.
            If Zansuu <= 0 Then
                ret = MsgBox("残り本数がありません。" & vbCrLf & "データをクリアしてください！" & vbCrLf & "ソフトを終了します。", vbInformation, "終了")
                CloseWhenIdle(Me)

            End If
            Randomize()
            ' Int(Kind * Rnd()) is a frame index from 0 to Kind - 1, since Rnd() is below 1; for
            ' Kind = 10 and Rnd() = 0.57 it gives 5.
            NMX = Int(Kind * Rnd())
            ' The timer interval is in milliseconds, so DINT10 counts tens of milliseconds; 50
            ' gives 500 ms per toggle.
            TMR_BK3.Interval = DINT10 * 10

            Randomize()
            ' Drawn a second time; this value is the one GamenSet_BOX uses for the frame shown
            ' before the first draw.
            NMX = Int(Kind * Rnd())

            DRMACT = False
            TEST_RUN = False


            ' The go.ico cursor marks that a click will start a draw; DRM_Start switches to
            ' Cursors.No and DRM_Stop restores this one.
            Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/go.ico")

            'フォームに部品をマスターから設定
            PIC2.Parent = PicBack
            ' Parenting the strips and the label to PicBack makes their Left and Top relative to
            ' the drum frame and clips them to it, which the negative offsets in NTop and NTop2
            ' rely on.
            PXC1.Parent = PicBack
            PIC1.Parent = PicBack
            LB1.Parent = PicBack
            GamenSet_BOX()

            'テストプリント
            If GamSpTst = True And FlgTstBK = False Then
                ' In the screen-preview test without flashing, the label is hidden and font sizing
                ' is skipped.
                LB1.Visible = False

            Else
                GamemSet_AtaTxt()

            End If
            Call SetAll_Click(Me)

        Catch ex As Exception

            ret = MsgBox(ex.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try

        ' Speed calibration: DrmMovTest runs three times with half-second pauses, each run
        ' overwriting the wait values, so the last run's results are kept. RollCall 0 saves them
        ' through KanriSet, RollCall 1 copies them into kze504_frs; the form then closes instead
        ' of offering a draw.
        If RollSpeedCheck = True Then
            RollSpeedCheck = False
            For int2 As Integer = 0 To 2
                Call DrmMovTest()
                ret = TMwaitMM(500)
                Application.DoEvents()

            Next
            ' RollCall 0 stores the calibrated speeds through KanriSet. RollCall 1 copies them
            ' into kze504_frs's labels and sliders instead.
            If RollCall = 0 Then
                ret = MsgBox("ドラム回転スピードを設定しました。", vbInformation, "起動時設定")
                KanriSet()

            End If
            If RollCall = 1 Then
                ret = MsgBox("ドラム回転スピードを設定しました。", vbInformation, "自動設定")
                kze504_frs.LBN1.Text = GInt5
                kze504_frs.LBN2.Text = GReach5
                kze504_frs.LBN3.Text = GReach6
                kze504_frs.TR1.Value = GInt5
                kze504_frs.TR2.Value = GReach5
                kze504_frs.TR3.Value = GReach6

                kze504_frs.LBN10.Text = GInt7
                kze504_frs.LBN11.Text = GReach7
                kze504_frs.LBN12.Text = GReach8
                kze504_frs.TR10.Value = GInt7
                kze504_frs.TR11.Value = GReach7
                kze504_frs.TR12.Value = GReach8

            End If

            CloseWhenIdle(Me)

        End If

        ' Each test flag starts a preview with the test's own wait value. DrmMovTest1,
        ' DrmMovTest3, DrmMovTest_H1 and DrmMovTest_H3 loop until FcEnd, so Load stays inside them
        ' until a click or key ends the test; DrmMovTest9 only starts the flash timer and returns.
        If FlgTstBK = True Then
            TMR_BK3.Interval = TstGint10 * 10
            Call DrmMovTest9()

        End If
        If FlgTst51 = True Then
            TstWait = TstGint5
            Call DrmMovTest1()

        End If
        If FlgTst52 = True Then
            TstWait = TstGreach5
            Call DrmMovTest1()

        End If
        If FlgTst53 = True Then
            ' GReach6 and GReach8 are the per-frame waits read inside ReachPt2 and H_ReachPt2, so
            ' the test values are written directly into them.
            GReach6 = TstGreach6
            Call DrmMovTest3()

        End If
        If FlgTst71 = True Then
            TstWait = TstGint7
            Call DrmMovTest_H1()

        End If
        If FlgTst72 = True Then
            TstWait = TstGreach7
            Call DrmMovTest_H1()

        End If
        If FlgTst73 = True Then
            GReach8 = TstGreach8
            Call DrmMovTest_H3()

        End If

        ' Display mode arms DISP_TM, which starts a draw after a few idle ticks; DRM_Stop re-arms
        ' it after each draw.
        If DisPlayMode = True Then
            ret = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", vbInformation, "情報")
            DISP_TM.Enabled = True
        Else
            DISP_TM.Enabled = False
        End If
        ' Starting a draw is allowed only from here on.
        UseStart = True
        UseStop = False

    End Sub

    ''' <summary>
    ''' Lays out the full-screen form and the drum frame PicBack, loads the two strip bitmaps, and
    ''' derives every size and speed the spin and slide routines use.
    ''' </summary>
    Private Sub GamenSet_BOX()
        Dim dim1 As Integer
        ' Any runtime error in this method, such as opening a strip bitmap that is not there,
        ' jumps to ERR1, which ends the program.
        On Error GoTo ERR1
        'フォームをスクリーン全面に
        Me.Left = 0
        Me.Top = 0
        Me.Width = GAM_W
        Me.Height = GAM_H

        ' LB2 is centred on the screen and shown while the drum is being prepared; the normal path
        ' hides it at the end.
        LB2.Left = (GAM_W - LB2.Width) / 2
        LB2.Top = (GAM_H - LB2.Height) / 2

        LB2.Visible = True
        Application.DoEvents()


        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)
        PicBack.BackColor = ColorTranslator.FromWin32(Col_Win1)
        ' Frame width is DrmSizePt percent of the screen width scaled by DrmHLKei, height
        ' DrmSizePt percent of the screen height; with GAM_W = 1920, GAM_H = 1080, DrmSizePt = 50
        ' and DrmHLKei = 1 the frame is 960 by 540.
        PicBack.Width = Int(DrmHLKei * DrmSizePt * GAM_W / 100)
        PicBack.Height = Int(DrmSizePt * GAM_H / 100) '枠の高さ


        PicBack.Left = DrmItchX
        PicBack.Top = DrmItchY
        ' GAM_W2 and GAM_H2 keep the frame size from before PicBack is made one pixel larger in
        ' each direction, and they serve as the size of one symbol frame in every later
        ' calculation.
        GAM_W2 = PicBack.Width
        GAM_H2 = PicBack.Height

        PicBack.Width = GAM_W2 + 1
        PicBack.Height = GAM_H2 + 1

        PicBack.Visible = True

        PIC1.Visible = False
        PIC1.Top = 0
        PIC1.Left = 0
        ' PIC1 holds Kind + 2 frames stacked vertically. NTop runs down to just above -HeGK, so
        ' the window can show rows up to HeGK + GAM_H2, and the frames beyond Kind keep that area
        ' covered by image until the wrap.
        PIC1.Height = GAM_H2 * (Kind + 2)
        PIC1.Width = GAM_W2
        PXC1.Visible = False
        PXC1.Top = 0
        PXC1.Left = 0
        PXC1.Height = GAM_H2
        ' PXC1 is the same strip laid out horizontally for the sideways spin.
        PXC1.Width = GAM_W2 * (Kind + 2)

        ' Both strip bitmaps are looked up next to the executable.
        Dim fs1 As New System.IO.FileStream(My.Application.Info.DirectoryPath & "/drmwork.bmp", System.IO.FileMode.Open)
        PIC1.Image = System.Drawing.Bitmap.FromStream(fs1)
        fs1.Close()

        Dim fs2 As New System.IO.FileStream(My.Application.Info.DirectoryPath & "/drmwork2.bmp", System.IO.FileMode.Open)
        PXC1.Image = System.Drawing.Bitmap.FromStream(fs2)
        fs2.Close()

        If BackGamUse = True Then
            Dim bm As Bitmap = CType(Image.FromFile(BackGamFnm), Bitmap)
            Me.BackgroundImage = bm
        End If

        ' Worked values: GAM_H2 = 300 and Kind = 10 give HeGK = 3000, TopSpeed = Int(300 / 10) =
        ' 30, TopINC = Int(300 / 200) = 1 and TopDEC = Int(300 / 500) = 0, which is raised to 1
        ' below.
        HeGK = GAM_H2 * Kind

        HeSig = GAM_H2

        TopSpeed = (Int(HeSig / 10))
        TopINC = Int(HeSig / 200)  '2021/03/22
        TopDEC = Int(HeSig / 500)
        ' On small frames Int would give 0, and a zero TopINC would keep NTopAdd below TopSpeed
        ' forever so level 1 never ends; both steps are floored at 1.
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1

        '二列目
        HeGK2 = GAM_W2 * Kind
        ' The horizontal drum follows the same rules with the frame width: HeGK2 is GAM_W2 * Kind
        ' and TopSpeed2 a tenth of GAM_W2.
        HeSig2 = GAM_W2
        TopSpeed2 = (Int(HeSig2 / 10))
        TopINC2 = Int(HeSig2 / 200)  '2021/03/22
        TopDEC2 = Int(HeSig2 / 500)
        If TopINC2 = 0 Then TopINC2 = 1
        If TopDEC2 = 0 Then TopDEC2 = 1

        ' Entries 0 through 11 get the offset of each frame; with GAM_H2 = 300, Vdat(4) = 1200,
        ' and Vdat2 is built the same way from GAM_W2.
        For dim1 = 0 To 11
            Vdat(dim1) = GAM_H2 * dim1

            '二列目
            Vdat2(dim1) = GAM_W2 * dim1

        Next
        NTop = -Vdat(NMX)
        '二列目
        NTop2 = -Vdat2(NMX)


        PIC1.Left = 0
        PIC1.Top = NTop

        PXC1.Top = 0
        PXC1.Left = NTop2


        ' Calibration and test runs reset NMX to 0 after the strips were already placed at the
        ' random frame.
        If RollSpeedCheck = True Then NMX = 0
        If FlgTstBK = True Or FlgTst51 = True Or FlgTst52 = True Or FlgTst71 = True Or FlgTst72 = True Then NMX = 0
        ' Reach-preview tests hide both strips and leave LB2 showing, since the preview builds and
        ' shows PIC2 itself. Both branches leave with Exit Sub so the normal path never falls into
        ' ERR1.
        If FlgTst53 = True Or FlgTst73 = True Then

            NMX = 0
            PIC1.Visible = False
            PXC1.Visible = False

            Exit Sub
        Else
            PIC1.Visible = True
            PXC1.Visible = True
            LB2.Visible = False
            Exit Sub

        End If

' Error path: reports that images cannot be found, calls ReMoveDirect and ends the whole program
' with End.
ERR1:
        dim1 = MsgBox("画像が見つかりません！" & vbCrLf & "再設定してください。", MsgBoxStyle.Critical, "ERROR")
        Call ReMoveDirect()
        End


    End Sub

    ''' <summary>
    ''' Runs one whole draw synchronously: checks, direction choice, spin, optional reach and flash,
    ''' then DRM_Stop. Because it pumps messages while running, DRMACT, UseStart and UseStop are
    ''' what keep the input handlers from starting a second draw inside the first.
    ''' </summary>
    Private Sub DRM_Start()

        Dim RND1 As Single
        Dim KeyNG As Boolean
        Dim RET As Long
        Dim SP As Long

        ' Outside the trial build the hard key is checked before each draw; if KuziraDousaKey
        ' reports True the form closes before anything moves.
        If TESTver = False Then
            KeyNG = KuziraDousaKey("Keyチェック")
            If KeyNG = True Then
                RET = MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & "抽選を終了します!", MsgBoxStyle.Critical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If

        ' UseStart and UseStop are cleared before any message box or DoEvents can run, so a click
        ' during set-up neither restarts nor stops the draw.
        DRMACT = True
        ' 2021/5/6　配置変更
        UseStart = False
        UseStop = False

        Me.Cursor = Cursors.No
        IconLevel = 1

        Randomize() '2021/22
        ' Trial build: a draw has a 1 in 7 chance (Int(7 * Rnd()) = 0) of a notice that raises
        ' TEST_cnt; a second notice then has a 1 in (10 - TEST_cnt) chance, e.g. 1 in 7 after
        ' three notices. Once TEST_cnt reaches 10 the program ends with End.
        If TESTver = True Then
            RND1 = Int(7 * Rnd())
            If RND1 = 0 Then
                RET = MsgBox("このソフトは試用版です。" & vbCrLf & "製品のご購入方法はヘルプをご覧ください。", MsgBoxStyle.Critical, "制限")

                TEST_cnt += 1
                RND1 = Int(Rnd() * (10 - TEST_cnt))
                If RND1 = 0 Then
                    RET = MsgBox("このソフトは試用版です。" & vbCrLf & "試用の範囲を越えた使用はできません。", MsgBoxStyle.Critical, "制限")
                End If

            End If
            If TEST_cnt >= 10 Then
                RET = MsgBox("試用版の連続使用はできません。正規の製品をご購入してください。 " & vbCrLf & "使用しない場合はソフトを消去してください。" & vbCrLf & "処理を終了します。", MsgBoxStyle.Critical, "制限")

                End

            End If

        End If

        ' A draw is refused when Zansuu is 0 or less; the form closes instead.
        If Zansuu <= 0 Then
            RET = MsgBox("残り本数がなくなりました。" & vbCrLf & "ソフトを終了します。", vbInformation, "終了")
            Me.Close()
            Exit Sub

        End If
        ' SDX, SDX2 and SDX3 are read only after this call and after the optional log write.
        Call 確率ADJ()

        If LOGuse = True Then
            Call LogWrite()
        End If
        ' Direction by DousaMode: 1 gives 1, 2 gives 0, 3 gives 2 and 4 gives 3. Mode 5 alternates
        ' 1, 0, 1, 0 and mode 6 alternates 2, 3, each starting from the first value on a fresh
        ' form; mode 7 cycles 1, 2, 3, 0; mode 8 picks 0 to 3 at random; mode 9 uses the clicked
        ' direction. DrmForwKP carries the sequence between draws and is shared by modes 5 to 7.
        DrmForw = 0
        If DousaMode = 1 Then
            DrmForw = 1 '順回転
        End If
        If DousaMode = 2 Then
            DrmForw = 0 '順回転
        End If
        If DousaMode = 3 Then
            DrmForw = 2 '順回転90
        End If
        If DousaMode = 4 Then
            DrmForw = 3 '順回転90
        End If
        If DousaMode = 5 Then
            If DrmForwKP = 1 Then
                DrmForw = 0 '順回転
                DrmForwKP = 0
            Else
                DrmForw = 1 '順回転
                DrmForwKP = 1
            End If

        End If
        If DousaMode = 6 Then
            If DrmForwKP = 2 Then
                DrmForw = 3 '順回転
                DrmForwKP = 3
            Else
                DrmForw = 2  '順回転
                DrmForwKP = 2
            End If

        End If
        If DousaMode = 7 Then
            DrmForwKP = DrmForwKP + 1
            DrmForw = DrmForwKP
            If DrmForwKP > 3 Then
                DrmForw = 0
                DrmForwKP = 0
            End If
        End If
        If DousaMode = 8 Then
            DrmForw = Int(Rnd() * 4)
        End If

        If DousaMode = 9 Then
            ' A draw started from the keyboard leaves DrmForwNini unchanged, so mode 9 reuses the
            ' last clicked direction, or 0 if there has been no click.
            DrmForw = DrmForwNini
        End If

        ' The strip not in use is hidden and moved to the SDX frame along its own axis, so NTop
        ' and NTop2 both point at that frame when a later draw switches direction.
        If DrmForw = 0 Or DrmForw = 1 Then
            RollSyu = 0
            PIC1.Visible = True
            PXC1.Visible = False

            PXC1.Left = -Vdat2(SDX)
            NTop2 = -Vdat2(SDX)

        End If
        If DrmForw = 2 Or DrmForw = 3 Then
            RollSyu = 1
            PIC1.Visible = False
            PXC1.Visible = True

            PIC1.Top = -Vdat(SDX)
            NTop = -Vdat(SDX)

        End If

        ' A stop request left over from the previous draw is cleared before the timing for StpTime
        ' starts.
        KeySX = False

        開始 = timeGetTime()

        DrmActLevel = 1

        ' For reach types 1 to 4 the first spin stops on SDX or SDX2 with equal chance and TSdx2
        ' gets the other one; ReachACT then moves between the two and always ends on SDX. Without
        ' a reach TSdx stays SDX.
        TSdx = SDX '回転停止位置を乱数より設定 2018/10/11
        '2020/12/08 4種のリーチ
        If StpReachsyu >= 1 And StpReachsyu <= 4 Then
            RND1 = Rnd()
            If RND1 < 0.5 Then
                TSdx = SDX
                TSdx2 = SDX2
            Else
                TSdx = SDX2
                TSdx2 = SDX
            End If
        End If

        ' Reach type 5 orders three indices as TSdx, TSdx2, TSdx3: SDX, SDX2, SDX3 when RND1 is
        ' below 0.3; SDX3, SDX, SDX2 from 0.3 up to 0.7; SDX2, SDX, SDX3 from 0.7 upward.
        RND1 = Rnd()
        If StpReachsyu = 5 Then '第三リーチ
            If RND1 < 0.3 Then
                TSdx = SDX
                TSdx2 = SDX2
                TSdx3 = SDX3
            End If
            If RND1 >= 0.3 And RND1 < 0.7 Then
                TSdx = SDX3
                TSdx2 = SDX
                TSdx3 = SDX2
            End If
            If RND1 >= 0.7 Then
                TSdx = SDX2
                TSdx2 = SDX
                TSdx3 = SDX3
            End If

        End If

        Call SndGO(0)

        DRMACT = True

        ' The spin call returns only once the strip is resting exactly on TSdx or FcEnd has been
        ' set.
        If RollSyu = 0 Then
            Call DrmMovAct() '下回転
        Else
            Call H_DrmMovAct() '横回転
        End If

        ' After a forced end the rest of the draw, including DRM_Stop, is skipped.
        If FcEnd = True Then Exit Sub

        '数字へのアドレスを結合した上で文字を選ぶ
        LB1.Text = Kcnt1(SDX)

        ' Without a reach TSdx equals SDX, so the first stop is final and NMX records it as the
        ' frame now showing. Otherwise the reach sound starts, the reach runs, and the loop after
        ' it waits until ReachActDone or FcEnd is set.
        If StpReachsyu = 0 Then
            Call SndSTP()
            Call SndGO(Kcnt2(TSdx) + 1)
            NMX = TSdx
        Else
            '２列目リーチ
            ReachActDone = False
            開始2 = timeGetTime()
            PreNMX = TSdx
            Call SndSTP()
            Call SndGO(4)

            If DrmForw = 0 Or DrmForw = 1 Then
                Call ReachACT() '上回転
            Else
                Call H_ReachACT() '横回転
            End If
            Do
                If ReachActDone = True Or FcEnd = True Then Exit Do
                Application.DoEvents()
            Loop

        End If

        ' With StpFrsh on, TMR_BK3 flashes the resting strip and disables itself after FrhTime
        ' seconds counted from 開始3; this loop waits for that or for FcEnd.
        If StpFrsh = True Then
            開始3 = timeGetTime()
            TMR_BK3.Enabled = True
            Do Until TMR_BK3.Enabled = False Or FcEnd = True
                Application.DoEvents()
            Loop

        End If


        ' Reached after both the plain and the flashing finish.
        Call DRM_Stop()

        If FcEnd = True Then Exit Sub
 
    End Sub

    ''' <summary>
    ''' Distance in pixels the vertical strip still has to travel to bring frame N5 into view,
    ''' counted in the direction of travel and wrapping through a full turn HeGK. FL1 = 0 suits
    ''' motion that makes |NTop| grow, FL1 = 1 motion that makes it shrink. With GAM_H2 = 100, Kind
    ''' = 10 (HeGK = 1000) and NTop = -300: FL1 = 0 to frame 5 gives 500 - 300 = 200, to frame 2
    ''' gives 1000 - 300 + 200 = 900; FL1 = 1 to frame 2 gives 300 - 200 = 100.
    ''' </summary>
    Private Function DrmSabun(N5 As Integer, FL1 As Integer) As Long
        '下方向へのドラムの回転量を返す
        If FL1 = 0 Then
            If Vdat(N5) - Math.Abs(NTop) >= 0 Then
                DrmSabun = Vdat(N5) - Math.Abs(NTop)

            Else
                DrmSabun = HeGK - Math.Abs(NTop) + Vdat(N5)

            End If
        Else
            If Math.Abs(NTop) - Vdat(N5) >= 0 Then
                DrmSabun = Math.Abs(NTop) - Vdat(N5)

            Else
                DrmSabun = HeGK + Math.Abs(NTop) - Vdat(N5)


            End If


        End If


    End Function

    ''' <summary>
    ''' Main vertical spin as a state machine on DrmActLevel, one step per frame with GInt5 ms
    ''' between frames. Level 1 accelerates, level 2 holds top speed until StpTime seconds pass or
    ''' KeySX is set, level 3 waits until the strip is next to the stop frame, levels 4 to 10 shrink
    ''' the step as the remaining distance falls, and level 11 ends the loop with the strip exactly
    ''' on TSdx.
    ''' </summary>
    Private Sub DrmMovAct()
        Dim ws2 As Long
        Dim DRMSABN As Long
        Do

            If FcEnd = True Then Exit Do
            If GInt5 > 0 Then
                ws2 = TMwaitMM(GInt5)

            End If

            '  DrmForw=0　　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 0 Then DRMSABN = DrmSabun(TSdx, 0) '下まわり
            If DrmForw = 1 Then DRMSABN = DrmSabun(TSdx, 1) '上まわり

            ' Each case only changes NTopAdd or the level; the move follows the Select, so a step
            ' set here is used in the same frame.
            Select Case DrmActLevel
                Case 1
                    If NTopAdd < TopSpeed Then
                        NTopAdd += TopINC

                    Else
                        NTopAdd = TopSpeed

                        '停止検出
                        DrmActLevel = 2
                    End If

                Case 2
                    停止 = timeGetTime()

                    経過 = (停止 - 開始) / 1000


                    ' Elapsed time is in seconds because timeGetTime counts milliseconds; a stop
                    ' request through KeySX ends the full-speed phase early.
                    If 経過 > StpTime Or KeySX = True Then
                        DRMSTP = True
                        DrmActLevel = 3    '減速header
                    End If


                Case 3

                    ' Fires when NTop is within one top-speed step of -Vdat(TSdx) and |NTop| is
                    ' already beyond Vdat(TSdx). Moving with DrmForw = 0 that is just after the
                    ' stop frame has gone by, so DrmSabun then reports nearly a full turn and the
                    ' braking that follows covers about the same length on every draw.
                    If Math.Abs(NTop + Vdat(TSdx)) <= TopSpeed And Math.Abs(NTop) > (Vdat(TSdx)) Then
                        DrmActLevel = 4    '減速最終地点

                    End If
                Case 4
                    ' Braking by distance left: below four frame heights half speed, below two a
                    ' quarter, below one an eighth, then fixed steps of 3, 2 and 1 pixels below
                    ' 150, 100 and 50 pixels. With TopSpeed = 30 the steps run 30, 15, 7.5, 3.75,
                    ' 3, 2, 1.
                    If DRMSABN < 4 * HeSig Then

                        DrmActLevel = 5
                        NTopAdd = TopSpeed / 2
                    End If
                Case 5
                    If DRMSABN < 2 * HeSig Then

                        NTopAdd = TopSpeed / 4

                        DrmActLevel = 6
                    End If
                Case 6


                    If DRMSABN < 1 * HeSig Then
                        NTopAdd = TopSpeed / 8

                        DrmActLevel = 7

                    End If
                Case 7


                    If DRMSABN < 150 Then
                        NTopAdd = 3
                        DrmActLevel = 8


                    End If

                Case 8


                    If DRMSABN < 100 Then
                        NTopAdd = 2
                        DrmActLevel = 9

                    End If

                Case 9


                    If DRMSABN < 50 Then
                        NTopAdd = 1
                        DrmActLevel = 10

                    End If
                Case 10
                    ' NTop is a whole number and the last step is 1 pixel, so it reaches
                    ' -Vdat(TSdx) exactly, which this equality test needs.
                    If NTop = -Vdat(TSdx) Then
                        DrmActLevel = 11
                        NTopAdd = 0
                    End If


            End Select

            ' DrmForw 0 moves the strip up (NTop falls) and wraps by adding HeGK once NTop reaches
            ' -HeGK; DrmForw 1 moves it down and wraps by subtracting HeGK once NTop turns
            ' positive. NTop is a Long, so fractional steps such as 3.75 are rounded when
            ' assigned.
            If DrmForw = 0 Then
                NTop = NTop - NTopAdd

                If NTop <= -HeGK Then NTop += HeGK

            End If
            If DrmForw = 1 Then
                NTop = NTop + NTopAdd
                If NTop > 0 Then NTop -= HeGK

            End If

            PIC1.Top = NTop

            Application.DoEvents()


            If DrmActLevel = 11 Then Exit Do

            ' Once full speed is reached and KeyStpUse is on, the stop cursor appears and clicks
            ' or Enter may set KeySX; when braking starts the no-entry cursor returns and the stop
            ' window closes again. IconLevel makes each switch happen only once.
            If DrmActLevel >= 2 And IconLevel = 1 And KeyStpUse = True Then
                IconLevel = 2
                UseStop = True
                Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

            End If
            If DrmActLevel >= 3 And IconLevel = 2 Then

                Me.Cursor = Cursors.No
                IconLevel = 3
                UseStop = False

            End If

        Loop


    End Sub

    ''' <summary>
    ''' Vertical reach effect. Until RehTime seconds have passed since 開始2, each pass runs one leg
    ''' to NMX with the pattern chosen by StpReachsyu, and NMX then flips between TSdx and TSdx2.
    ''' After that, one final leg goes to SDX, the sound restarts with Kcnt2(SDX) + 1 and
    ''' ReachActDone is set. Types 4 and 5 slide the composite PIC2 instead of spinning PIC1.
    ''' </summary>
    Private Sub ReachACT()
        Dim ws2 As Long
        Dim DRMSTR As Boolean


        ' Types 4 and 5 need the composite bitmap in PIC2 before the first leg; type 5 lays out
        ' TSdx2, TSdx, TSdx3 from left to right so TSdx sits in the middle.
        If StpReachsyu = 4 Then
            ws2 = PicRchSet(TSdx, TSdx2)

        End If
        If StpReachsyu = 5 Then
            ws2 = PicRchSet3(TSdx2, TSdx, TSdx3)
        End If
        PreNMX = TSdx
        Do
            If FcEnd = True Then Exit Sub
            停止2 = timeGetTime()
            経過2 = (停止2 - 開始2) / 1000
            ' Final leg, aimed at SDX, once the reach time is used up.
            If 経過2 >= RehTime Then
                NMX = SDX
                Select Case StpReachsyu
                    Case 1
                        DRMSTR = ReachPt1(PreNMX, SDX)
                    Case 2

                        DRMSTR = ReachPt3(PreNMX, SDX)
                    Case 3
                        ' Type 3 alternates a leg against the travel direction (ReachPt3) with one
                        ' along it (ReachPt1).
                        If RchFL3 = 0 Then
                            RchFL3 = 1
                            DRMSTR = ReachPt3(PreNMX, SDX)
                        Else
                            RchFL3 = 0
                            DRMSTR = ReachPt1(PreNMX, SDX)
                        End If
                    Case 4

                        ' A type 4 slide is needed only if the first stop was not the result; then
                        ' TSdx2 is SDX, because TSdx and TSdx2 are SDX and SDX2 in some order, and
                        ' the slide halts on the right-hand image that holds it. PIC1 is then
                        ' jumped to SDX and shown in place of PIC2.
                        If TSdx <> SDX Then
                            DRMSTR = ReachPt2(PreNMX, SDX, True)
                        Else
                            DRMSTR = True

                        End If

                        PIC1.Top = -Vdat(SDX)

                        NTop = -Vdat(SDX)

                        PIC1.Visible = True
                        PIC2.Visible = False
                        ws2 = TMwaitMM(300)

                    Case 5
                        ' Type 5 halts on the right-hand image when TSdx3 is the result and on the
                        ' left-hand one when TSdx2 is.
                        If TSdx <> SDX Then

                            If TSdx3 = SDX Then
                                DRMSTR = ReachPt5(True, False)
                            End If
                            If TSdx2 = SDX Then
                                DRMSTR = ReachPt5(False, True)
                            End If

                        End If

                        PIC1.Top = -Vdat(SDX)

                        NTop = -Vdat(SDX)

                        PIC1.Visible = True
                        PIC2.Visible = False
                        ws2 = TMwaitMM(300)
                End Select
                ' This FcEnd check must stay before the wait: ReachPt1 and ReachPt3 return False
                ' only when they quit on FcEnd, and the wait loop would then never end.
                If FcEnd = True Then Exit Sub
                Do Until DRMSTR = True
                    Application.DoEvents()
                Loop
                ws2 = TMwaitMM(300)
                Call SndSTP()
                Call SndGO(Kcnt2(SDX) + 1)
                Exit Do

            End If

            ' Ordinary leg between the two candidate frames. ReachPt2 with HFStop False and
            ' ReachPt5 with both stops False slide out and come back to the image they started on.
            Select Case StpReachsyu
                Case 1
                    DRMSTR = ReachPt1(PreNMX, NMX)
                Case 2
                    DRMSTR = ReachPt3(PreNMX, NMX)
                Case 3
                    If RchFL3 = 0 Then
                        RchFL3 = 1
                        DRMSTR = ReachPt3(PreNMX, NMX)
                    Else
                        RchFL3 = 0
                        DRMSTR = ReachPt1(PreNMX, NMX)
                    End If
                Case 4
                    DRMSTR = ReachPt2(PreNMX, NMX, False)

                Case 5
                    DRMSTR = ReachPt5(False, False)
            End Select
            If FcEnd = True Then Exit Sub
            Do Until DRMSTR = True
                Application.DoEvents()
            Loop
            ' PreNMX keeps the frame just reached; NMX switches to the other candidate for the
            ' next leg.
            PreNMX = NMX

            If NMX = TSdx Then
                NMX = TSdx2

            Else
                NMX = TSdx

            End If
            Application.DoEvents()

        Loop
        ReachActDone = True


    End Sub

    ''' <summary>
    ''' Builds the two-frame composite for the vertical reach slide: PFNM2(N1) on the left and
    ''' PFNM2(N2) on the right, each drawn at GAM_W2 by GAM_H2 with a one-pixel offset, in a bitmap
    ''' twice the frame width. PIC2 is left hidden and parked at Left = 2 * GAM_W2 - 1, outside the
    ''' frame, until ReachPt2 moves it in. Each source image is disposed right after drawing so its
    ''' file is released.
    ''' </summary>
    Private Function PicRchSet(N1 As Integer, N2 As Integer) As Long
        Dim PicW As Integer
        Dim PicH As Integer
        Dim sourceImg1 As Image
        Dim sourceImg2 As Image

        PicW = 2 * GAM_W2
        PicH = GAM_H2
        PIC2.Visible = False
        PIC2.Width = PicW
        PIC2.Height = PicH
        PIC2.Top = 0
        PIC2.Left = 2 * GAM_W2 - 1

        Dim myBitmap As New Bitmap(PicW, PicH)
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromImage(myBitmap)

        sourceImg1 = Image.FromFile(PFNM2(N1))
        myGraphics.DrawImage(sourceImg1, 1, 1, GAM_W2, GAM_H2)
        sourceImg1.Dispose()
        sourceImg2 = Image.FromFile(PFNM2(N2))
        myGraphics.DrawImage(sourceImg2, 1 + GAM_W2, 1, GAM_W2, GAM_H2)
        sourceImg2.Dispose()

        myGraphics.Dispose()

        PIC2.Image = myBitmap

        PicRchSet = 0

    End Function

    ''' <summary>
    ''' Three-frame version for reach type 5, with N1 to N3 from left to right in a bitmap three
    ''' frames wide; it does not position PIC2, which ReachPt5 places itself.
    ''' </summary>
    Private Function PicRchSet3(N1 As Integer, N2 As Integer, N3 As Integer) As Long
        Dim PicW As Integer
        Dim PicH As Integer
        Dim sourceImg1 As Image
        Dim sourceImg2 As Image
        Dim sourceImg3 As Image


        PicW = 3 * GAM_W2
        PicH = GAM_H2
        PIC2.Visible = False
        PIC2.Width = PicW
        PIC2.Height = PicH
        Dim myBitmap As New Bitmap(PicW, PicH)
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromImage(myBitmap)

        sourceImg1 = Image.FromFile(PFNM2(N1))
        myGraphics.DrawImage(sourceImg1, 1, 1, GAM_W2, GAM_H2)
        sourceImg1.Dispose()
        sourceImg2 = Image.FromFile(PFNM2(N2))
        myGraphics.DrawImage(sourceImg2, 1 + GAM_W2, 1, GAM_W2, GAM_H2)

        sourceImg2.Dispose()
        sourceImg3 = Image.FromFile(PFNM2(N3))
        myGraphics.DrawImage(sourceImg3, 1 + 2 * GAM_W2, 1, GAM_W2, GAM_H2)
        sourceImg3.Dispose()
        myGraphics.Dispose()

        PIC2.Image = myBitmap

        PicRchSet3 = 0

    End Function

    ''' <summary>
    ''' One reach leg on the vertical strip along the current DrmForw direction, ending exactly on
    ''' frame N2; N1 is not read. It works like DrmMovAct with GReach5 ms per frame, no timed hold
    ''' and shorter braking: after coming next to N2 the step halves below two frames left, quarters
    ''' below one, eighths below half a frame, then is 2 and 1 below 40 and 10 pixels. Returns True
    ''' on arrival, False if FcEnd stops it.
    ''' </summary>
    Private Function ReachPt1(N1 As Integer, N2 As Integer) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        DrmActLevel2 = 1
        ReachPt1 = False
        Do
            If FcEnd = True Then Exit Function
            If GReach5 > 0 Then
                ws2 = TMwaitMM(GReach5)

            End If

            '  DrmForw=0　　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 0 Then DRMSABN = DrmSabun(N2, 0) '下か上かの回転方向で計算
            If DrmForw = 1 Then DRMSABN = DrmSabun(N2, 1) '上動作

            Select Case DrmActLevel2
                Case 1
                    If NTopAdd < TopSpeed Then
                        NTopAdd += TopINC

                    Else
                        NTopAdd = TopSpeed
                        '停止検出
                        DrmActLevel2 = 2
                    End If
                Case 2

                    If Math.Abs(NTop + Vdat(N2)) <= TopSpeed And Math.Abs(NTop) > Vdat(N2) Then
                        DrmActLevel2 = 3    '減速最終地点

                    End If
                Case 3
                    If DRMSABN < 2 * HeSig Then

                        DrmActLevel2 = 4
                        NTopAdd = TopSpeed / 2
                    End If
                Case 4
                    If DRMSABN < 1 * HeSig Then

                        NTopAdd = TopSpeed / 4

                        DrmActLevel2 = 5
                    End If
                Case 5


                    If DRMSABN < HeSig / 2 Then
                        NTopAdd = TopSpeed / 8

                        DrmActLevel2 = 6

                    End If
                Case 6


                    If DRMSABN < 40 Then
                        NTopAdd = 2
                        DrmActLevel2 = 7


                    End If

                Case 7


                    If DRMSABN < 10 Then
                        NTopAdd = 1
                        DrmActLevel2 = 8

                    End If

                Case 8
                    If NTop = -Vdat(N2) Then
                        DrmActLevel2 = 9
                        NTopAdd = 0
                        Exit Do

                    End If

            End Select

            If DrmForw = 0 Then
                NTop = NTop - NTopAdd

                If NTop <= -HeGK Then NTop += HeGK

            End If
            If DrmForw = 1 Then
                NTop = NTop + NTopAdd
                If NTop > 0 Then NTop -= HeGK
            End If

            PIC1.Top = NTop

            Application.DoEvents()
 
        Loop
        Application.DoEvents()
        ReachPt1 = True


    End Function
  
    ''' <summary>
    ''' Slides PIC2, a composite two frames wide, left until its right-hand image fills the frame,
    ''' then, unless HFStop is set, back right to the left-hand image. Mleft = 0 shows the left
    ''' image, -GAM_W2 the right one, and DRMSABN = Mleft + GAM_W2 is the distance still to go
    ''' leftwards. The step grows by 3 up to Pic1W, drops to 3 below Pic1W to go and to 1 below
    ''' PicHW; with DrmSizePt = 50, Pic1W = 30 and PicHW = 5. N1 and N2 are not read.
    ''' </summary>
    Private Function ReachPt2(N1 As Integer, N2 As Integer, HFStop As Boolean) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        Dim Pic1W As Integer
        Dim PicHW As Integer
        '枠幅と１キャラの半分
        Pic1W = Int(60 * DrmSizePt / 100)

        PicHW = Int(10 * DrmSizePt / 100)
        If PicHW < 2 Then PicHW = 2
        ReachPt2 = False
        DrmActLevel2 = 1

        Mleft = 0
        Madd = 0


        PIC2.Left = -1
        PIC2.Top = 0
        PIC1.Visible = False

        PIC2.Visible = True '2021/05/02
        N35 = N35 + 1  'センサー


        Do
            If FcEnd = True Then
                ReachPt2 = True
                Exit Do
            End If
            If GReach6 > 0 Then
                ws2 = TMwaitMM(GReach6)

            End If
            ws2 = ws2 + 1
            DRMSABN = Mleft + GAM_W2

            Select Case DrmActLevel2
                Case 1
                    If Madd > (0 - Pic1W) Then
                        Madd = Madd - 3

                    Else
                        Madd = (0 - Pic1W)
                        DrmActLevel2 = 2

                    End If
                Case 2
                    If DRMSABN < Pic1W Then
                        Madd = -3
                        DrmActLevel2 = 3
                    End If
                Case 3
                    If DRMSABN < PicHW Then
                        DrmActLevel2 = 4
                        Madd = -1
                    End If
                Case 4
                    If DRMSABN <= 0 Then
                        DrmActLevel2 = 5
                        Madd = 0
                        ' With HFStop the slide ends on the right-hand image and returns True
                        ' there.
                        If HFStop = True Then 'リーチ中にストップ
                            ReachPt2 = True
                            Exit Do
                        End If

                    End If
                Case 5
                    If Madd < Pic1W Then
                        Madd = Madd + 3
                    Else
                        Madd = Pic1W
                        DrmActLevel2 = 6

                    End If
                Case 6
                    If Mleft > (0 - Pic1W) Then
                        Madd = 3
                        DrmActLevel2 = 7
                    End If
                Case 7
                    If Mleft > (0 - PicHW) Then
                        Madd = 1
                        DrmActLevel2 = 8
                    End If
                Case 8
                    If Mleft >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 9
                        Application.DoEvents()

                        Exit Do    '2021/05/02
                    End If

            End Select

            Mleft = Mleft + Madd

            PIC2.Left = Mleft - 1
            PIC2.Top = 0
            Application.DoEvents()
 
        Loop
        ReachPt2 = True
    End Function

    ''' <summary>
    ''' Same as ReachPt1 but the strip runs against DrmForw: with DrmForw = 0 NTop rises and the
    ''' distance is taken with FL1 = 1, with DrmForw = 1 the reverse. BT3 shows the level and NTop
    ''' on every frame.
    ''' </summary>
    Private Function ReachPt3(N1 As Integer, N2 As Integer) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        DrmActLevel2 = 1
        ReachPt3 = False
        Do
            If FcEnd = True Then Exit Function
            If GReach5 > 0 Then
                ws2 = TMwaitMM(GReach5)

            End If

            '  DrmForw=0　　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 0 Then DRMSABN = DrmSabun(N2, 1) '下か上かの回転方向で計算
            If DrmForw = 1 Then DRMSABN = DrmSabun(N2, 0) '上動作

            Select Case DrmActLevel2
                Case 1
                    If NTopAdd < TopSpeed Then
                        NTopAdd += TopINC

                    Else
                        NTopAdd = TopSpeed
                        '停止検出
                        DrmActLevel2 = 2
                    End If
                Case 2

                    If Math.Abs(NTop + Vdat(N2)) <= TopSpeed And Math.Abs(NTop) > Vdat(N2) Then
                        DrmActLevel2 = 3    '減速最終地点

                    End If
                Case 3
                    If DRMSABN < 2 * HeSig Then

                        DrmActLevel2 = 4
                        NTopAdd = TopSpeed / 2
                    End If
                Case 4
                    If DRMSABN < 1 * HeSig Then

                        NTopAdd = TopSpeed / 4

                        DrmActLevel2 = 5
                    End If
                Case 5


                    If DRMSABN < HeSig / 2 Then
                        NTopAdd = TopSpeed / 8

                        DrmActLevel2 = 6

                    End If
                Case 6


                    If DRMSABN < 40 Then
                        NTopAdd = 2
                        DrmActLevel2 = 7


                    End If

                Case 7


                    If DRMSABN < 10 Then
                        NTopAdd = 1
                        DrmActLevel2 = 8

                    End If

                Case 8
                    If NTop = -Vdat(N2) Then
                        DrmActLevel2 = 9
                        NTopAdd = 0
                        Exit Do
                    End If

            End Select
            BT3.Text = DrmActLevel2 & Str(NTop)

            If DrmForw = 1 Then
                NTop = NTop - NTopAdd

                If NTop <= -HeGK Then NTop += HeGK

            End If
            If DrmForw = 0 Then
                NTop = NTop + NTopAdd
                If NTop > 0 Then NTop -= HeGK
            End If

            PIC1.Left = 0
            PIC1.Top = NTop

            Application.DoEvents()


        Loop
        Application.DoEvents()
        ReachPt3 = True


    End Function

    ''' <summary>
    ''' Three-frame slide on PIC2 for reach type 5, starting with the middle image in view (Mleft =
    ''' -GAM_W2). It moves left until the right-hand image is in view (DRMSABN = Mleft + 2 * GAM_W2
    ''' reaches 0), back to the middle (DRMSABN2 reaches 0), on to the left-hand image (Mleft
    ''' reaches 0), then back toward the middle. RStop halts it at the right-hand image and LStop at
    ''' the left-hand one; every exit then puts PIC2 back on the middle image.
    ''' </summary>
    Private Function ReachPt5(RStop As Boolean, LStop As Boolean) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        Dim Pic3W As Integer
        Dim Pic1W As Integer
        Dim PicHW As Integer
        '枠幅と１キャラの半分
        Pic3W = Int(20 * DrmSizePt / 100)
        Pic1W = Int(40 * DrmSizePt / 100)
        PicHW = Int(10 * DrmSizePt / 100)
        ' The floors keep the speeds usable on small frames; with DrmSizePt = 50 the values are
        ' 10, 20 and 5 before the floors are checked.
        If Pic3W < 2 Then Pic3W = 2 '2021/04/01
        If Pic1W < 10 Then Pic1W = 10
        If PicHW < 5 Then PicHW = 5


        ReachPt5 = False

        DrmActLevel2 = 1


        Mleft = -GAM_W2 '開始位置は画面から出ていることが必要

        Madd = 0


        PIC2.Left = -GAM_W2
        PIC2.Top = 0
        PIC1.Visible = False    '2021/05/02

        PIC2.Visible = True '2021/05/02

        N35 = N35 + 1  'センサー

        If PIC2.Visible = False Then PIC2.Visible = True

        Do
            If FcEnd = True Then
                ReachPt5 = True
                Exit Do
            End If
            If GReach6 > 0 Then
                ws2 = TMwaitMM(GReach6)

            End If
            ws2 = ws2 + 1
            DRMSABN = Mleft + 2 * GAM_W2
            Dim DRMSABN2 = DRMSABN - GAM_W2

            Select Case DrmActLevel2
                Case 1 '-方向へ

                    If Madd > (0 - Pic3W) Then
                        Madd = Madd - 1

                    Else
                        Madd = (0 - Pic3W)
                        DrmActLevel2 = 2

                    End If
                Case 2
                    If DRMSABN < Pic1W Then '速度2
                        Madd = -2
                        DrmActLevel2 = 3
                    End If
                Case 3
                    If DRMSABN < PicHW Then  '速度1
                        DrmActLevel2 = 4
                        Madd = -1
                    End If
                Case 4
                    If DRMSABN <= 0 Then
                        DrmActLevel2 = 5
                        Madd = 0
                        If RStop = True Then 'リーチ中にストップ
                            ReachPt5 = True
                            Exit Do
                        End If
                    End If


                Case 5 '＋方向へ
                    If Madd < Pic3W Then
                        Madd = Madd + 1

                    Else
                        Madd = Pic3W
                        DrmActLevel2 = 6

                    End If

                Case 6
                    If DRMSABN2 > (0 - Pic1W) Then
                        Madd = 2
                        DrmActLevel2 = 7
                    End If
                Case 7
                    If DRMSABN2 > (0 - PicHW) Then
                        Madd = 1
                        DrmActLevel2 = 8
                    End If
                Case 8
                    If DRMSABN2 >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 9
                    End If

                Case 9
                    If Madd < Pic3W Then
                        Madd = Madd + 1

                    Else
                        Madd = Pic3W
                        DrmActLevel2 = 10

                    End If

                Case 10
                    If Mleft > (0 - Pic1W) Then
                        Madd = 2
                        DrmActLevel2 = 11

                    End If
                Case 11
                    If Mleft > (0 - PicHW) Then
                        Madd = 2
                        DrmActLevel2 = 12

                    End If

                Case 12   'ストップ(真ん中）
                    If Mleft >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 13
                        If LStop = True Then 'リーチ中にストップ
                            ReachPt5 = True

                            Exit Do
                        End If
                    End If


                Case 13 'ー方向へ
                    If Madd > (0 - Pic3W) Then
                        Madd = Madd - 1

                    Else
                        Madd = (0 - Pic3W)
                        DrmActLevel2 = 14

                    End If
                Case 14
                    If DRMSABN2 < Pic1W Then '速度2
                        Madd = -2
                        DrmActLevel2 = 15
                    End If
                Case 15
                    If DRMSABN2 < PicHW Then  '速度1
                        DrmActLevel2 = 16
                        Madd = -1
                    End If
                ' Level 16 leaves the loop on its first pass whatever DRMSABN2 is; the lines after
                ' the loop then set PIC2 to -GAM_W2 - 1, the middle image.
                Case 16
                    If DRMSABN2 <= 0 Then
                        DrmActLevel2 = 17
                        Madd = 0
                    End If
                    Application.DoEvents()

                    Exit Do    '2021/08/15

            End Select

            Mleft = Mleft + Madd

            PIC2.Left = Mleft - 1
            PIC2.Top = 0
            Application.DoEvents()

        Loop
        PIC2.Left = -GAM_W2 - 1
        PIC2.Top = 0
        ReachPt5 = True
    End Function

    ''' <summary>
    ''' Display-mode auto start: each idle tick raises DispCnt, and the fourth consecutive idle tick
    ''' (DispCnt already 3) disables the timer and runs a draw; a tick during a draw restarts the
    ''' count. DRM_Start runs inside this handler, and disabling the timer first keeps it from
    ''' re-entering; DRM_Stop enables it again.
    ''' </summary>
    Private Sub DISP_TM_Tick(sender As Object, e As EventArgs) Handles DISP_TM.Tick
        Dim ws As Long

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

        DispCnt += 1


    End Sub

    ''' <summary>
    ''' Ends a draw: holds the result on screen by passing 1000 * FrzTime to TMwaitMM, then clears
    ''' the run flags, allows starting again, restores the start cursor and background colour and
    ''' re-arms display mode.
    ''' </summary>
    Private Sub DRM_Stop()
        Dim ws2 As Long

        Dim DRMSTR As Boolean
         
        ws2 = TMwaitMM(1000 * FrzTime)

        DRMACT = False
        KeySX = False
        DrmActLevel = 0
        UseStart = True

        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/go.ico")
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        If DisPlayMode = True Then
            DISP_TM.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Runs a single ReachPt1 leg to frame 3 from the current position.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim ws2 As Long, ret As Boolean
          
        ws2 = ReachPt1(3, 3)

    End Sub
     
    ''' <summary>
    ''' Shows the composite of images 4 and 3 with PIC2 shifted half a frame left, so the seam
    ''' between the two images sits in the middle of the frame.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim ws2 As Long, ret As Boolean

        ws2 = PicRchSet(4, 3)
        PIC2.Visible = True
        PIC1.Visible = False
        PIC2.Top = 0
        PIC2.Left = (-GAM_W2) / 2

    End Sub

    ''' <summary>
    ''' Steps the vertical values by hand: NTopAdd grows by a twentieth of TopSpeed up to TopSpeed
    ''' and NTop falls by it and wraps. The result is written to PIC1.Left with PIC1.Top held at -1,
    ''' SDX is set to 0, and BT3 shows NTop + Vdat(0) and SDX.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If NTopAdd < TopSpeed Then
            NTopAdd += Int(TopSpeed / 20)

        Else
            NTopAdd = TopSpeed
        End If

        NTop = NTop - NTopAdd

        If NTop < -HeGK Then NTop += HeGK
        PIC1.Top = -1

        PIC1.Left = NTop
        SDX = 0
        Dim DR1 As Long
        DR1 = NTop + Vdat(SDX)

        BT3.Text = Str(DR1) & " " & Str(SDX)
    End Sub

    ''' <summary>
    ''' For each symbol text Kcnt1(I), finds the largest font size that fits the frame and stores it
    ''' in PreFTSIZE(I). With the label auto-sized, sizes 50, 70, ... 790 are tried; at the first
    ''' size whose height reaches GAM_H2 or width reaches GAM_W2, the stored size is that size minus
    ''' HTT1 (20). If 250 is the first to overflow, 230 is kept. Afterwards LB1 is fixed to the
    ''' frame size with centred text for showing results.
    ''' </summary>
    Private Sub GamemSet_AtaTxt()
        Dim Pic1W As Long
        Dim Pic1H As Long
        Dim I As Integer
        Dim HTT1 As Integer
        Dim FIX_S As Integer
        Dim FT_MIN As Integer

        Pic1W = GAM_W2
        Pic1H = GAM_H2
        HTT1 = 20

        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        LB1.ForeColor = ColorTranslator.FromWin32(C7_Win2)
        LB1.AutoSize = True
        LB1.TextAlign = ContentAlignment.TopLeft
        LB1.Left = 0
        LB1.Top = 0

        If C7_Win_Bold = True Then
            LB1.Font = New Font(C7_Win_Name, 8, FontStyle.Bold)
        Else
            LB1.Font = New Font(C7_Win_Name, 8, FontStyle.Regular)

        End If

        For I = 0 To Kind - 1
            LB1.Text = Kcnt1(I)
            '数字へのアドレスを結合した上で文字を選ぶ

            For PtSize As Integer = 50 To 800 Step 20

                ' Null or blank texts are replaced with an asterisk so the label has a glyph to
                ' measure.
                If IsDBNull(LB1.Text) = True Then
                    LB1.Text = "*"

                End If
                If LB1.Text = "" Then
                    LB1.Text = "*"

                End If

                LB1.Font = New Font(LB1.Font.FontFamily, PtSize, LB1.Font.Style)

                If LB1.Height >= Pic1H Then
                    FT_MIN = PtSize - HTT1
                    Exit For

                ElseIf LB1.Width >= Pic1W Then
                    FT_MIN = PtSize - HTT1
                    Exit For

                End If

            Next

            LB1.Font = New Font(LB1.Font.FontFamily, FT_MIN, LB1.Font.Style)

            PreFTSIZE(I) = FT_MIN

        Next

        LB1.AutoSize = False
        LB1.TextAlign = ContentAlignment.MiddleCenter

        LB1.Left = 0
        LB1.Top = 0
        LB1.Width = GAM_W2
        LB1.Height = GAM_H2


    End Sub

    ''' <summary>
    ''' Flash timer: each tick toggles the strip in use, PIC1 for the vertical spin and PXC1 for the
    ''' horizontal one. Once FrhTime seconds have passed since 開始3 it leaves that strip visible and
    ''' disables itself, which ends the wait in DRM_Start; in the FlgTstBK test this branch is
    ''' skipped, so the flashing goes on.
    ''' </summary>
    Private Sub TMR_BK3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMR_BK3.Tick

        If RollSyu = 0 Then
            PIC1.Visible = Not PIC1.Visible

        Else
            PXC1.Visible = Not PXC1.Visible

        End If


        停止3 = timeGetTime()

        経過3 = (停止3 - 開始3) / 1000
        If 経過3 >= FrhTime And FlgTstBK = False Then
            If RollSyu = 0 Then

                PIC1.Visible = True
            Else
                PXC1.Visible = True
            End If

            TMR_BK3.Enabled = False

        End If

    End Sub
    '解析＆スピード調節
    Private Sub DrmMovTest()

        ' Calibrates frame waits from measured drawing speed. For waits of 0, 4, ... 100 ms it
        ' times how long PIC1 takes to scroll, in steps of HeSig / 10, past -Vdat2(1); the first
        ' wait taking over 200 ms becomes GInt5, with GReach5 and GReach6 at 60% and 30% of it, so
        ' 24 gives 24, 14 and 7. The PXC1 pass tries waits 1, 5, ... 97 against 300 ms, giving
        ' GInt7, GReach7 at 60% and GReach8 copied from GReach5.
        PIC1.Visible = True
        PIC2.Visible = False
        PXC1.Visible = False

        Call SndGO(0)

        NTopAdd = Int(HeSig / 10)

        Dim ws2 As Long
        Dim Tsta1 As Object
        Dim Tend1 As Object
        Dim TsTime As Object
        Dim wint1 As Integer
        ' Starting values, overwritten by the measurement or the fallback below.
        GInt5 = 50
        GReach5 = 30
        GReach6 = 15

        GInt7 = 30
        GReach7 = 12
        GReach8 = 20

        TsTime = 0
        For wint1 = 0 To 100 Step 4

            Tsta1 = timeGetTime()

            PIC1.Left = 0
            PIC1.Top = 0
            NTop = 0
            Do
                ws2 = TMwaitMM(wint1)
                '移動検出
                NTop = NTop - NTopAdd
                If NTop < -Vdat2(1) Then Exit Do
                PIC1.Top = NTop
                Application.DoEvents()
 
            Loop

            Tend1 = timeGetTime()

            TsTime = Tend1 - Tsta1

            If TsTime > (0.2 * 1000) Then
                GInt5 = wint1
                GReach5 = Int(0.6 * wint1)
                GReach6 = Int(0.3 * wint1)

                GoTo SETEND1

            End If
        Next

        ' Fallback when no wait up to 100 ms made the scroll slow enough.
        GInt5 = 100
        GReach5 = 40
        GReach6 = 30

SETEND1:

        PXC1.Visible = True
        PIC1.Visible = False

        '二列目
        NTopAdd = Int(HeSig2 / 10)

        For wint1 = 1 To 100 Step 4
            Tsta1 = timeGetTime()

            PXC1.Left = 0
            PXC1.Top = 0
            NTop2 = 0
            Do
                ws2 = TMwaitMM(wint1)
                '移動検出
                NTop2 = NTop2 - NTopAdd
                If NTop2 < -Vdat2(1) Then Exit Do
                PXC1.Left = NTop2
                Application.DoEvents()
   
            Loop

            PIC2.Left = 0
            Tend1 = timeGetTime()

            TsTime = Tend1 - Tsta1

            If TsTime > (0.3 * 1000) Then
                GInt7 = wint1
                GReach7 = Int(0.6 * wint1)
                GReach8 = GReach5

                GoTo SETEND2

            End If
        Next

        GInt7 = 100
        GReach7 = 40
        GReach8 = 60

SETEND2:
        Call SndSTP()

    End Sub
    ''' <summary>
    ''' Preview of the vertical spin at a fixed wait TstWait: accelerates by TopINC up to TopSpeed
    ''' and then keeps spinning at that speed until FcEnd is set by a click or key.
    ''' </summary>
    Private Sub DrmMovTest1()
        Dim ws2 As Long

        UseStop = True
        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

        PIC2.Visible = False
        PXC1.Visible = False
        NTopAdd = 0
        Do
            If FcEnd = True Then Exit Sub

            ws2 = TMwaitMM(TstWait)
            If NTopAdd < TopSpeed Then
                NTopAdd += TopINC

            Else
                NTopAdd = TopSpeed
            End If
            NTop = NTop - NTopAdd

            If NTop <= -HeGK Then NTop += HeGK

            PIC1.Top = NTop
            Application.DoEvents()
  
        Loop

    End Sub
    'リーチ範囲と速度を見る
    Private Sub DrmMovTest3()
        ' Preview of the vertical reach slide: builds the composite of images 0 and 1 and repeats
        ' the full out-and-back ReachPt2 slide, 300 ms apart, until FcEnd.
        Dim ws2 As Long
        Dim RET As Boolean

        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

        PIC2.Left = 0
        PIC2.Top = 0

        ws2 = PicRchSet(0, 1)
        PIC2.Visible = True
        PIC1.Visible = False
        PXC1.Visible = False

        Do
            If FcEnd = True Then Exit Sub

            ws2 = TMwaitMM(300)
            RET = ReachPt2(1, 0, False)
            Do Until RET = True
                Application.DoEvents()
            Loop
            Application.DoEvents()

        Loop
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same preview for the horizontal drum, using the stacked composite and H_ReachPt2.
    ''' </summary>
    Private Sub DrmMovTest_H3()
        Dim ws2 As Long
        Dim RET As Boolean

        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

        PIC2.Left = 0
        PIC2.Top = 0

        ws2 = H_PicRchSet(0, 1)
        PIC2.Visible = True
        PIC1.Visible = False
        PXC1.Visible = False

        Do
            If FcEnd = True Then Exit Sub

            ws2 = TMwaitMM(300)
            RET = H_ReachPt2(1, 0, False)
            Do Until RET = True
                Application.DoEvents()
            Loop
            Application.DoEvents()

        Loop
        Exit Sub

    End Sub
    ''' <summary>
    ''' Flash preview: shows frame 0 with its text in LB1, starts TMR_BK3, whose interval Load set
    ''' from TstGint10, and returns at once; the timer then toggles PIC1 by itself.
    ''' </summary>
    Private Sub DrmMovTest9()

        PIC1.Visible = True
        PXC1.Visible = False
        PIC2.Visible = False
        PIC1.Top = 0
        LB1.Text = Kcnt1(0)
        LB1.Visible = True

        TMR_BK3.Enabled = True

        UseStop = True
        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")



    End Sub

    ''' <summary>
    ''' Horizontal counterpart of DrmMovTest1: PXC1 moves right as NTop2 grows and is wrapped by
    ''' HeGK2.
    ''' </summary>
    Private Sub DrmMovTest_H1()
        Dim ws2 As Long

        UseStop = True
        Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")

        PIC1.Visible = False
        PIC2.Visible = False
        PXC1.Visible = True
        NTopAdd = 0
        Do
            If FcEnd = True Then Exit Sub

            ws2 = TMwaitMM(TstWait)
            If NTopAdd < TopSpeed2 Then
                NTopAdd += TopINC2

            Else
                NTopAdd = TopSpeed2
            End If
            NTop2 = NTop2 + NTopAdd

            If NTop2 > 0 Then NTop2 -= HeGK2

            PXC1.Left = NTop2
            Application.DoEvents()
  
        Loop

    End Sub

    ''' <summary>
    ''' Handles clicks on the form's own surface with the same decision chain as
    ''' AllControl_MouseDown.
    ''' </summary>
    Private Sub KZ_M5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        'クリックされた位置のマウスカーソル座標
        Dim ptMouse As Point = Control.MousePosition

        Dim sngXt As Single = ptMouse.X
        Dim sngYt As Single = ptMouse.Y
        If GamSpTst = True Then
            FcEnd = True
            CloseWhenIdle(Me)
            Exit Sub
        End If
        If AtaTxt = True Then
            AtaTxt = False
            Exit Sub
        End If
        '左クリックStart
        If UseStart = True And e.Button = MouseButtons.Left Then
            DrmForwNini = DrmFF(sngXt, sngYt)
            Call DRM_Start()
            Exit Sub
        End If
        If UseStop = True And e.Button = MouseButtons.Left Then
            KeySX = True
            Exit Sub
        End If
        '右クリックStop
        If e.Button = MouseButtons.Right And DRMACT = True Then
            USETIME = 1201
            If CntiStp = True Then
                Call CntiChange()
            End If
        ElseIf e.Button = MouseButtons.Right And UseStart = True And MSRight = True Then
            Ata_hyo.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Horizontal twin of DrmSabun on NTop2, Vdat2 and HeGK2. With GAM_W2 = 200, Kind = 10 (HeGK2 =
    ''' 2000) and NTop2 = -1800, FL1 = 0 to frame 1 gives 200 - 1800, below 0, so the result is 2000
    ''' - 1800 + 200 = 400.
    ''' </summary>
    Private Function H_DrmSabun(N5 As Integer, FL1 As Integer) As Long
        '横方向へのドラムの回転量を返す
        If FL1 = 0 Then
            If Vdat2(N5) - Math.Abs(NTop2) >= 0 Then
                H_DrmSabun = Vdat2(N5) - Math.Abs(NTop2)

            Else
                H_DrmSabun = HeGK2 - Math.Abs(NTop2) + Vdat2(N5)

            End If
        Else
            If Math.Abs(NTop2) - Vdat2(N5) >= 0 Then
                H_DrmSabun = Math.Abs(NTop2) - Vdat2(N5)

            Else
                H_DrmSabun = HeGK2 + Math.Abs(NTop2) - Vdat2(N5)


            End If


        End If


    End Function

    ''' <summary>
    ''' Horizontal version of DrmMovAct on PXC1 and NTop2, with GInt7 ms per frame, TopSpeed2 and
    ''' HeSig2, and final fixed steps below 100, 70 and 30 pixels. DrmForw 2 moves the strip left
    ''' (NTop2 falls) and DrmForw 3 moves it right.
    ''' </summary>
    Private Sub H_DrmMovAct()
        Dim ws2 As Long
        Dim DRMSABN As Long

        ' Makes sure only PXC1 is showing before the loop starts.
        If PXC1.Visible = False Then
            PXC1.Visible = True
            PIC1.Visible = False
            PIC2.Visible = False
        End If

        Do

            If FcEnd = True Then Exit Do
            If GInt7 > 0 Then
                ws2 = TMwaitMM(GInt7)

            End If

            '  DrmForw=0　　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 2 Then DRMSABN = H_DrmSabun(TSdx, 0) '左まわり上回転
            If DrmForw = 3 Then DRMSABN = H_DrmSabun(TSdx, 1)

            Select Case DrmActLevel
                Case 1
                    If NTopAdd < TopSpeed2 Then
                        NTopAdd += TopINC2

                    Else
                        NTopAdd = TopSpeed2

                        '停止検出
                        DrmActLevel = 2
                    End If

                Case 2
                    停止 = timeGetTime()

                    経過 = (停止 - 開始) / 1000


                    If 経過 > StpTime Or KeySX = True Then
                        DRMSTP = True
                        DrmActLevel = 3    '減速header
                    End If


                Case 3

                    If Math.Abs(NTop2 + Vdat2(TSdx)) <= TopSpeed2 And Math.Abs(NTop2) > (Vdat2(TSdx)) Then
                        DrmActLevel = 4    '減速最終地点

                    End If
                Case 4
                    If DRMSABN < 4 * HeSig2 Then

                        DrmActLevel = 5
                        NTopAdd = TopSpeed2 / 2
                    End If
                Case 5
                    If DRMSABN < 2 * HeSig2 Then

                        NTopAdd = TopSpeed2 / 4

                        DrmActLevel = 6
                    End If
                Case 6


                    If DRMSABN < 1 * HeSig2 Then
                        NTopAdd = TopSpeed2 / 8

                        DrmActLevel = 7

                    End If
                Case 7


                    If DRMSABN < 100 Then
                        NTopAdd = 3
                        DrmActLevel = 8


                    End If

                Case 8


                    If DRMSABN < 70 Then
                        NTopAdd = 2
                        DrmActLevel = 9

                    End If

                Case 9


                    If DRMSABN < 30 Then
                        NTopAdd = 1
                        DrmActLevel = 10

                    End If
                Case 10
                    If NTop2 = -Vdat2(TSdx) Then
                        DrmActLevel = 11
                        NTopAdd = 0
                    End If

            End Select

            '    DrmForw=0　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 2 Then
                NTop2 = NTop2 - NTopAdd

                If NTop2 <= -HeGK2 Then NTop2 += HeGK2

            End If
            If DrmForw = 3 Then
                NTop2 = NTop2 + NTopAdd
                If NTop2 > 0 Then NTop2 -= HeGK2

            End If

            PXC1.Top = -1

            PXC1.Left = NTop2
            Application.DoEvents()


            If DrmActLevel = 11 Then Exit Do

            If DrmActLevel >= 2 And IconLevel = 1 And KeyStpUse = True Then
                IconLevel = 2
                UseStop = True
                Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "/stop.ico")


            End If
            If DrmActLevel >= 3 And IconLevel = 2 Then

                Me.Cursor = Cursors.No
                IconLevel = 3
                UseStop = False


            End If


        Loop

    End Sub

    ''' <summary>
    ''' Horizontal twin of ReachACT on PXC1, using H_ReachPt1, H_ReachPt3, H_ReachPt2 and
    ''' H_ReachPt5. For types 4 and 5 the composite is stacked vertically, so the slide runs up and
    ''' down while the drum itself spins sideways.
    ''' </summary>
    Private Sub H_ReachACT()
        Dim ws2 As Long
        Dim DRMSTR As Boolean

        If StpReachsyu = 4 Then
            ws2 = H_PicRchSet(TSdx, TSdx2)
        End If
        If StpReachsyu = 5 Then
            ws2 = H_PicRchSet3(TSdx2, TSdx, TSdx3)
        End If


        PreNMX = TSdx

        Do
            If FcEnd = True Then Exit Sub
            停止2 = timeGetTime()

            経過2 = (停止2 - 開始2) / 1000

            If 経過2 >= RehTime Then
                NMX = SDX

                Select Case StpReachsyu

                    Case 1
                        DRMSTR = H_ReachPt1(PreNMX, SDX)

                    Case 2
                        DRMSTR = H_ReachPt3(PreNMX, SDX)

                    Case 3
                        If RchFL3 = 0 Then
                            RchFL3 = 1
                            DRMSTR = H_ReachPt3(PreNMX, SDX)
                        Else
                            RchFL3 = 0
                            DRMSTR = H_ReachPt1(PreNMX, SDX)
                        End If

                    ' For type 4 the final position is set on PXC1 and the 300 ms pause comes
                    ' before PXC1 replaces PIC2, the reverse of the order in ReachACT.
                    Case 4
                        If TSdx <> SDX Then
                            DRMSTR = H_ReachPt2(PreNMX, SDX, True)


                        Else
                            DRMSTR = True
                        End If

                        PXC1.Left = -Vdat2(SDX)
                        NTop2 = -Vdat2(SDX)
                        ws2 = TMwaitMM(300)
                        PXC1.Visible = True
                        PIC2.Visible = False

                    Case 5
                        If TSdx <> SDX Then

                            If TSdx3 = SDX Then
                                DRMSTR = H_ReachPt5(True, False)
                            End If
                            If TSdx2 = SDX Then
                                DRMSTR = H_ReachPt5(False, True)
                            End If

                        End If

                        PXC1.Left = -Vdat2(SDX)
                        NTop2 = -Vdat2(SDX)
                        ws2 = TMwaitMM(300)
                        PXC1.Visible = True
                        PIC2.Visible = False


                End Select
                ' As in ReachACT, this check must precede the wait, since H_ReachPt1 and
                ' H_ReachPt3 return False only when FcEnd stops them.
                If FcEnd = True Then Exit Sub

                Do Until DRMSTR = True
                    Application.DoEvents()

                Loop
                ws2 = TMwaitMM(300)
                Call SndSTP()    'リーチ処理の停止
                Call SndGO(Kcnt2(SDX) + 1)


                Exit Do

            End If


            Select Case StpReachsyu
                Case 1
                    DRMSTR = H_ReachPt1(PreNMX, NMX)
                Case 2
                    DRMSTR = H_ReachPt3(PreNMX, NMX)
                Case 3
                    If RchFL3 = 0 Then
                        RchFL3 = 1
                        DRMSTR = H_ReachPt3(PreNMX, NMX)
                    Else
                        RchFL3 = 0
                        DRMSTR = H_ReachPt1(PreNMX, NMX)
                    End If
                Case 4
                    DRMSTR = H_ReachPt2(PreNMX, NMX, False)

                Case 5
                    DRMSTR = H_ReachPt5(False, False)


            End Select
            If FcEnd = True Then Exit Sub
            Do Until DRMSTR = True
                Application.DoEvents()
            Loop

            PreNMX = NMX

            If NMX = TSdx Then
                NMX = TSdx2

            Else
                NMX = TSdx

 
            End If

            Application.DoEvents()

        Loop
        ReachActDone = True


    End Sub

    ''' <summary>
    ''' Horizontal ReachPt1: spins PXC1 along DrmForw to frame N2 with GReach7 ms per frame and the
    ''' same braking thresholds; N1 is not read.
    ''' </summary>
    Private Function H_ReachPt1(N1 As Integer, N2 As Integer) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        DrmActLevel2 = 1
        H_ReachPt1 = False
        Do
            If FcEnd = True Then Exit Function
            If GReach7 > 0 Then
                ws2 = TMwaitMM(GReach7)

            End If


            If DrmForw = 2 Then DRMSABN = H_DrmSabun(N2, 0)
            If DrmForw = 3 Then DRMSABN = H_DrmSabun(N2, 1)

            Select Case DrmActLevel2
                Case 1
                    If NTopAdd < TopSpeed2 Then
                        NTopAdd += TopINC2

                    Else
                        NTopAdd = TopSpeed2

                        '停止検出
                        DrmActLevel2 = 2
                    End If

                Case 2

                    If Math.Abs(NTop2 + Vdat2(N2)) <= TopSpeed2 And Math.Abs(NTop2) > Vdat2(N2) Then
                        DrmActLevel2 = 3    '減速最終地点

                    End If
                Case 3
                    If DRMSABN < 2 * HeSig2 Then

                        DrmActLevel2 = 4
                        NTopAdd = TopSpeed2 / 2
                    End If
                Case 4
                    If DRMSABN < 1 * HeSig2 Then

                        NTopAdd = TopSpeed2 / 4

                        DrmActLevel2 = 5
                    End If
                Case 5


                    If DRMSABN < HeSig2 / 2 Then
                        NTopAdd = TopSpeed2 / 8

                        DrmActLevel2 = 6

                    End If
                Case 6


                    If DRMSABN < 40 Then
                        NTopAdd = 2
                        DrmActLevel2 = 7


                    End If

                Case 7


                    If DRMSABN < 10 Then
                        NTopAdd = 1
                        DrmActLevel2 = 8

                    End If

                Case 8
                    If NTop2 = -Vdat2(N2) Then
                        DrmActLevel2 = 9
                        NTopAdd = 0

                        Exit Do

                    End If

            End Select
            '    DrmForw=0　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 2 Then
                NTop2 = NTop2 - NTopAdd

                If NTop2 <= -HeGK2 Then NTop2 += HeGK2

            End If
            If DrmForw = 3 Then
                NTop2 = NTop2 + NTopAdd
                If NTop2 > 0 Then NTop2 -= HeGK2
 
            End If

            PXC1.Left = NTop2

            Application.DoEvents()


        Loop
        Application.DoEvents()
        H_ReachPt1 = True


    End Function

    ''' <summary>
    ''' Vertical slide of the stacked two-frame PIC2 for the horizontal drum: Mleft = 0 shows the
    ''' top image, -GAM_H2 the bottom one, and DRMSABN = Mleft + GAM_H2 is the distance still to go
    ''' upwards. Pic2H is the top step and Pic1W the distance at which the step drops to 2; with
    ''' DrmSizePt = 50 they are 10 and 20, and PicHW is 5. Every exit, the HFStop one included,
    ''' passes through OUTDO1, which puts PIC2 back on the top image.
    ''' </summary>
    Private Function H_ReachPt2(N1 As Integer, N2 As Integer, HFStop As Boolean) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        Dim Pic1W As Integer
        Dim Pic2H As Integer
        Dim PicHW As Integer
        '枠幅と１キャラの半分
        Pic1W = Int(40 * DrmSizePt / 100) '枠幅
        Pic2H = Int(20 * DrmSizePt / 100) '上帯の高さ（立ち上がり時の速度）
        PicHW = Int(10 * DrmSizePt / 100)
        If PicHW < 2 Then PicHW = 2
        If Pic2H < 2 Then Pic2H = 2

        H_ReachPt2 = False

        DrmActLevel2 = 1

        Mleft = 0
        Madd = 0
        PIC2.Left = 0
        PIC2.Top = -1
        PXC1.Visible = False

        PIC2.Visible = True '2021/05/02
        N35 = N35 + 1  'センサー

        Do
            If FcEnd = True Then
                H_ReachPt2 = True
                Exit Do
            End If
            If GReach8 > 0 Then
                ws2 = TMwaitMM(GReach8)

            End If
            ws2 = ws2 + 1
            DRMSABN = Mleft + GAM_H2

            Select Case DrmActLevel2
                Case 1 'オープン
                    If Madd > (0 - Pic2H) Then
                        Madd = Madd - 1

                    Else
                        Madd = (0 - Pic2H)
                        DrmActLevel2 = 2

                    End If
                Case 2
                    If DRMSABN < Pic1W Then '立ち上がり速度
                        Madd = -2
                        DrmActLevel2 = 3
                    End If
                Case 3
                    If DRMSABN < PicHW Then '減速速度
                        DrmActLevel2 = 4
                        Madd = -1
                    End If
                Case 4
                    If DRMSABN <= 0 Then
                        DrmActLevel2 = 5
                        Madd = 0
                        If HFStop = True Then 'リーチ中にストップ
                            H_ReachPt2 = True
                            Exit Do
                        End If
                    End If
                Case 5
                    If Madd < Pic2H Then
                        Madd = Madd + 1
                    Else
                        Madd = Pic2H
                        DrmActLevel2 = 6

                    End If
                Case 6
                    If Mleft > (0 - Pic1W) Then
                        Madd = 2
                        DrmActLevel2 = 7
                    End If
                Case 7
                    If Mleft > (0 - PicHW) Then
                        Madd = 1
                        DrmActLevel2 = 8
                    End If
                Case 8
                    If Mleft >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 9
                        Application.DoEvents()

                        GoTo OUTDO1 '2021/05/02
                    End If

            End Select
            Mleft = Mleft + Madd

            PIC2.Top = Mleft - 1
            Application.DoEvents()

        Loop
OUTDO1:
        PIC2.Left = 0
        PIC2.Top = -1
        H_ReachPt2 = True
    End Function

    ''' <summary>
    ''' Horizontal ReachPt3: PXC1 runs against DrmForw, right for 2 and left for 3, with distances
    ''' from H_DrmSabun taken the other way round.
    ''' </summary>
    Private Function H_ReachPt3(N1 As Integer, N2 As Integer) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        DrmActLevel2 = 1
        H_ReachPt3 = False
        Do
            If FcEnd = True Then Exit Function
            If GReach7 > 0 Then
                ws2 = TMwaitMM(GReach7)

            End If


            If DrmForw = 2 Then DRMSABN = H_DrmSabun(N2, 1)
            If DrmForw = 3 Then DRMSABN = H_DrmSabun(N2, 0)

            Select Case DrmActLevel2
                Case 1
                    If NTopAdd < TopSpeed2 Then
                        NTopAdd += TopINC2

                    Else
                        NTopAdd = TopSpeed2

                        '停止検出
                        DrmActLevel2 = 2
                    End If

                Case 2

                    If Math.Abs(NTop2 + Vdat2(N2)) <= TopSpeed2 And Math.Abs(NTop2) > Vdat2(N2) Then
                        DrmActLevel2 = 3    '減速最終地点

                    End If
                Case 3
                    If DRMSABN < 2 * HeSig2 Then

                        DrmActLevel2 = 4
                        NTopAdd = TopSpeed2 / 2
                    End If
                Case 4
                    If DRMSABN < 1 * HeSig2 Then

                        NTopAdd = TopSpeed2 / 4

                        DrmActLevel2 = 5
                    End If
                Case 5


                    If DRMSABN < HeSig2 / 2 Then
                        NTopAdd = TopSpeed2 / 8

                        DrmActLevel2 = 6

                    End If
                Case 6


                    If DRMSABN < 40 Then
                        NTopAdd = 2
                        DrmActLevel2 = 7


                    End If

                Case 7


                    If DRMSABN < 10 Then
                        NTopAdd = 1
                        DrmActLevel2 = 8

                    End If

                Case 8
                    If NTop2 = -Vdat2(N2) Then
                        DrmActLevel2 = 9
                        NTopAdd = 0
                        Exit Do
                    End If

            End Select
            '    DrmForw=0　　　　１：順 ，2:Ｈ順， ３：Ｗ順
            If DrmForw = 2 Then
                NTop2 = NTop2 + NTopAdd
                If NTop2 > 0 Then NTop2 -= HeGK2

            End If
            If DrmForw = 3 Then
                NTop2 = NTop2 - NTopAdd

                If NTop2 <= -HeGK2 Then NTop2 += HeGK2

            End If

            PXC1.Left = NTop2

            Application.DoEvents()


        Loop
        Application.DoEvents()
        H_ReachPt3 = True


    End Function

    ''' <summary>
    ''' Vertical three-frame slide for reach type 5 on the horizontal drum, the same sequence as
    ''' ReachPt5 with Top in place of Left: middle, bottom image (RStop halts here), middle, top
    ''' image (LStop halts here), then back toward the middle. Every exit reaches OUTDO1, which
    ''' resets PIC2 to the middle image at Top = -GAM_H2 - 1.
    ''' </summary>
    Private Function H_ReachPt5(RStop As Boolean, LStop As Boolean) As Boolean
        Dim ws2 As Long
        Dim DRMSABN As Long
        Dim Pic1W As Integer
        Dim Pic2H As Integer
        Dim PicHW As Integer
        '枠幅と１キャラの半分
        Pic1W = Int(40 * DrmSizePt / 100) '枠幅
        Pic2H = Int(20 * DrmSizePt / 100) '上帯の高さ（立ち上がり時の速度）
        PicHW = Int(10 * DrmSizePt / 100)
        If PicHW < 2 Then PicHW = 2
        If Pic2H < 2 Then Pic2H = 2

        H_ReachPt5 = False
        DrmActLevel2 = 1

        Mleft = -GAM_H2 '開始位置は画面から出ていることが必要
        Madd = 0
        PIC2.Left = 0
        PIC2.Top = -1 - GAM_H2

        N35 = N35 + 1  'センサー
        PXC1.Visible = False

        PIC2.Visible = True

        Do
            If FcEnd = True Then
                H_ReachPt5 = True
                Exit Do
            End If
            If GReach8 > 0 Then
                ws2 = TMwaitMM(GReach8)

            End If
            ws2 = ws2 + 1
            DRMSABN = Mleft + 2 * GAM_H2
            Dim DRMSABN2 = DRMSABN - GAM_H2

            Select Case DrmActLevel2
                Case 1 'オープン
                    If Madd > (0 - Pic2H) Then
                        Madd = Madd - 1

                    Else
                        Madd = (0 - Pic2H)
                        DrmActLevel2 = 2

                    End If
                Case 2
                    If DRMSABN < Pic1W Then '立ち上がり速度
                        Madd = -2
                        DrmActLevel2 = 3
                    End If
                Case 3
                    If DRMSABN < PicHW Then '減速速度
                        DrmActLevel2 = 4
                        Madd = -1
                    End If
                Case 4
                    If DRMSABN <= 0 Then
                        DrmActLevel2 = 5
                        Madd = 0
                        If RStop = True Then 'リーチ中にストップ
                            H_ReachPt5 = True
                            Exit Do
                        End If
                    End If

                Case 5
                    If Madd < Pic2H Then
                        Madd = Madd + 1

                    Else
                        Madd = Pic2H
                        DrmActLevel2 = 6

                    End If

                Case 6
                    If DRMSABN2 > (0 - Pic1W) Then
                        Madd = 2
                        DrmActLevel2 = 7
                    End If
                Case 7
                    If DRMSABN2 > (0 - PicHW) Then
                        Madd = 1
                        DrmActLevel2 = 8
                    End If
                Case 8
                    If DRMSABN2 >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 9
                    End If

                Case 9
                    If Madd < Pic2H Then
                        Madd = Madd + 1

                    Else
                        Madd = Pic2H
                        DrmActLevel2 = 10

                    End If

                Case 10
                    If Mleft > (0 - Pic1W) Then
                        Madd = 2
                        DrmActLevel2 = 11

                    End If
                Case 11
                    If Mleft > (0 - PicHW) Then
                        Madd = 2
                        DrmActLevel2 = 12

                    End If

                Case 12
                    If Mleft >= 0 Then
                        Madd = 0
                        DrmActLevel2 = 13
                        If LStop = True Then 'リーチ中にストップ
                            H_ReachPt5 = True
                            Exit Do
                        End If
                    End If


                Case 13
                    If Madd > (0 - Pic2H) Then
                        Madd = Madd - 1

                    Else
                        Madd = (0 - Pic2H)
                        DrmActLevel2 = 14

                    End If
                Case 14
                    If DRMSABN2 < Pic1W Then '立ち上がり速度
                        Madd = -2
                        DrmActLevel2 = 15
                    End If
                Case 15
                    If DRMSABN2 < PicHW Then '減速速度
                        DrmActLevel2 = 16
                        Madd = -1
                    End If
                Case 16
                    If DRMSABN2 <= 0 Then
                        DrmActLevel2 = 17
                        Madd = 0
                    End If
                    Application.DoEvents()

                    GoTo OUTDO1 '2021/05/02
            End Select

            Mleft = Mleft + Madd

            PIC2.Top = Mleft - 1
            Application.DoEvents()

        Loop
OUTDO1:
        PIC2.Top = -GAM_H2 - 1
        H_ReachPt5 = True

    End Function

    ''' <summary>
    ''' Stacks PFNM2(N1) above PFNM2(N2) in a bitmap one frame wide and two high for H_ReachPt2;
    ''' PIC2 is left hidden and is not moved.
    ''' </summary>
    Private Function H_PicRchSet(N1 As Integer, N2 As Integer) As Long
        Dim PicW As Integer
        Dim PicH As Integer

        Dim sourceImg1 As Image
        Dim sourceImg2 As Image

        PicW = GAM_W2 '2020/03/14 変更
        PicH = 2 * GAM_H2

        PIC2.Visible = False

        PIC2.Width = PicW
        PIC2.Height = PicH

        Dim myBitmap As New Bitmap(PicW, PicH)
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromImage(myBitmap)

        sourceImg1 = Image.FromFile(PFNM2(N1))
        myGraphics.DrawImage(sourceImg1, 1, 1, GAM_W2, GAM_H2)
        sourceImg1.Dispose()
        sourceImg2 = Image.FromFile(PFNM2(N2))
        myGraphics.DrawImage(sourceImg2, 1, 1 + GAM_H2, GAM_W2, GAM_H2)
        sourceImg2.Dispose()

        myGraphics.Dispose()
        PIC2.Image = myBitmap
        H_PicRchSet = 0

    End Function

    ''' <summary>
    ''' Three-image version for H_ReachPt5, N1 at the top and N3 at the bottom, so the middle slot
    ''' holds N2.
    ''' </summary>
    Private Function H_PicRchSet3(N1 As Integer, N2 As Integer, N3 As Integer) As Long
        Dim PicW As Integer
        Dim PicH As Integer

        Dim sourceImg1 As Image
        Dim sourceImg2 As Image
        Dim sourceImg3 As Image
        PicW = GAM_W2
        PicH = 3 * GAM_H2

        PIC2.Visible = False

        PIC2.Width = PicW
        PIC2.Height = PicH

        Dim myBitmap As New Bitmap(PicW, PicH)
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromImage(myBitmap)

        sourceImg1 = Image.FromFile(PFNM2(N1))
        myGraphics.DrawImage(sourceImg1, 1, 1, GAM_W2, GAM_H2)
        sourceImg1.Dispose()
        sourceImg2 = Image.FromFile(PFNM2(N2))
        myGraphics.DrawImage(sourceImg2, 1, 1 + GAM_H2, GAM_W2, GAM_H2)
        sourceImg2.Dispose()
        sourceImg3 = Image.FromFile(PFNM2(N3))
        myGraphics.DrawImage(sourceImg3, 1, 1 + 2 * GAM_H2, GAM_W2, GAM_H2)
        sourceImg3.Dispose()

        myGraphics.Dispose()
        PIC2.Image = myBitmap
        H_PicRchSet3 = 0

    End Function
    ''' <summary>
    ''' Maps a screen click to a direction 0 to 3 by cutting the screen along its two diagonals: RG1
    ''' is 1 when the point is on or below the line from the top-left corner, RG2 when it is on or
    ''' below the line from the top-right corner. Top triangle gives 0, bottom 1, left 2, right 3; x
    ''' below 1 and x = GAM_W give 2 and 3 directly, keeping both divisions away from zero. With
    ''' GAM_W = 1000 and GAM_H = 600, (500, 100) gives 0 and (100, 300) gives 2.
    ''' </summary>
    Private Function DrmFF(x1 As Single, y1 As Single) As Short
        Dim RDE1 As Short
        Dim RG1 As Short
        Dim RG2 As Short
        RDE1 = 1

        If x1 < 1 Then
            RDE1 = 2
        ElseIf x1 = GAM_W Then
            RDE1 = 3
        Else
            If y1 / x1 < (GAM_H / GAM_W) Then  '左枠外
                RG1 = 0
            Else
                RG1 = 1 '枠内
            End If
            If y1 / (GAM_W - x1) < (GAM_H / GAM_W) Then '右枠外
                RG2 = 0
            Else
                RG2 = 1 '枠内
            End If
            If RG1 = 0 And RG2 = 0 Then   '上枠外
                RDE1 = 0
            End If
            If RG1 = 1 And RG2 = 1 Then '枠内
                RDE1 = 1
            End If
            If RG1 = 1 And RG2 = 0 Then
                RDE1 = 2
            End If
            If RG1 = 0 And RG2 = 1 Then
                RDE1 = 3
            End If
        End If

        DrmFF = RDE1

    End Function
    Private Sub KZ_M5_Shown(sender As Object, e As EventArgs) Handles Me.Shown



    End Sub
End Class
