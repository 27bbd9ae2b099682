''' <summary>
''' Runs an animated draw over a grid of up to 16 cells, each a picture box with a centred label,
''' and shows which cell it lands on. The highlight hops at random between cells, may alternate
''' among SDX, SDX2 and SDX3 for a reach phase, settles on SDX, can flash, then is frozen in the
''' final style. A start from a key, a mouse click or the display-mode timer enters DRM_Start and
''' then MAINROLL, which polls the state number SyoriNo while the three Tick handlers move the
''' highlight and perform some of the state changes. NMX (the lit cell), SyoriNo and the flags
''' DRMACT, UseStart, UseStop, KeySX and FcEnd are shared by all of these. kz_m2_Load must run
''' first, because it fills pics1 and txts2, which every other method indexes.
''' </summary>
Public Class kz_m2
    Dim Test_Run As Boolean
    Dim TxtNam(11) As String
    ''' <summary>
    ''' True from DRM_Start until MAINROLL finishes. While it is set, Escape asks for confirmation,
    ''' Tab or a right click forces the stop, and DISP_TM does not count toward an automatic start.
    ''' </summary>
    Dim DRMACT As Boolean
    ''' <summary>
    ''' Index of the lit cell. Each Tick handler resets this cell to style 0 before choosing the
    ''' next one, so only one cell is ever highlighted.
    ''' </summary>
    Dim NMX As Integer
    Dim NMX2 As Integer
    ''' <summary>
    ''' Position in the three-colour flash cycle, always 0, 1 or 2, offset by 6 into BCK1 and FCK1.
    ''' </summary>
    Dim NMX3 As Integer
    ''' <summary>
    ''' These Object fields hold timeGetTime readings. MAINROLL converts them with CDbl and divides
    ''' the difference by 1000 to get seconds.
    ''' </summary>
    Dim 開始 As Object
    Dim 停止 As Object
    Dim 経過 As Object
    Dim 開始2 As Object
    Dim 停止2 As Object
    Dim 経過2 As Object
    Dim 開始3 As Object
    Dim 停止3 As Object
    Dim 経過3 As Object
    ''' <summary>
    ''' Seconds added to the phase-1 elapsed time. A forced break sets it to 1201 so that the
    ''' StpTime check passes on the next pass whenever StpTime is below that value.
    ''' </summary>
    Dim USETIME As Integer
    ''' <summary>
    ''' When set, the next key or mouse press only clears it and does nothing else.
    ''' </summary>
    Dim StpChkBrk As Boolean
    ''' <summary>
    ''' Draw state: 1 spinning, 2 stop requested, 3 reach decision, 4 reach running, 5 reach ending,
    ''' 6 settle on SDX, 7 flashing, 8 flash ending, 9 done.
    ''' </summary>
    Dim SyoriNo As Short
    Dim MSGCNT As Integer
    ''' <summary>
    ''' Manual stop request. MAINROLL acts on it only while SyoriNo is 1.
    ''' </summary>
    Dim KeySX As Boolean
    ''' <summary>
    ''' Forced-end flag. The MAINROLL loop closes the form on its next pass when it is set.
    ''' </summary>
    Dim FcEnd As Boolean
    Dim UseStop As Boolean
    Dim UseStart As Boolean
    ''' <summary>
    ''' Cursor stage: 1 after start, 2 once the stop cursor is shown, 3 once stopping has begun.
    ''' This keeps the stop cursor from being created again on every pass.
    ''' </summary>
    Dim Iconlevel As Short
    ''' <summary>
    ''' Number of DISP_TM ticks counted while no draw is running.
    ''' </summary>
    Dim DispCnt As Integer
    ''' <summary>
    ''' Control names "PIC0".."PIC15" and "lb0".."lb15", used to look up the designer controls by
    ''' name into pics1 and txts2.
    ''' </summary>
    Dim TxtCtl1(16) As String
    Dim TxtCtl2(16) As String
    Dim pics1(16) As PictureBox
    Dim txts2(16) As Label

    Private Sub kz_m2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sound is stopped before the form is disposed, so audio started by SndGO does not outlive
        ' the form.
        SndSTP()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Keys are checked in a fixed priority: Escape, then Enter as stop, then Enter/Space as start
    ''' or history, then the swallow flag, then Tab as forced break. The first match exits.
    ''' </summary>
    Private Sub kz_m2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ANS As Long

        If e.KeyCode = Keys.Escape Then
            ' During a draw, a confirmed Escape also sets FcEnd, which the running MAINROLL loop
            ' picks up after its DoEvents call.
            If DRMACT Then
                ANS = MsgBox("強制終了しますか？", vbYesNo + vbCritical + vbQuestion, "確認")
                If ANS = vbYes Then
                    FcEnd = True
                    CloseWhenIdle(Me)
                    Exit Sub
                End If
            Else
                CloseWhenIdle(Me)
                Exit Sub
            End If

        End If

        ' This check comes before the start branch, and UseStop only becomes true more than one
        ' second into spinning, so an early Enter neither stops nor restarts the draw.
        If UseStop And KeyStpUse And e.KeyCode = Keys.Enter Then
            KeySX = True
            Exit Sub
        End If

        If UseStart Then
            If e.KeyCode = Keys.Enter And Not kzmain.DisPlayMode Then
                DRM_Start()
                Exit Sub
            End If
            If e.KeyCode = Keys.Space And Not kzmain.DisPlayMode Then
                Ata_hyo.ShowDialog()
                Exit Sub
            End If
        End If
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If

        ' The forced break jumps the phase-1 timer past StpTime. It has no effect in later states,
        ' because only SyoriNo 1 reads USETIME.
        If e.KeyCode = Keys.Tab And DRMACT Then      '反転処理時の強制ブレークスルー
            USETIME = 1201
            If CntiStp Then CntiChange()

        End If

    End Sub


    Private Sub kz_m2_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        kzmain.TyuSyu = 2

        ' Double buffering with user painting reduces flicker while the timers recolour cells many
        ' times a second.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Try
            FcEnd = False

            KanriRead()
            DataRead()

            Dim IX As Integer


            ' The labels and picture boxes are found by their designer names, so the form must
            ' contain PIC0..PIC15 and lb0..lb15.
            For IX = 0 To 15                      'ピクチャボックスとラベルをセット
                TxtCtl1(IX) = "PIC" & CStr(IX)
                TxtCtl2(IX) = "lb" & CStr(IX)
            Next

            For IX = 0 To 15
                pics1(IX) = CType(Controls(TxtCtl1(IX)), PictureBox)
                txts2(IX) = CType(Controls(TxtCtl2(IX)), Label)
            Next
            For IX = 0 To 15
                ' Each label becomes a child of its cell, so its Left and Top are relative to that
                ' cell, and SetAll_Click reaches it through the cell.
                pics1(IX).Controls.Add(txts2(IX))
            Next
            'MM繰り返し時間を設定 ********100分の1秒の単位に統一    255*10=2550
            TMR_SLT1.Interval = HyoInt * 10

            ' Like the slot interval above, HyoReach is in hundredths of a second. For example, 30
            ' gives a 300 ms reach tick.
            TMR_SLT2.Interval = HyoReach * 10               'リーチの繰り返しタイマーをセット

            Randomize()                                     '乱数初期設定
            ' Rnd is in [0,1), so NMX falls in 0..Kind-1. For example, Kind 9 and Rnd 0.5 give
            ' cell 4.
            NMX = Int(Kind * Rnd())         'タイマー制御用乱数を設定
            TMR_BK3.Interval = DINT3 * 10

            DRMACT = False
            Test_Run = False
            Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")


            ' Only cells 0..Kind-1 stay visible. For example, Kind 6 hides PIC6..PIC15.
            For IX = Kind To 15                       '使わないカウントボックスを消す
                pics1(IX).Visible = False
                txts2(IX).Visible = False
            Next

            For IX = 0 To Kind - 1
                txts2(IX).Text = Kcnt1(IX)
                txts2(IX).ForeColor = ColorTranslator.FromWin32(Col_Win2)
                pics1(IX).BackColor = ColorTranslator.FromWin32(Col_Win1)
            Next

            ' A GmType other than 4, 6, 9, 12 or 16 leaves the designer layout unchanged.
            Select Case GmType
                Case Is = 4
                    GamenSet_BOX4()
                Case Is = 6
                    GamenSet_BOX6()
                Case Is = 9
                    GamenSet_BOX9()
                Case Is = 12
                    GamenSet_BOX12()
                Case Is = 16
                    GamenSet_BOX16()
            End Select

            ' This must follow the grid layout, because the font fitting measures pics1(0) after
            ' it has been resized.
            GamenSet_TXT()                              '表示の基本の文字を設定
            SetAll_Click(Me)                              '処理中はマウス操作を禁止する

            If DisPlayMode = True Then                     'ディスプレイモードで実行
                Dim ANS As Long
                ANS = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", vbInformation, "情報")
                DISP_TM.Enabled = True
            Else
                DISP_TM.Enabled = False
            End If


        Catch ex As Exception
            Dim ANS As Long
            ANS = MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try

        UseStop = False
        UseStart = True                        '抽選の開始ができる！

        ' With nothing left to draw, the form closes right after loading.
        If Zansuu <= 0 Then
            Dim ANS2 As Long
            ANS2 = MsgBox("残り本数がありません。" & vbCrLf & _
                          "データをクリアしてください！" & vbCrLf & _
                          "ソフトを終了します。", vbInformation, "終了")
            CloseWhenIdle(Me)
        End If


    End Sub

    ''' <summary>
    ''' Finds, for each visible cell, the largest font size that fits, and centres the label. The
    ''' same size is used for all three styles through MGSet.
    ''' </summary>
    Private Sub GamenSet_TXT()                                           '描画サイズと図の大きさにあわせ文字を配置するプロシジャ - - - -
        Dim PicHeight As Long = pics1(0).Height
        Dim PicWidth As Long = pics1(0).Width
        Dim TenmetH, TSizeX As Integer
        Dim ICLI As Integer
        Dim ModChr As Integer
        If BF_Italic(0) = False Then
            ModChr = 5
        Else                                                            '斜体の場合幅に空きができる
            ModChr = 20
        End If

        For ICLI = 0 To Kind - 1
            If BF_Bold(0) Then
                txts2(ICLI).Font = New Font(BF_Name(0), 8, FontStyle.Bold)
            Else
                txts2(ICLI).Font = New Font(BF_Name(0), 8, FontStyle.Regular)
            End If

            txts2(ICLI).Left = 0
            txts2(ICLI).Top = 0
            ' Sizes grow 5, 15, …, 795, and the loop stops at the first size where the label
            ' reaches the cell's height or width. This works only if the label resizes with its
            ' font. Example: with a 200-pixel cell reached at size 105, TenmetH becomes 100, or 85
            ' in italic.
            For TSizeX = 5 To 800 Step 10                                 '文字サイズをだんだん大きくして適正な文字サイズを求める

                ' An empty label would never grow, so "*" is used in its place.
                If IsDBNull(txts2(ICLI).Text) Then
                    txts2(ICLI).Text = "*"
                End If
                If txts2(ICLI).Text = "" Then
                    txts2(ICLI).Text = "*"
                End If
                txts2(ICLI).Font = New Font(txts2(ICLI).Font.FontFamily, TSizeX, txts2(ICLI).Font.Style)
                If txts2(ICLI).Height >= PicHeight Then
                    TenmetH = TSizeX - ModChr                            '文字の高さがセル内の高さになったらその文字サイズを記録
                    Exit For
                End If
                If txts2(ICLI).Width >= PicWidth Then
                    TenmetH = TSizeX - ModChr                            '文字の幅がセル内の幅になったらその文字サイズを記録
                    Exit For
                End If

            Next

            ' TenmetH is not reset for each cell, so if no size up to 795 fills a cell, the
            ' previous cell's size is used.
            txts2(ICLI).Font = New Font(txts2(ICLI).Font.FontFamily, CInt(TenmetH), txts2(ICLI).Font.Style)        '記録した適正文字サイズをセット
            ' Example: a cell 300 wide and a label 120 wide give Left = 90.
            txts2(ICLI).Left = CInt((PicWidth - txts2(ICLI).Width) / 2)         '文字の中央を計算によりもとめ左右センタリング
            txts2(ICLI).Top = CInt((PicHeight - txts2(ICLI).Height) / 2)        '文字の中央を計算によりもとめ上下センタリング

        Next

    End Sub

    ''' <summary>
    ''' Lays out a 2×2 grid. CLng rounds half to even, so GAM_W 1025 gives cells 512 wide. Indices
    ''' are not in row order: 0 and 2 form the top row, 3 and 1 the bottom row.
    ''' </summary>
    Private Sub GamenSet_BOX4()
        Me.Left = 0 : Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)
        Dim ICL As Integer
        Dim cellW As Long = CLng(GAM_W / 2)
        Dim cellH As Long = CLng(GAM_H / 2)
        For ICL = 0 To 3
            pics1(ICL).Width = cellW
            pics1(ICL).Height = cellH
            pics1(ICL).BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        Next

        pics1(0).Top = 0 : pics1(0).Left = 0
        pics1(1).Top = cellH : pics1(1).Left = cellW
        pics1(2).Top = 0 : pics1(2).Left = cellW
        pics1(3).Top = cellH : pics1(3).Left = 0
    End Sub

    ''' <summary>
    ''' Lays out a 3×2 grid with rows 4,0,2 and 3,1,5.
    ''' </summary>
    Private Sub GamenSet_BOX6()
        Me.Left = 0 : Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)

        Dim ICL As Integer
        Dim cellW As Long = CLng(GAM_W / 3)
        Dim cellH As Long = CLng(GAM_H / 2)
        For ICL = 0 To 5
            pics1(ICL).Width = cellW
            pics1(ICL).Height = cellH
            pics1(ICL).BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        Next

        pics1(4).Top = 0 : pics1(4).Left = 0
        pics1(0).Top = 0 : pics1(0).Left = cellW
        pics1(2).Top = 0 : pics1(2).Left = 2 * cellW
        pics1(3).Top = cellH : pics1(3).Left = 0
        pics1(1).Top = cellH : pics1(1).Left = cellW
        pics1(5).Top = cellH : pics1(5).Left = 2 * cellW

    End Sub

    ''' <summary>
    ''' Lays out a 3×3 grid with rows 2,5,7 / 3,0,6 / 8,1,4, which puts cell 0 in the centre.
    ''' </summary>
    Private Sub GamenSet_BOX9()

        Me.Left = 0 : Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)

        Dim ICL As Integer
        Dim cellW As Long = CLng(GAM_W / 3)
        Dim cellH As Long = CLng(GAM_H / 3)
        For ICL = 0 To 9
            pics1(ICL).Width = cellW
            pics1(ICL).Height = cellH
            pics1(ICL).BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        Next

        pics1(2).Top = 0 : pics1(2).Left = 0
        pics1(5).Top = 0 : pics1(5).Left = cellW
        pics1(7).Top = 0 : pics1(7).Left = 2 * cellW
        pics1(3).Top = cellH : pics1(3).Left = 0
        pics1(0).Top = cellH : pics1(0).Left = cellW
        pics1(6).Top = cellH : pics1(6).Left = 2 * cellW
        pics1(8).Top = 2 * cellH : pics1(8).Left = 0
        pics1(1).Top = 2 * cellH : pics1(1).Left = cellW
        pics1(4).Top = 2 * cellH : pics1(4).Left = 2 * cellW

    End Sub

    ''' <summary>
    ''' Lays out a 4×3 grid with rows 2,6,10,4 / 9,0,1,7 / 5,11,8,3.
    ''' </summary>
    Private Sub GamenSet_BOX12()

        Me.Left = 0 : Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)

        Dim ICL As Integer
        Dim cellW As Long = CLng(GAM_W / 4)
        Dim cellH As Long = CLng(GAM_H / 3)
        For ICL = 0 To 11
            pics1(ICL).Width = cellW
            pics1(ICL).Height = cellH
            pics1(ICL).BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        Next

        pics1(2).Top = 0 : pics1(6).Top = 0 : pics1(10).Top = 0 : pics1(4).Top = 0
        pics1(2).Left = 0 : pics1(6).Left = cellW : pics1(10).Left = 2 * cellW : pics1(4).Left = 3 * cellW
        pics1(9).Top = cellH : pics1(0).Top = cellH : pics1(1).Top = cellH : pics1(7).Top = cellH
        pics1(9).Left = 0 : pics1(0).Left = cellW : pics1(1).Left = 2 * cellW : pics1(7).Left = 3 * cellW
        pics1(5).Top = 2 * cellH : pics1(11).Top = 2 * cellH : pics1(8).Top = 2 * cellH : pics1(3).Top = 2 * cellH
        pics1(5).Left = 0 : pics1(11).Left = cellW : pics1(8).Left = 2 * cellW : pics1(3).Left = 3 * cellW

    End Sub

    ''' <summary>
    ''' Lays out a 4×4 grid with rows 8,5,6,10 / 14,0,3,13 / 12,2,1,15 / 11,7,4,9.
    ''' </summary>
    Private Sub GamenSet_BOX16()

        Me.Left = 0 : Me.Top = 0
        Me.Width = CInt(GAM_W)
        Me.Height = CInt(GAM_H)
        Me.BackColor = ColorTranslator.FromWin32(Col_Win1)


        Dim ICL As Integer
        Dim cellW As Long = CLng(GAM_W / 4)
        Dim cellH As Long = CLng(GAM_H / 4)
        For ICL = 0 To 15
            pics1(ICL).Width = cellW
            pics1(ICL).Height = cellH
            pics1(ICL).BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        Next

        pics1(8).Top = 0 : pics1(5).Top = 0 : pics1(6).Top = 0 : pics1(10).Top = 0
        pics1(8).Left = 0 : pics1(5).Left = cellW : pics1(6).Left = 2 * cellW : pics1(10).Left = 3 * cellW
        pics1(14).Top = cellH : pics1(0).Top = cellH : pics1(3).Top = cellH : pics1(13).Top = cellH
        pics1(14).Left = 0 : pics1(0).Left = cellW : pics1(3).Left = 2 * cellW : pics1(13).Left = 3 * cellW
        pics1(12).Top = 2 * cellH : pics1(2).Top = 2 * cellH : pics1(1).Top = 2 * cellH : pics1(15).Top = 2 * cellH
        pics1(12).Left = 0 : pics1(2).Left = cellW : pics1(1).Left = 2 * cellW : pics1(15).Left = 3 * cellW
        pics1(11).Top = 3 * cellH : pics1(7).Top = 3 * cellH : pics1(4).Top = 3 * cellH : pics1(9).Top = 3 * cellH
        pics1(11).Left = 0 : pics1(7).Left = cellW : pics1(4).Left = 2 * cellW : pics1(9).Left = 3 * cellW

    End Sub

    ''' <summary>
    ''' Recursively attaches the same MouseDown handler to every descendant control, but not to the
    ''' form itself. Each call adds another handler, so calling it twice would double every click.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As Control)   '処理中はマウス操作を禁止する' 全てのコントロールを列挙

        If ctrl.HasChildren Then
            For Each child As Control In ctrl.Controls

                SetAll_Click(child)
                AddHandler child.MouseDown, AddressOf AllControl_MouseDown
            Next
        End If
    End Sub

    ''' <summary>
    ''' A left click starts the draw when UseStart is set, or requests the stop when UseStop is set.
    ''' A right click forces the break during a draw, and otherwise opens the history dialog when
    ''' MSRight allows it.
    ''' </summary>
    Sub AllControl_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) '処理中のマウス操作を禁止するのイベントマウスダウン

        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If

        If UseStart And e.Button = Windows.Forms.MouseButtons.Left Then
            DRM_Start()
            Exit Sub
        End If

        If UseStop And e.Button = Windows.Forms.MouseButtons.Left Then
            KeySX = True
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Right And DRMACT Then      '反転処理時の強制ブレークスルー
            USETIME = 1201


            If CntiStp Then CntiChange()

            Exit Sub

        End If

        If e.Button = Windows.Forms.MouseButtons.Right And UseStart And MSRight Then
            Ata_hyo.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Each call has a 20% chance of a notice. The fifth notice closes the form.
    ''' </summary>
    Private Sub MSGHYO()
        Dim MSG As Short
        Randomize()
        If TESTver Then
            If Rnd() < 0.2 Then
                MSG = CShort(MsgBox("このソフトは試用版です。正規のＩＤを取得してください。 " & Chr(13) & Chr(10) & "ＩＤの取得方法はヘルプをご覧ください。",
                         vbCritical, "制限"))
                MSGCNT += 1
                If MSGCNT >= 5 Then
                    MSG = CShort(MsgBox("試用制限を超えました。処理を終了します。", vbCritical, "制限"))
                    Me.Close()
                Else

                End If
            Else

            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' Runs the whole draw on the UI thread as a polling loop. Sleep(10) followed by DoEvents lets
    ''' the timer ticks and input handlers run between passes. SyoriNo is advanced partly here (1→2,
    ''' 3→4 or 6, 4→5, 6→7 or 9, 7→8) and partly in the Tick handlers (2→3, 5→6, 8→9).
    ''' </summary>
    Private Sub MAINROLL()

        Dim IX As Long
        Dim MGX As Boolean

        SyoriNo = 1
        USETIME = 0
        開始 = timeGetTime()          '抽選動作繰り返し制御タイマー起動

        TMR_SLT1.Enabled = True
        SndGO(0)
        Do
            If SyoriNo = 1 Then
                停止 = timeGetTime()             '作動開始
                経過 = USETIME + (CDbl(停止) - CDbl(開始)) / 1000     '経過時間を計算
                ' Example: StpTime 5 moves to state 2 after five seconds, and the next TMR_SLT1
                ' tick then stops spinning.
                If (経過 >= StpTime Or KeySX) And SyoriNo = 1 Then       '指定秒数を経過したら
                    SyoriNo = 2
                End If
            End If

            If SyoriNo = 3 Then                                         'リーチがかかるならば次をよむ
                ' Without a reach, the draw goes straight to settling on SDX.
                If StpReachsyu = 0 Then SyoriNo = 6 : GoTo reachskip3     '******************************************
                開始2 = timeGetTime()
                TMR_SLT2.Enabled = True
                SndSTP()
                SndGO(4)
                SyoriNo = 4
reachskip3:
            End If

            If SyoriNo = 4 Then                                           'リーチの演出
                停止2 = timeGetTime()             '作動開始
                経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000    '経過時間を計算
                If 経過2 >= RehTime Then
                    SyoriNo = 5        '指定時間を経過したらリーチ当選を出す。
                End If
            End If

            If SyoriNo = 6 Then
                TMR_BK3.Enabled = False                                 '上にもどるカウントを停止

                DRMACT = False

                ' The previously lit cell is cleared first, so only SDX remains highlighted.
                If NMX <> SDX Then
                    IX = MGSet(NMX, 0)
                End If
                NMX = SDX
                IX = MGSet(NMX, 1)                                  '停止して点灯表示とする
                '-------------------------------
                SndSTP()
                ' The sound index depends on the landing cell's Kcnt2 value.
                SndGO(Kcnt2(SDX) + 1)
                '-------------------------------
                If StpFrsh Then
                    開始3 = timeGetTime()        '引き続き反転表示を行う場合
                    TMR_BK3.Enabled = True
                    SyoriNo = 7                                           '秒数を経過したら
                Else
                    SyoriNo = 9

                End If
            End If

            If SyoriNo = 7 Then
                停止3 = timeGetTime()             '作動開始
                経過3 = (CDbl(停止3) - CDbl(開始3)) / 1000    '経過時間を計算
                If 経過3 >= FrhTime Then          '指定秒数を経過したら
                    SyoriNo = 8
                End If
            End If

            Threading.Thread.Sleep(10)
            Application.DoEvents()

            If FcEnd Then
                Me.Close()
                Exit Sub
            End If

            ' 経過 is only updated in state 1, and the stop cursor appears once more than one second
            ' has passed. The stop is offered only when KeyStpUse is set.
            If (経過 > 1) And (Iconlevel = 1) And KeyStpUse Then
                Iconlevel = 2
                UseStop = True
                Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/stop.ico")
            End If
            ' From state 2 onward, further stop requests are refused on every pass.
            If SyoriNo >= 2 Then
                Cursor = System.Windows.Forms.Cursors.No
                Iconlevel = 3
                UseStop = False
            End If


            If SyoriNo = 9 Then Exit Do
        Loop

        Cursor = System.Windows.Forms.Cursors.No

        ' FrzTime is in seconds, and TMwaitMM receives milliseconds.
        MGX = TMwaitMM(1000 * FrzTime)

        IX = MGSet(NMX, 2)              '確定表示色にする

        DRMACT = False

        KeySX = False

        ' Start is re-enabled only after the final style is applied, so a new draw cannot begin
        ' during the freeze.
        UseStart = True
        Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "/go.ico")


        DRMACT = False

        If DisPlayMode Then          'ディスプレイモードで実行!

            ' In display mode, the idle count begins again toward the next automatic start.
            DISP_TM.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Checks run before the draw in this order: key check, trial limits, remaining count. MAINROLL
    ''' then runs and does not return until the draw ends.
    ''' </summary>
    Private Sub DRM_Start()
        Dim ANS As Long
        Dim HardKeyF As Boolean
        If Not TESTver Then
            ' A True result ends the draw and closes the form.
            HardKeyF = KuziraDousaKey("Keyチェック")            'メイン動作開始時に一応チェック！
            If HardKeyF Then
                ANS = MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & _
                             "抽選を終了します!", vbCritical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If

        ' UseStart is cleared before MAINROLL, so Enter or a left click handled during its
        ' DoEvents cannot start a second, nested draw.
        DRMACT = True
        UseStart = False            '初期抽選禁止フラグ
        UseStop = False
        Iconlevel = 1

        Cursor = System.Windows.Forms.Cursors.No

        Randomize()

        If TESTver Then
            If Int(7 * Rnd()) = 0 Then
                ANS = MsgBox("このソフトは試用版です。" & vbCrLf & _
                             "製品のご購入方法はヘルプをご覧ください。", vbCritical, "制限")
                TEST_cnt += 1
                ' The chance of the second notice is 1 in (10 − TEST_cnt). For example, TEST_cnt 8
                ' gives 1 in 2, and TEST_cnt 9 always shows it.
                If Int(Rnd() * (10 - TEST_cnt)) = 0 Then
                    ANS = MsgBox("このソフトは試用版です。" & vbCrLf & _
                                 "試用の範囲を越えた使用はできません。", vbCritical, "制限")
                End If
            End If
            ' End stops the whole program at once rather than just closing this form.
            If TEST_cnt >= 10 Then                               'テストの回数が10 になったら
                ANS = MsgBox("試用版の連続使用はできません。正規の製品をご購入してください。 " & vbCrLf &
                             "使用しない場合はソフトを消去してください。" & vbCrLf &
                             "処理を終了します。", vbCritical, "制限")
                End

            End If
        End If

        If Zansuu <= 0 Then
            ANS = MsgBox("残り本数がなくなりました。" & vbCrLf & _
                         "ソフトを終了します。", vbInformation, "終了")
            Me.Close()
            Exit Sub
        End If

        確率ADJ()

        If LogUse Then LogWrite()

        ' Clears any stop request left over from before, so the new draw does not stop
        ' immediately.
        KeySX = False

        MAINROLL()

        If FcEnd Then
            Exit Sub
        End If

    End Sub                                                                                                      '抽選開始 

    ''' <summary>
    ''' Builds the key help text. MsLR decides whether the stop line names the left or the right
    ''' mouse button.
    ''' </summary>
    Private Sub HowToHyo()
        Dim ScrMsg(5) As String
        Dim SCMS As String
        Dim ANS As Long
        ScrMsg(0) = "停止中のマウス左／ＥＮＴＥＲ（スタート）"
        ScrMsg(1) = "停止中のマウス右／ＳＰＡＣＥ（これまで出た数）"
        If MsLR Then
            ScrMsg(2) = "動作中のマウス左／ＴＡＢ（手動停止）"
        End If
        If Not MsLR Then
            ScrMsg(2) = "動作中のマウス右／ＴＡＢ（手動停止）"
        End If

        ScrMsg(3) = "ＥＳＣ（終了）"
        ScrMsg(4) = "'z' 再トライと再トライ解除"

        SCMS = ScrMsg(0) & Chr(13) & Chr(10) & _
               ScrMsg(1) & Chr(13) & Chr(10) & _
               ScrMsg(2) & Chr(13) & Chr(10) & _
               ScrMsg(3) & Chr(13) & Chr(10) & _
               ScrMsg(4)
        ANS = MsgBox(SCMS, vbInformation, "キー説明")

    End Sub

    ''' <summary>
    ''' Applies style N5 to cell NM: 0 normal, 1 highlighted, 2 final. The font size set by
    ''' GamenSet_TXT is kept and only the face and weight change. The return value is always 0.
    ''' </summary>
    Function MGSet(ByVal NM As Integer, ByVal N5 As Integer) As Long
        pics1(NM).BackColor = ColorTranslator.FromWin32(BF_Bcol(N5))
        txts2(NM).ForeColor = ColorTranslator.FromWin32(BF_Tcol(N5))

        If BF_Bold(N5) Then
            txts2(NM).Font = New Font(BF_Name(N5), txts2(NM).Font.Size, FontStyle.Bold)
        Else
            txts2(NM).Font = New Font(BF_Name(N5), txts2(NM).Font.Size, FontStyle.Regular)
        End If
        Return (0)

    End Function

    Private Sub TMR_BK3_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_BK3.Tick

        Dim IX As Long
        ' Cycles 0→1→2→0, continuing from wherever the last flash left off. Example: NMX3 2
        ' becomes 0 and uses BCK1(6).
        If NMX3 < 2 Then
            NMX3 += 1           '6(BCK6+0) - 8(BCK6+0) = 3Color
        Else
            NMX3 = 0
        End If
        pics1(NMX).BackColor = ColorTranslator.FromWin32(BCK1(NMX3 + 6))          'BCKカラーNo6- NO8 に設定
        txts2(NMX).ForeColor = ColorTranslator.FromWin32(FCK1(NMX3 + 6))

        ' State 8 is set by MAINROLL after FrhTime. This tick ends the flash, restores the
        ' highlight and lets the loop exit.
        If SyoriNo = 8 Then                                         '戻りタイミングの終り
            TMR_BK3.Enabled = False
            SyoriNo = 9
            IX = MGSet(NMX, 1)
        End If

    End Sub

    Private Sub TMR_SLT1_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_SLT1.Tick

        Dim IX As Long
        IX = MGSet(NMX, 0)          'もとの色にもどす
        Randomize()
        Do
            ' The retry loop ends only when a different cell is drawn, so it needs Kind of at
            ' least 2.
            NMX2 = Int(Rnd() * Kind)
            If NMX2 <> NMX Then Exit Do
        Loop
        NMX = NMX2                  'マス目選定
        IX = MGSet(NMX, 1)          '色が変わっているマス目にする
        ' The stop takes effect on the tick after state 2 is set, so the cell picked on that tick
        ' stays lit into state 3.
        If SyoriNo = 2 Then                                         'スタートの印が来ている場合
            TMR_SLT1.Enabled = False                                'MMタイマー停止
            SyoriNo = 3
        End If

    End Sub

    Private Sub TMR_SLT2_Tick(sender As System.Object, e As System.EventArgs) Handles TMR_SLT2.Tick

        Dim IX As Long
        IX = MGSet(NMX, 0)         'もとの色にもどす

        ' With StpReachsyu 1, the highlight alternates between SDX and SDX2. Any other cell, such
        ' as the last random one, moves to SDX.
        If StpReachsyu = 1 Then
            If NMX = SDX Then
                NMX = SDX2                                              'マス目選定
            Else
                NMX = SDX                                               'マス目選定
            End If
        End If

        ' With StpReachsyu 2, the highlight cycles SDX→SDX2→SDX3→SDX. With any other value, NMX
        ' stays put, and the settle step in MAINROLL moves it to SDX.
        If StpReachsyu = 2 Then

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

        IX = MGSet(NMX, 1)         '色が変わっているマス目にする
        ' State 5 is set by MAINROLL after RehTime. This tick ends the reach, and MAINROLL then
        ' settles the draw.
        If SyoriNo = 5 Then                                         'リーチで反転するときの終り
            TMR_SLT2.Enabled = False
            SyoriNo = 6
        End If


    End Sub

    ''' <summary>
    ''' Starts a draw automatically after the form has been idle for enough ticks. The counter is 3
    ''' only after three idle ticks, so the start happens on the fourth.
    ''' </summary>
    Private Sub DISP_TM_Tick(sender As System.Object, e As System.EventArgs) Handles DISP_TM.Tick

        If DRMACT = False Then
            If DispCnt >= 3 Then
                Me.DISP_TM.Enabled = False
                ' The timer is disabled first, so it cannot tick again during the blocking draw.
                ' MAINROLL turns it back on in display mode when the draw ends.
                DRM_Start()
                DispCnt = 0
                Exit Sub
            End If
        Else
            DispCnt = 0
        End If
        DispCnt += 1

    End Sub
End Class
