''' <summary>
''' Edits five intervals (HyoInt, HyoReach, DINT1 to DINT3) and nine colour samples for draws 1 to
''' 3. Load reads the stored settings and puts the trackbars, their labels and the samples LBC0 to
''' LBC8 into arrays. One Scroll handler and one Click handler then serve every control, finding its
''' index with CtrlArr.GetIndex. SelCol marks the sample that the two colour buttons change.
''' DataSave converts the values back and calls KanriSet.
''' </summary>
Public Class kzb_frs
    Private LockNo As Short   'ロックナンバー
    ''' <summary>
    ''' Index 0 is unused; slots 1 to 5 match TR1 to TR5 and LBN1 to LBN5.
    ''' </summary>
    Dim TrVt(5) As TrackBar   'トラックバーをコントロールアレイ化
    Dim LbVt(5) As Label      'ラベルをコントロールアレイ化
    Dim LbCol(8) As Label     '色見本をコントロールアレイ化
    ''' <summary>
    ''' Index into LbCol of the sample drawn with a Fixed3D border.
    ''' </summary>
    Dim SelCol As Integer     '選択中の色見本

    Private Sub kzb_frs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' One dialog for draws 1 to 3; OpSyu, set by the menu, names the draw in the title.
    ''' </summary>
    Private Sub kzb_frs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim X1 As Exception
        Try
            Me.Text = "抽選" & OpSyu & " - 動作"

            '登録データ読込み
            Call KanriRead()

            TrVt(1) = TR1 : TrVt(2) = TR2 : TrVt(3) = TR3 : TrVt(4) = TR4 : TrVt(5) = TR5
            LbVt(1) = LBN1 : LbVt(2) = LBN2 : LbVt(3) = LBN3 : LbVt(4) = LBN4 : LbVt(5) = LBN5
            For I = 0 To 8
                ' Found by name, ignoring case, so LBC0 to LBC8 must be direct children of the
                ' form.
                LbCol(I) = CType(Me.Controls.Item("LBC" & I), Label)
                AddHandler LbCol(I).Click, AddressOf LbCol_Click
            Next I
            For I = 1 To 5
                AddHandler TrVt(I).Scroll, AddressOf TrVt_Scroll
            Next I

            ' A stored value outside a bar's range throws, and the Catch then skips the rest of
            ' Load.
            TR1.Value = HyoInt
            TR2.Value = HyoReach
            TR3.Value = DINT1
            TR4.Value = DINT2
            TR5.Value = DINT3
            For I = 1 To 5
                LbVt(I).Text = TrVt(I).Value
            Next I

            For I = 0 To 8
                ' Colours are read with FromWin32. For non-system colours, ToOle in DataSave
                ' returns the same BGR number, so red is 255 both ways.
                LbCol(I).BackColor = ColorTranslator.FromWin32(CInt(BCK1(I)))
                LbCol(I).ForeColor = ColorTranslator.FromWin32(CInt(FCK1(I)))
            Next I
            SelCol = 0
            LbCol(0).BorderStyle = BorderStyle.Fixed3D

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub TrVt_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim I As Integer = kuzisys.CtrlArr.GetIndex(sender, TrVt)
        LbVt(I).Text = TrVt(I).Value
    End Sub

    ''' <summary>
    ''' The clicked sample is the one the colour buttons change.
    ''' </summary>
    Private Sub LbCol_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Restores the old sample's border before the selection moves.
        LbCol(SelCol).BorderStyle = BorderStyle.FixedSingle
        SelCol = kuzisys.CtrlArr.GetIndex(sender, LbCol)
        LbCol(SelCol).BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' The dialog opens on the current colour, so Cancel leaves the sample unchanged.
            .Color = LbCol(SelCol).ForeColor
            If .ShowDialog() = DialogResult.OK Then
                '文字色
                LbCol(SelCol).ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LbCol(SelCol).BackColor
            If .ShowDialog() = DialogResult.OK Then
                '背景色
                LbCol(SelCol).BackColor = .Color
            End If
        End With
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        ' Errors in DataSave land at ErrEnd, and the form stays open.
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        DataSave()
        ' Me.Text carries the draw number set in Load, so the message names the draw.
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, Me.Text)
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, Me.Text)
    End Sub

    ''' <summary>
    ''' Takes the intervals and colours shown and writes them to KANKYOU.REC.
    ''' </summary>
    Friend Sub DataSave()
        Dim I As Integer
        HyoInt = TR1.Value
        HyoReach = TR2.Value
        DINT1 = TR3.Value
        DINT2 = TR4.Value
        DINT3 = TR5.Value
        For I = 0 To 8
            BCK1(I) = ColorTranslator.ToOle(LbCol(I).BackColor)
            FCK1(I) = ColorTranslator.ToOle(LbCol(I).ForeColor)
        Next I

        'ファイルに書き込む
        KanriSet()
    End Sub

End Class
