''' <summary>
''' A form for editing timing settings, reach weights and an operation mode that live in shared
''' program variables. On load it calls KanriRead and copies those values into the trackbars and
''' labels. It also collects TR4–TR8 and LBN4–LBN8 into arrays by control name and attaches one
''' scroll handler to them, which turns the five raw weights into label percentages that add up to
''' 100. After a confirmation, the update button copies both the raw weights and those percentages
''' back, then calls KanriSet to write the file. The test buttons copy one trackbar value into a
''' test variable, raise flags and open KZ_M5 modally.
''' </summary>
Public Class kze504_frs
    ''' <summary>
    ''' Only ever receives MsgBox results, which are compared against vbYes.
    ''' </summary>
    Private LockNo As Short   'ロックナンバー
    Dim ALLPT As Integer '現在のリーチ配分の合計
    ''' <summary>
    ''' Only slots 4–8 are filled, with the raw weight trackbar values, so the indices line up with
    ''' TrVt and LbVt.
    ''' </summary>
    Dim RP5(9) As Integer '一旦リーチ配分を集める用
    ''' <summary>
    ''' Holds the control names "TR4".."TR8" and "LBN4".."LBN8" built at load, used to look the
    ''' controls up in Me.Controls.
    ''' </summary>
    Dim TrCtl(9), LbCtl(9) As String 'スクロールバー・ラベルの名前用
    Dim TrVt(9) As TrackBar 'トラックバーをコントロールアレイ化
    Dim LbVt(9) As Label  'ラベルをコントロールアレイ化

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        Dim I, ALLPT As Integer
        ' A failed conversion or a failure inside KanriSet jumps to ErrEnd, so the form stays open
        ' with nothing confirmed as saved.
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        GInt5 = TR1.Value
        GReach5 = TR2.Value
        GReach6 = TR3.Value
        GInt7 = TR10.Value
        GReach7 = TR11.Value
        GReach8 = TR12.Value

        '配分率記録まわり
        For I = 0 To 4
            ' Slots 4–8 map to list slots 0–4, and the trackbar's raw weight is kept so the same
            ' positions can be restored at the next load.
            TrRchPER(I) = CInt(TrVt(I + 4).Value) 'すぐ送った方がいいのでInt型にて
            ' The label holds the rounded percentage that TrVt_Scroll computed, so this step
            ' relies on that handler or load having filled it.
            RchPER(I) = CInt(LbVt(I + 4).Text)
            ALLPT += TrRchPER(I)
        Next

        '配分が全てゼロならば20%と仮定する
        If ALLPT = 0 Then
            For I = 0 To 4
                RchPER(I) = 20
                TrRchPER(I) = 20
            Next
        End If

        '動作モードなど
        DINT10 = TR9.Value
        ' Each option is tested in turn, so if more than one is checked the highest-numbered one
        ' wins.
        If OP1.Checked = True Then
            DousaMode = 1
        End If
        If OP2.Checked = True Then
            DousaMode = 2
        End If
        If OP3.Checked = True Then
            '←
            DousaMode = 3
        End If
        If OP4.Checked = True Then
            '→
            DousaMode = 4
        End If
        If OP5.Checked = True Then
            '↑↓
            DousaMode = 5
        End If
        If OP6.Checked = True Then
            '←→
            DousaMode = 6
        End If
        If OP7.Checked = True Then
            DousaMode = 7
        End If
        If OP8.Checked = True Then
            DousaMode = 8
        End If
        If OP9.Checked = True Then
            '手動
            DousaMode = 9
        End If
        'ファイルに書き込む
        KanriSet()
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, "設定5‐動作")
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "設定5‐動作")
    End Sub

    Private Sub TR2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR2.Scroll
        LBN2.Text = TR2.Value
    End Sub

    Private Sub TR1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1.Scroll
        LBN1.Text = TR1.Value
    End Sub

    Private Sub CmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSet.Click
        LockNo = MsgBox("回転スピードを自動設定しますか？" & vbCrLf & "(実際に回転させます。)", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        'ディスプレイモードの時は設定できません
        If DisPlayMode Then
            LockNo = MsgBox("ディスプレイモードの時は設定できません！", MsgBoxStyle.Information, "モードの確認")
            Exit Sub
        End If

        'フラグをセットする
        GamSpTst = True
        RollSpeedCheck = True  '回転画像のチェックフラグをたてる
        RollCall = 1

        ' Modal, so the flags above stay set while KZ_M5 runs.
        KZ_M5.ShowDialog()

    End Sub

    Private Sub CmdInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInit.Click
        Dim I As Integer
        ' Resets the shared variables and controls to defaults but never calls KanriSet, so
        ' nothing is stored until CmdUpdate is confirmed.
        GInt5 = 20
        GReach5 = 10
        GReach6 = 3
        GInt7 = 5
        GReach7 = 3
        GReach8 = 10
        '画面に表示
        DINT10 = 10
        '動作モード
        DousaMode = 0
        LBN1.Text = GInt5
        LBN2.Text = GReach5
        LBN3.Text = GReach6
        LBN10.Text = GInt7
        LBN11.Text = GReach7
        LBN12.Text = GReach8
        LB3.Text = "10/100秒"

        TR1.Value = GInt5
        TR2.Value = GReach5
        TR3.Value = GReach6
        TR10.Value = GInt7
        TR11.Value = GReach7
        TR12.Value = GReach8

        For I = 4 To 8
            RchPER(I - 4) = 20
            TrRchPER(I - 4) = 20
            ' Setting Value from code does not raise Scroll, so the labels are written directly to
            ' keep the percentages in step.
            TrVt(I).Value = 20
            LbVt(I).Text = 20
        Next I
        TR9.Value = 10
        OP1.Checked = True
    End Sub

    Private Sub TR3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR3.Scroll
        LBN3.Text = TR3.Value
    End Sub

    Private Sub TR9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR9.Scroll
        LB3.Text = TR9.Value & "/100 秒"
    End Sub

    Private Sub kze504_frs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form once it is closed, so each opening works on a new instance.
        Me.Dispose()
    End Sub

    Private Sub kze504_frs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer, Jk As Integer
        Dim X1 As Exception
        Try
            '登録データ読込み
            Call KanriRead()

            '変数登録
            'コントロールアレイの準備
            For I = 4 To 8
                TrCtl(I) = "TR" & I
                LbCtl(I) = "LBN" & I
            Next I

            'トラックバーとラベル
            For Jk = 4 To 8
                ' Looks each control up by its name string, so renaming TR4–TR8 or LBN4–LBN8
                ' breaks these casts and ends up in the Catch.
                TrVt(Jk) = CType(Me.Controls.Item(TrCtl(Jk)), TrackBar)
                LbVt(Jk) = CType(Me.Controls.Item(LbCtl(Jk)), Label)
            Next Jk

            For I = 4 To 8
                ' One handler serves all five weight trackbars, and it finds out which one moved
                ' from sender.
                AddHandler TrVt(I).Scroll, AddressOf Me.TrVt_Scroll
            Next I

            'ラベル（数値表示用）データ取り込み
            LBN1.Text = GInt5
            LBN2.Text = GReach5
            LBN3.Text = GReach6
            LBN4.Text = RchPER(0)
            LBN5.Text = RchPER(1)
            LBN6.Text = RchPER(2)
            LBN7.Text = RchPER(3)
            LBN8.Text = RchPER(4)
            LBN10.Text = GInt7
            LBN11.Text = GReach7
            LBN12.Text = GReach8
            LB3.Text = DINT10 & "/100秒"

            'トラックバー（数値表示用）データ取り込み
            TR1.Value = GInt5
            TR2.Value = GReach5
            TR3.Value = GReach6
            TR10.Value = GInt7
            TR11.Value = GReach7
            TR12.Value = GReach8

            For I = 4 To 8
                ' Restores the stored raw weights, while the labels get the stored percentages
                ' rather than recomputed ones.
                TrVt(I).Value = TrRchPER(I - 4)
                LbVt(I).Text = RchPER(I - 4)
            Next I
            TR9.Value = DINT10

            '動作モード
            Select Case DousaMode
                Case 1
                    OP1.Checked = True
                Case 2
                    OP2.Checked = True
                Case 3
                    OP3.Checked = True
                Case 4
                    OP4.Checked = True
                Case 5
                    OP5.Checked = True
                Case 6
                    OP6.Checked = True
                Case 7
                    OP7.Checked = True
                Case 8
                    OP8.Checked = True
                Case 9
                    OP9.Checked = True
                ' Mode 0 or any unknown value falls back to OP1.
                Case Else
                    OP1.Checked = True
            End Select

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub CmdTst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst1.Click
        GamSpTst = True
        FlgTst51 = True
        ' Each test button sends only its own trackbar value, tagged with its own flag, so KZ_M5
        ' can tell which setting to preview.
        TstGint5 = TR1.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub CmdTst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst9.Click
        GamSpTst = True
        FlgTstBK = True
        TstGint10 = TR9.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub CmdTst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst2.Click
        GamSpTst = True
        FlgTst52 = True
        TstGreach5 = TR2.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub CmdTst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst3.Click
        GamSpTst = True
        FlgTst53 = True
        TstGreach6 = TR3.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub TrVt_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim I1, CTNo, IP2 As Integer
        Dim RchMax, RChMaxNo As Short
        Dim ATPer(9) As Integer '一旦配分を集める用
        ' CTNo is worked out, but the recalculation below always covers all five trackbars.
        CTNo = kuzisys.CtrlArr.GetIndex(sender, TrVt)
        RP5(4) = TrVt(4).Value
        RP5(5) = TrVt(5).Value
        RP5(6) = TrVt(6).Value
        RP5(7) = TrVt(7).Value
        RP5(8) = TrVt(8).Value
        ALLPT = RP5(4) + RP5(5) + RP5(6) + RP5(7) + RP5(8)
        If ALLPT = 0 Then
            LbVt(4).Text = 20
            LbVt(5).Text = 20
            LbVt(6).Text = 20
            LbVt(7).Text = 20
            LbVt(8).Text = 20
        Else
            ' Ties keep the first (lowest) index, because the comparison is strict.
            RchMax = 0
            For IP2 = 4 To 8
                If RchMax < RP5(IP2) Then
                    RchMax = CShort(RP5(IP2))
                    RChMaxNo = CShort(IP2)
                End If
                'パーセンテージを算出
                ATPer(IP2) = CInt(Int(0.5 + (100 * RP5(IP2)) / ALLPT))
                I1 += ATPer(IP2)
            Next
            '合計が100%にならない場合最も大きい物で調整
            If I1 <> 100 Then
                ATPer(RChMaxNo) += (100 - I1)
            End If
            For IP2 = 4 To 8
                LbVt(IP2).Text = CStr(ATPer(IP2))
            Next
        End If
    End Sub

    Private Sub CmdTst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst4.Click
        GamSpTst = True
        FlgTst71 = True
        ' TR10 holds the setting stored as GInt7, so it goes into TstGint7.
        TstGint7 = TR10.Value
        KZ_M5.ShowDialog()

    End Sub

    Private Sub CmdTst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst5.Click
        GamSpTst = True
        FlgTst72 = True
        TstGreach7 = TR11.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub CmdTst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst6.Click
        GamSpTst = True
        FlgTst73 = True
        TstGreach8 = TR12.Value
        KZ_M5.ShowDialog()
    End Sub

    Private Sub TR10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR10.Scroll
        LBN10.Text = TR10.Value
    End Sub

    Private Sub TR11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR11.Scroll
        LBN11.Text = TR11.Value
    End Sub

    Private Sub TR12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR12.Scroll
        LBN12.Text = TR12.Value
    End Sub


End Class
