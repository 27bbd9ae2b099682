' Runs a picture-grid lottery draw on a form of up to 16 boxes. Each box is a PictureBox with a
' Label laid over it, and the label hides the image while it is visible. Load reads the settings,
' arranges the boxes in the grid chosen by GmType, fits the label fonts and loads the images. A
' click or Enter then calls DRM_Start, which blocks in MAINROLL's polling loop while the SyoriNo
' state moves from 1 to 9. Three timers move the box that shows its picture: TMR_SLT1 shuffles at
' random, TMR_SLT2 swaps among the SDX candidates, and TMR_BK3 flashes the result. The key and
' mouse handlers only set flags that the loop reads.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports KZ5.kuzisys
Imports KZ5.kuziuty

Public Class kz_m3

    Dim Test_Run As Boolean                 'テスト実行中フラグ

    Dim TxtNam(11) As String               'ラベル
    ''' <summary>
    ''' True from DRM_Start until the result is shown in phase 6. While it is true, Escape asks
    ''' before closing, and Tab or a right click skips the rest of the shuffle time.
    ''' </summary>
    Dim DRMACT As Boolean
    ''' <summary>
    ''' Index of the box currently showing its picture during a draw; from phase 6 on it holds the
    ''' result SDX.
    ''' </summary>
    Private NMX As Integer                          '選択された図柄
    ''' <summary>
    ''' Scratch value for TMR_SLT1's random pick, kept only until it differs from NMX.
    ''' </summary>
    Private NMX2 As Integer                         '選択された図柄
    ''' <summary>
    ''' Flash step for TMR_BK3, cycling 1, 2, 0 so that FCK1 entries 7, 8 and 6 are used in turn.
    ''' </summary>
    Private NMX3 As Integer                         '選択された図柄
    ''' <summary>
    ''' Box whose label MGSet3 hid last; the next MGSet3 call shows that label again. It starts at
    ''' 0.
    ''' </summary>
    Private PreNMX As Integer                       '前の選択図柄
    ''' <summary>
    ''' Millisecond counts from timeGetTime for the shuffle phase. 経過 is the seconds since 開始 plus
    ''' USETIME, and it also decides when the stop cursor appears.
    ''' </summary>
    Dim 開始, 停止, 経過
    ''' <summary>
    ''' Same timing for the reach phase (SyoriNo 4), compared with RehTime.
    ''' </summary>
    Dim 開始2, 停止2, 経過2
    ''' <summary>
    ''' Same timing for the flash phase (SyoriNo 7), compared with FrhTime.
    ''' </summary>
    Dim 開始3, 停止3, 経過3
    ''' <summary>
    ''' Seconds added to the shuffle's elapsed time. It is 0 at each MAINROLL start and 1201 after
    ''' Tab or a right click during a draw.
    ''' </summary>
    Private USETIME As Integer
    ''' <summary>
    ''' When true, the next mouse click only clears this flag. KeyDown also clears it, but only
    ''' after its Enter and Space handling.
    ''' </summary>
    Dim StpChkBrk As Boolean                        '停止キー操作
    ''' <summary>
    ''' Draw state from 1 to 9, advanced by MAINROLL and by the timer ticks.
    ''' </summary>
    Dim SyoriNo As Short                            'リールの進行状態
    Dim MSGCNT As Integer                           'キー処理カウント
    ''' <summary>
    ''' Stop request from Enter or a left click while UseStop is set; it ends the shuffle phase
    ''' early.
    ''' </summary>
    Dim KeySX As Boolean                            'キーを押した時の停止
    ''' <summary>
    ''' Forced end after a confirmed Escape; MAINROLL's loop closes the form when it sees this flag.
    ''' </summary>
    Dim FcEnd As Boolean                            '終了処理
    ''' <summary>
    ''' Cell size set by the GamenSet_BOX routines and used to stretch every label over its box.
    ''' </summary>
    Dim BoxWidth As Long
    Dim BoxHeight As Long
    ''' <summary>
    ''' Font size fitted for each label by GamenSet_TXT, reused by GamenSet_Str and GamenSet_TxtAll.
    ''' </summary>
    Dim PreFTSIZE(15) As Integer
    Dim PreTop(15) As Long
    Dim PreLeft(15) As Long
    ''' <summary>
    ''' UseStart allows a new draw. UseStop allows stopping the shuffle and is only turned on by
    ''' MAINROLL.
    ''' </summary>
    Dim UseStop, UseStart As Boolean
    ''' <summary>
    ''' Cursor stage: 1 at the start of a draw, 2 once the stop cursor is shown, 3 after the shuffle
    ''' ends.
    ''' </summary>
    Dim Iconlevel As Short
    ''' <summary>
    ''' Count of DISP_TM ticks in display mode during which no draw was running.
    ''' </summary>
    Dim DispCnt As Long
    ''' <summary>
    ''' Control names PIC0 to PIC15 and lb0 to lb15, filled in Load to look up the controls.
    ''' </summary>
    Dim TxtCtl1(15) As String
    Dim TxtCtl2(15) As String
    Dim TxtCtl3(15) As String
    ''' <summary>
    ''' Boxes and their labels by index. Load moves each label into its box, so a visible label
    ''' covers the image.
    ''' </summary>
    Dim pics1(15) As System.Windows.Forms.PictureBox
    Dim txts2(15) As System.Windows.Forms.Label
    Private Sub kz_m3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stops any playing sound before the form is released.
        Call kuziuty.SndSTP()
        Me.Dispose()
    End Sub
    Private Sub kz_m3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes at once when idle but asks first during a draw; a confirmed close also
        ' sets FcEnd so the running loop exits.
        If (e.KeyCode = Keys.Escape) Then
            If DRMACT = True Then
                Dim key As Long = MsgBox("強制終了しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "確認")
                If key = vbYes Then
                    FcEnd = True
                    CloseWhenIdle(Me)
                    Exit Sub
                End If
            Else
                CloseWhenIdle(Me)
                Exit Sub
            End If
        End If
        ' Stopping is checked first, so Enter during the shuffle never starts a second draw.
        If UseStop = True And KeyStpUse = True And e.KeyCode = Keys.Enter Then
            KeySX = True
        Else
            If UseStart = True Then
                ' Display mode runs by itself, so Enter and Space are ignored there.
                If e.KeyCode = Keys.Enter And DisPlayMode = False Then
                    Call DRM_Start()
                    Exit Sub
                ElseIf e.KeyCode = Keys.Space And DisPlayMode = False Then
                    Ata_hyo.ShowDialog()
                    Exit Sub
                End If
            End If
            If StpChkBrk = True Then
                StpChkBrk = False
            ElseIf e.KeyCode = Keys.Tab And DRMACT = True Then
                ' Pushes the shuffle's elapsed time past StpTime, unless StpTime is larger than
                ' 1201 seconds, so MAINROLL ends the shuffle on its next pass.
                USETIME = 1201
                If CntiStp = True Then Call CntiChange()
            Else
            End If
        End If
    End Sub

    Private Sub kz_m3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TyuSyu = 3
        ' Double buffering keeps the rapid label and picture swaps from flickering.
        SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)

        Dim i As Integer
        Dim Atapor As Long

        Try
            FcEnd = False
            Call kzmain.KanriRead()
            Call kzmain.DataRead()

            For i = 0 To 15
                TxtCtl1(i) = "PIC" & CStr(i)
                TxtCtl2(i) = "lb" & CStr(i)
            Next
            For i = 0 To 15
                pics1(i) = CType(Me.Controls(TxtCtl1(i)), PictureBox)
                txts2(i) = CType(Me.Controls(TxtCtl2(i)), Label)
            Next
            For i = 0 To 15
                ' Making each label a child of its box makes the label's coordinates relative to
                ' the box, which is why labels are later placed at 0,0.
                pics1(i).Controls.Add(txts2(i))
            Next
            Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")

            Randomize()
            NMX = CInt(Int(Kind * Rnd()))

            ' The timer settings are in hundredths of a second; for example, HyoInt 10 gives a 100
            ' ms shuffle step.
            TMR_SLT1.Interval = HyoInt * 10
            TMR_SLT2.Interval = HyoReach * 10
            TMR_BK3.Interval = DINT3 * 10

            Randomize()
            NMX = CInt(Int(Kind * Rnd()))
            DRMACT = False
            Test_Run = False
            ' Only the first Kind boxes are used; boxes from Kind to 15 are hidden.
            For i = 0 To Kind - 1
                txts2(i).Text = CStr(Kcnt1(i))
                txts2(i).ForeColor = ColorTranslator.FromWin32(C7_Win2)
                txts2(i).BackColor = ColorTranslator.FromWin32(C7_Win1)
                pics1(i).BackColor = ColorTranslator.FromWin32(C7_Win1)
            Next
            For i = Kind To 15
                txts2(i).Visible = False
                pics1(i).Visible = False
            Next i
            ' Each layout sizes and places a fixed set of boxes and sets BoxWidth and BoxHeight.
            ' GamenSet_TXT reads these, so the layout must run first.
            Select Case GmType
                Case 4
                    Call GamenSet_BOX4()
                Case 6
                    Call GamenSet_BOX6()
                Case 9
                    Call GamenSet_BOX9()
                Case 12
                    Call GamenSet_BOX12()
                Case 16
                    Call GamenSet_BOX16()
            End Select
            Call GamenSet_TXT()
            Call GamenSet_GRA()

            ' Hooks MouseDown on every nested control, because the boxes and labels cover the form
            ' and receive the clicks themselves.
            Call SetAll_Click(Me)
            If DisPlayMode = True Then
                Atapor = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", MsgBoxStyle.Information, "動作情報")
                DISP_TM.Enabled = True
            Else
                DISP_TM.Enabled = False
            End If
        Catch ex As Exception

            ' A load failure is reported, but the code below still runs and leaves the form ready
            ' to start.
            Atapor = MsgBox(ex.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try

        UseStop = False
        UseStart = True
        ' With no remaining count (Zansuu), the form closes right after loading.
        If Zansuu <= 0 Then
            Atapor = MsgBox("残り本数がありません。" & vbCrLf & "データをクリアしてください！" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Information, "終了")
            CloseWhenIdle(Me)
        End If

    End Sub
    Private Sub SetAll_Click(ctrl As Control)
        ' Walks the control tree depth first and adds AllControl_MouseDown to each descendant; the
        ' form itself gets no handler here.
        If (ctrl.HasChildren) Then
            Dim child As Control
            For Each child In ctrl.Controls
                SetAll_Click(child)
                AddHandler child.MouseDown, New MouseEventHandler(AddressOf AllControl_MouseDown)
            Next child
        End If
    End Sub
    Public Sub AllControl_MouseDown(sender As Object, e As MouseEventArgs)
        ' Clicks mirror the keys. A pending StpChkBrk swallows the click. A left click starts a
        ' draw or requests a stop. A right click skips the shuffle time during a draw, or opens
        ' Ata_hyo when idle and MSRight is set.
        If StpChkBrk = True Then
            StpChkBrk = False
        ElseIf UseStart = True And e.Button = Windows.Forms.MouseButtons.Left Then
            Call DRM_Start()
        ElseIf UseStop = True And e.Button = Windows.Forms.MouseButtons.Left Then
            KeySX = True
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And DRMACT = True Then
            USETIME = 1201
            If CntiStp = True Then Call CntiChange()
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And UseStart = True And MSRight = True Then
            Ata_hyo.ShowDialog()
        End If

    End Sub
    Private Sub GamenSet_GRA()
        Dim i As Integer
        Dim Atapor As Long
        On Error GoTo ERROR_FG
        ' Clears all images first so unused boxes stay blank, then loads one file per used box
        ' from PFNM.
        For i = 0 To 15
            pics1(i).Image = Nothing
        Next
        For i = 0 To Kind - 1
            pics1(i).Image = Image.FromFile(PFNM(i))
        Next
        Exit Sub
ERROR_FG:

        ' i still holds the index of the failing file, shown one-based; boxes after it get no
        ' image.
        Atapor = MsgBox("画像ファイルが不正です！" & vbCrLf & Str(i + 1) & "個目の読み込みでエラーになりました！", MsgBoxStyle.Critical, "読込エラー")

    End Sub
    Private Sub GamenSet_TXT()
        ' For each label, tries font sizes from 5 upward in steps of 10 until the text reaches the
        ' box height or width, then steps back by 10. For example, if 45 is the first size to
        ' reach the box, the label keeps 35.
        Dim i, maxcx As Integer
        Dim mwidth As Long
        Dim mheight As Long
        Dim mgap As Integer
        Dim Pre_TXTFTSIZE As Integer
        ' Box 0 is measured for every label; the BOX layouts give all boxes the same size.
        mwidth = pics1(0).Width
        mheight = pics1(0).Height
        mgap = 10
        For i = 0 To Kind - 1
            If C7_Win_Bold = True Then
                txts2(i).Font = New Drawing.Font(C7_Win_Name, 8.0!, Drawing.FontStyle.Bold)
            Else
                txts2(i).Font = New Drawing.Font(C7_Win_Name, 8.0!, Drawing.FontStyle.Regular)
            End If
            txts2(i).Left = 0
            txts2(i).Top = 0
            ' AutoSize lets the label's measured size follow the font during the search.
            txts2(i).AutoSize = True
            txts2(i).TextAlign = ContentAlignment.TopLeft
            '縦に入る最大フォントサイズ
            For maxcx = 5 To 500 Step 10
                If IsDBNull(txts2(i).Text) Then txts2(i).Text = "*"

                ' An empty label would not grow with the font, so a placeholder is measured
                ' instead and stays shown.
                If (txts2(i).Text = "") Then txts2(i).Text = "*"

                txts2(i).Font = New Drawing.Font(txts2(i).Font.FontFamily, maxcx, txts2(i).Font.Style)
                If txts2(i).Height >= mheight Then
                    Pre_TXTFTSIZE = (maxcx - mgap)
                    Exit For
                End If
                If txts2(i).Width >= mwidth Then
                    Pre_TXTFTSIZE = maxcx - mgap
                    Exit For

                End If
            Next

            txts2(i).Font = New Drawing.Font(txts2(i).Font.FontFamily, Pre_TXTFTSIZE, txts2(i).Font.Style)
            ' After the search, the label is stretched over the whole cell and its text centered.
            txts2(i).AutoSize = False
            txts2(i).TextAlign = ContentAlignment.MiddleCenter
            txts2(i).Left = 0
            txts2(i).Top = 0
            txts2(i).Width = CInt(BoxWidth)
            txts2(i).Height = CInt(BoxHeight)
            PreFTSIZE(i) = Pre_TXTFTSIZE
        Next i
    End Sub
    Private Sub GamenSet_Str()
        Dim i As Integer

        ' Restores every label to its own count text, saved font size and colors, undoing
        ' GamenSet_TxtAll and the flash colors before a new draw.
        For i = 0 To Kind - 1
            If C7_Win_Bold = True Then
                txts2(i).Font = New Drawing.Font(C7_Win_Name, CSng(PreFTSIZE(i)), Drawing.FontStyle.Bold)
            Else
                txts2(i).Font = New Drawing.Font(C7_Win_Name, CSng(PreFTSIZE(i)), Drawing.FontStyle.Regular)
            End If
            txts2(i).BackColor = ColorTranslator.FromWin32(C7_Win1)
            txts2(i).ForeColor = ColorTranslator.FromWin32(C7_Win2)
            txts2(i).Text = Kcnt1(i)

            txts2(i).Top = 0
            txts2(i).Left = 0
            txts2(i).Width = CInt(BoxWidth)
            txts2(i).Height = CInt(BoxHeight)

        Next i
    End Sub
    Private Sub GamenSet_TxtAll()
        Dim i As Integer

        ' Puts the result's text, at the result's fitted size, on every used label once the draw
        ' stops on NMX.
        For i = 0 To Kind - 1
            If C7_Win_Bold = True Then
                txts2(i).Font = New Drawing.Font(C7_Win_Name, CSng(PreFTSIZE(NMX)), Drawing.FontStyle.Bold)
            Else
                txts2(i).Font = New Drawing.Font(C7_Win_Name, CSng(PreFTSIZE(NMX)), Drawing.FontStyle.Regular)
            End If
            txts2(i).Text = Kcnt1(NMX)

            txts2(i).Top = 0
            txts2(i).Left = 0
            txts2(i).Width = CInt(BoxWidth)
            txts2(i).Height = CInt(BoxHeight)

        Next i
    End Sub
    Private Sub GamenSet_BOX4()
        Dim i As Integer
        ' Two by two, half the form each way; an 800 by 600 form gives 400 by 300 boxes. Boxes 0
        ' and 2 form the top row, and 3 and 1 the bottom row.
        Me.Left = 0
        Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        Dim BW As Long = CLng(GAM_W / 2)
        Dim BH As Long = CLng(GAM_H / 2)
        BoxWidth = BW
        BoxHeight = BH
        For i = 0 To 3
            pics1(i).Width = CInt(BW)
            pics1(i).Height = CInt(BH)
        Next
        pics1(0).Top = 0
        pics1(0).Left = 0
        pics1(1).Top = CInt(BH)
        pics1(1).Left = CInt(BW)
        pics1(2).Top = 0
        pics1(2).Left = CInt(BW)
        pics1(3).Top = CInt(BH)
        pics1(3).Left = 0
    End Sub
    Private Sub GamenSet_BOX6()
        Dim i As Integer
        ' Three columns by two rows: 4, 0, 2 on top and 3, 1, 5 below.
        Me.Left = 0
        Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        ' CLng rounds, so a width not divisible by 3 makes the cells not sum exactly to the form
        ' width; for example, 1000 gives 333 per cell.
        Dim BW As Long = CLng(GAM_W / 3)
        Dim BH As Long = CLng(GAM_H / 2)
        BoxWidth = BW
        BoxHeight = BH
        For i = 0 To 5
            pics1(i).Width = CInt(BW)
            pics1(i).Height = CInt(BH)
        Next
        pics1(4).Top = 0
        pics1(4).Left = 0
        pics1(0).Top = 0
        pics1(0).Left = CInt(BW)
        pics1(2).Top = 0
        pics1(2).Left = CInt(2 * BW)
        pics1(3).Top = CInt(BH)
        pics1(3).Left = 0
        pics1(1).Top = CInt(BH)
        pics1(1).Left = CInt(BW)
        pics1(5).Top = CInt(BH)
        pics1(5).Left = CInt(2 * BW)

    End Sub
    Private Sub GamenSet_BOX9()
        Dim i As Integer
        ' Three by three, row by row: 2, 5, 7; 3, 0, 6; 8, 1, 4.
        Me.Left = 0
        Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        Dim BW As Long = CLng(GAM_W / 3)
        Dim BH As Long = CLng(GAM_H / 3)
        BoxWidth = BW
        BoxHeight = BH
        ' Ten boxes are sized here, but box 9 is given no position.
        For i = 0 To 9
            pics1(i).Width = CInt(BW)
            pics1(i).Height = CInt(BH)
        Next
        pics1(2).Top = 0
        pics1(2).Left = 0
        pics1(5).Top = 0
        pics1(5).Left = CInt(BW)
        pics1(7).Top = 0
        pics1(7).Left = CInt(2 * BW)

        pics1(3).Top = CInt(BH)
        pics1(3).Left = 0
        pics1(0).Top = CInt(BH)
        pics1(0).Left = CInt(BW)
        pics1(6).Top = CInt(BH)
        pics1(6).Left = CInt(2 * BW)


        pics1(8).Top = CInt(2 * BH)
        pics1(8).Left = 0
        pics1(1).Top = CInt(2 * BH)
        pics1(1).Left = CInt(BW)
        pics1(4).Top = CInt(2 * BH)
        pics1(4).Left = CInt(2 * BW)


    End Sub
    Private Sub GamenSet_BOX12()
        Dim i As Integer
        ' Four columns by three rows: 2, 6, 10, 4; 9, 0, 1, 7; 5, 11, 8, 3.
        Me.Left = 0
        Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        Dim BW As Long = CLng(GAM_W / 4)
        Dim BH As Long = CLng(GAM_H / 3)
        BoxWidth = BW
        BoxHeight = BH

        For i = 0 To 11
            pics1(i).Width = CInt(BW)
            pics1(i).Height = CInt(BH)
        Next

        pics1(2).Top = 0
        pics1(6).Top = 0
        pics1(10).Top = 0
        pics1(4).Top = 0

        pics1(2).Left = 0
        pics1(6).Left = CInt(BW)
        pics1(10).Left = CInt(2 * BW)
        pics1(4).Left = CInt(3 * BW)

        pics1(9).Top = CInt(BH)
        pics1(0).Top = CInt(BH)
        pics1(1).Top = CInt(BH)
        pics1(7).Top = CInt(BH)

        pics1(9).Left = 0
        pics1(0).Left = CInt(BW)
        pics1(1).Left = CInt(2 * BW)
        pics1(7).Left = CInt(3 * BW)

        pics1(5).Top = CInt(2 * BH)
        pics1(11).Top = CInt(2 * BH)
        pics1(8).Top = CInt(2 * BH)
        pics1(3).Top = CInt(2 * BH)

        pics1(5).Left = 0
        pics1(11).Left = CInt(BW)
        pics1(8).Left = CInt(2 * BW)
        pics1(3).Left = CInt(3 * BW)

    End Sub
    Private Sub GamenSet_BOX16()
        Dim i As Integer
        ' Four by four: 8, 5, 6, 10; 14, 0, 3, 13; 12, 2, 1, 15; 11, 7, 4, 9.
        Me.Left = 0
        Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(C7_Win1)
        Dim BW As Long = CLng(GAM_W / 4)
        Dim BH As Long = CLng(GAM_H / 4)
        BoxWidth = BW
        BoxHeight = BH

        For i = 0 To 15
            pics1(i).Width = CInt(BW)
            pics1(i).Height = CInt(BH)
        Next

        pics1(8).Top = 0
        pics1(5).Top = 0
        pics1(6).Top = 0
        pics1(10).Top = 0

        pics1(8).Left = 0
        pics1(5).Left = CInt(BW)
        pics1(6).Left = CInt(2 * BW)
        pics1(10).Left = CInt(3 * BW)

        pics1(14).Top = CInt(BH)
        pics1(0).Top = CInt(BH)
        pics1(3).Top = CInt(BH)
        pics1(13).Top = CInt(BH)

        pics1(14).Left = 0
        pics1(0).Left = CInt(BW)
        pics1(3).Left = CInt(2 * BW)
        pics1(13).Left = CInt(3 * BW)

        pics1(12).Top = CInt(2 * BH)
        pics1(2).Top = CInt(2 * BH)
        pics1(1).Top = CInt(2 * BH)
        pics1(15).Top = CInt(2 * BH)

        pics1(12).Left = 0
        pics1(2).Left = CInt(BW)
        pics1(1).Left = CInt(2 * BW)
        pics1(15).Left = CInt(3 * BW)

        pics1(11).Top = CInt(3 * BH)
        pics1(7).Top = CInt(3 * BH)
        pics1(4).Top = CInt(3 * BH)
        pics1(9).Top = CInt(3 * BH)

        pics1(11).Left = 0
        pics1(7).Left = CInt(BW)
        pics1(4).Left = CInt(2 * BW)
        pics1(9).Left = CInt(3 * BW)

    End Sub
    '-----------------------------------------------
    'キー処理
    '-----------------------------------------------
    Private Sub DRM_Start()
        ' Starts one draw: checks the hardware key and the remaining count, resets the labels,
        ' adjusts the odds, writes the log, then runs MAINROLL. MAINROLL returns only once the
        ' draw is finished or the form is closing.
        Dim Atapor As Long
        If TESTver = False Then
            ' Outside the trial build, a failed hardware key check ends the draw and closes the
            ' form.
            If (Superkeyut.KuziraDousaKey("Keyチェック") = True) Then
                Atapor = MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & "抽選を終了します!", MsgBoxStyle.Critical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If
        ' Locks out start and stop input until MAINROLL allows stopping.
        DRMACT = True
        UseStart = False
        UseStop = False
        Iconlevel = 1
        Me.Cursor = Cursors.No
        GamenSet_Str()
        Randomize()
        ' In the trial build, each draw has a 1 in 7 chance of a notice that raises TEST_cnt. A
        ' second notice follows with chance 1 in (10 minus TEST_cnt), and once TEST_cnt reaches 10
        ' the program ends.
        If TESTver = True Then
            If Int(7 * Rnd()) = 0 Then
                Atapor = MsgBox("このソフトは試用版です。" & vbCrLf & "製品のご購入方法はヘルプをご覧ください。", MsgBoxStyle.Critical, "制限")
                TEST_cnt = TEST_cnt + 1
                If Int(Rnd() * (10 - TEST_cnt)) = 0 Then
                    Atapor = MsgBox("このソフトは試用版です。" & vbCrLf & "試用の範囲を越えた使用はできません。", MsgBoxStyle.Critical, "制限")
                End If
            End If
            If TEST_cnt >= 10 Then
                Atapor = MsgBox("試用版の連続使用はできません。正規の製品をご購入してください。 " & vbCrLf & "使用しない場合はソフトを消去してください。" & vbCrLf & "処理を終了します。", MsgBoxStyle.Critical, "制限")
                End
            End If
        End If

        If Zansuu <= 0 Then
            Atapor = MsgBox("残り本数がなくなりました。" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Information, "終了")
            Me.Close()
            Exit Sub
        End If

        Call 確率ADJ()
        If (LogUse = True) Then Call LogWrite()

        ' A stop request left from the previous draw is cleared so the shuffle runs its full time.
        KeySX = False

        Call MAINROLL()
        If FcEnd = True Then Exit Sub

        Exit Sub

    End Sub

    '-----------------------------------------------
    ' ＤＲＩＭＭＹ表示メインロール
    '-----------------------------------------------

    Private Sub MAINROLL()
        ' Runs the draw as a state machine on SyoriNo, polling every 10 ms: 1 shuffle until
        ' StpTime or a stop request; 2 wait for a TMR_SLT1 tick; 3 choose the reach or the result;
        ' 4 reach until RehTime; 5 wait for TMR_SLT2; 6 show the result SDX; 7 flash until
        ' FrhTime; 8 wait for TMR_BK3; 9 leave. Afterwards it holds for FrzTime seconds and
        ' returns to the ready state.
        Dim Pls As Long
        SyoriNo = 1
        USETIME = 0
        開始 = timeGetTime
        TMR_SLT1.Enabled = True
        Call SndGO(0)

        Do
            If SyoriNo = 1 Then
                停止 = timeGetTime
                経過 = CDbl(USETIME) + (CDbl(停止) - CDbl(開始)) / 1000
                ' For example, with StpTime 5 the shuffle ends on the first pass at least 5
                ' seconds after 開始, or at once after Tab or a right click has set USETIME to 1201.
                If (経過 >= StpTime Or KeySX = True) And SyoriNo = 1 Then
                    SyoriNo = 2
                End If
            End If
            If SyoriNo = 3 Then
                ' StpReachsyu 0 means no reach phase, so the result is shown directly.
                If StpReachsyu = 0 Then
                    NMX = SDX
                    SyoriNo = 6
                Else
                    開始2 = timeGetTime
                    TMR_SLT2.Enabled = True
                    Call SndSTP()
                    Call SndGO(4)
                    SyoriNo = 4
                End If
            End If
            If SyoriNo = 4 Then
                停止2 = timeGetTime
                経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                If 経過2 >= RehTime Then
                    SyoriNo = 5
                End If
            End If


            ' DRMACT clears here, so from the result on, Escape closes without asking and Tab no
            ' longer has an effect.
            If SyoriNo = 6 Then
                TMR_BK3.Enabled = False

                DRMACT = False
                NMX = SDX
                ' Shows the result box's picture and puts its text on all labels; the sound index
                ' is the result's Kcnt2 value plus one.
                Pls = MGSet3(NMX)
                Call GamenSet_TxtAll()
                Call SndSTP()
                Call SndGO(Kcnt2(SDX) + 1)
                ' With StpFrsh off there is no flash, and the loop exits on this same pass.
                If StpFrsh = True Then
                    開始3 = timeGetTime
                    TMR_BK3.Enabled = True
                    SyoriNo = 7
                Else
                    SyoriNo = 9
                End If
            End If
            If SyoriNo = 7 Then
                停止3 = timeGetTime
                経過3 = (CDbl(停止3) - CDbl(開始3)) / 1000
                If 経過3 >= FrhTime Then
                    SyoriNo = 8
                End If

            End If

            ' Sleeping and then pumping messages lets the timer ticks and input handlers run
            ' inside this loop; the ticks alone move the state from 2, 5 and 8.
            System.Threading.Thread.Sleep(10)
            System.Windows.Forms.Application.DoEvents()
            If FcEnd = True Then
                Me.Close()
                Exit Sub
            End If

            ' Stopping is offered once, after the shuffle has run more than one second, and only
            ' if KeyStpUse is set.
            If 経過 > 1 And Iconlevel = 1 And KeyStpUse = True Then
                Iconlevel = 2
                UseStop = True
                Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")
            End If
            ' From phase 2 on, stop input is closed again.
            If SyoriNo >= 2 Then
                Me.Cursor = Cursors.No
                Iconlevel = 3
                UseStop = False
            End If
            If SyoriNo = 9 Then
                Exit Do
            End If
        Loop
        Me.Cursor = Cursors.No
        ' Holds the result for FrzTime seconds; the return value is not used.
        If TMwaitMM(1000 * FrzTime) = True Then
        End If
        ' PreNMX already equals NMX, so this call leaves the result's label hidden and its picture
        ' shown.
        Pls = MGSet3(NMX)

        DRMACT = False
        KeySX = False
        UseStart = True
        Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")
        DRMACT = False
        ' Display mode turns its timer back on for the next automatic draw.
        If DisPlayMode = True Then DISP_TM.Enabled = True

    End Sub
    Function MGSet3(ByVal NM As Integer) As Long
        ' Makes box NM the one showing its picture: the previous box's label covers its image
        ' again, and NM's label is hidden. It always returns 0.
        txts2(PreNMX).Visible = True
        txts2(NM).Visible = False
        PreNMX = NM
        Return 0

    End Function
    '処理３ １００ｍｓ単位の動き
    Private Sub TMR_SLT1_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_SLT1.Tick

        Dim Pls As Long
        ' Each tick restores the shown box and moves to a random different box, so no box shows
        ' twice in a row. Kind must be at least 2 for the pick loop to end.
        Pls = MGSet3(NMX)

        Randomize()
        Do
            NMX2 = CInt(Int(Rnd() * Kind))
            If NMX2 <> NMX Then Exit Do
        Loop
        NMX = NMX2
        Pls = MGSet3(NMX)
        ' The tick performs the step from 2 to 3, so the shuffle stops on the box it just moved
        ' to.
        If SyoriNo = 2 Then
            TMR_SLT1.Enabled = False
            SyoriNo = 3
        End If

    End Sub
    ''' <summary>
    ''' Reach step. With StpReachsyu 1, the shown box alternates between SDX and SDX2. With 2, it
    ''' cycles SDX, SDX2, SDX3 and back, and any other box jumps to SDX; for example, from SDX3 the
    ''' next tick shows SDX.
    ''' </summary>
    Private Sub TMR_SLT2_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_SLT2.Tick
        Dim Pls As Long
        Pls = MGSet3(NMX)
        If (StpReachsyu = 1) Then
            If NMX = SDX Then
                NMX = SDX2
            Else
                NMX = SDX
            End If
        End If
        If (StpReachsyu = 2) Then
            Select Case NMX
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
        Pls = MGSet3(NMX)
        ' Performs the step from 5 to 6; the box shown now may be a candidate other than SDX, and
        ' phase 6 replaces it with SDX.
        If SyoriNo = 5 Then
            TMR_SLT2.Enabled = False
            SyoriNo = 6
        End If

    End Sub
    Private Sub TMR_BK3_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_BK3.Tick
        ' Flash step: NMX3 cycles through 1, 2 and 0, coloring the result's label with FCK1
        ' entries 7, 8 and 6 in turn.
        If NMX3 < 2 Then
            NMX3 += 1
        Else
            NMX3 = 0
        End If
        Dim Pls As Long
        ' The drawn box's label flashes over its picture, which MGSet3 shows again when it ends.
        txts2(NMX).Visible = True
        txts2(NMX).ForeColor = ColorTranslator.FromWin32(FCK1((NMX3 + 6)))
        ' Performs the step from 8 to 9 and hides the result's label again.
        If SyoriNo = 8 Then
            TMR_BK3.Enabled = False
            SyoriNo = 9
            Pls = MGSet3(NMX)
        End If

    End Sub

    Private Sub DISP_TM_Tick(sender As System.Object, e As System.EventArgs) Handles DISP_TM.Tick
        ' In display mode, a draw starts on the fourth tick in a row that finds no draw running;
        ' any tick during a draw resets the count.
        If DRMACT = True Then
            DispCnt = 0
        ElseIf DispCnt >= 3 Then
            ' The timer stops first because DRM_Start blocks inside MAINROLL, whose message
            ' pumping would otherwise let this tick run again. MAINROLL turns the timer back on
            ' when the draw ends.
            DISP_TM.Enabled = False
            Call DRM_Start()
            DispCnt = 0
            Exit Sub

        End If
        DispCnt += 1
    End Sub
End Class
