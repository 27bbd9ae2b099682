Public Class kza_data
    Private LockNo As Short   'ロックナンバー

    Private Sub kza_data_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' One row per kind, 16 in all; only the first Kind rows are shown.
    ''' </summary>
    Private Sub kza_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim X1 As Exception
        Try
            '登録データ読込み
            Call KanriRead()

            Dim Snd As New DataGridViewComboBoxColumn()
            Snd.Items.AddRange("大当り", "当り", "はずれ")
            Snd.HeaderText = "サウンド"
            DGV1.Columns.Add("No", "No")
            DGV1.Columns.Add("Namae", "名称")
            DGV1.Columns.Add(Snd)
            DGV1.Columns.Add(New DataGridViewCheckBoxColumn() With {.HeaderText = "フラッシュ"})
            DGV1.Columns.Add(New DataGridViewCheckBoxColumn() With {.HeaderText = "リーチ"})
            DGV1.Columns(0).ReadOnly = True
            DGV1.Columns(0).Width = 50
            DGV1.Columns(1).Width = 220
            CType(DGV1.Columns(1), DataGridViewTextBoxColumn).MaxInputLength = 32

            For I = 0 To 15
                DGV1.Rows.Add(I + 1, Kcnt1(I), Snd.Items(Kcnt2(I)), Kcnt3(I), Kcnt4(I))
            Next I
            NUD1.Value = Kind
            RowSet()

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub NUD1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD1.ValueChanged
        RowSet()
    End Sub

    Private Sub RowSet()
        Dim I As Integer
        For I = 0 To DGV1.Rows.Count - 1
            DGV1.Rows(I).Visible = (I < NUD1.Value)
        Next I
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        DataSave()
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, "種類/表現")
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "種類/表現")
    End Sub

    ''' <summary>
    ''' Takes the kinds shown and writes them to KANKYOU.REC. The grid of draws 2 and 3 becomes the
    ''' smallest that holds every kind. A new number of kinds marks the pictures of draws 3 to 5
    ''' for registering again and starts a new game over the kinds now in use, as 本数/確率 saves
    ''' it. A sound cell left blank keeps the kind's sound.
    ''' </summary>
    Friend Sub DataSave()
        Dim I As Integer, Snd As Integer
        DGV1.EndEdit()
        If Kind <> NUD1.Value Then
            GamUpd3 = False
            Gamupd5 = False
            Call DataRead()
            Kind = NUD1.Value
            Call CL_KEISAN_SOK() ''' 自動計算
            Call DataSet()
        End If
        For I = 0 To 15
            With DGV1.Rows(I)
                Kcnt1(I) = CStr(.Cells(1).Value & "")
                Snd = CType(DGV1.Columns(2), DataGridViewComboBoxColumn).Items.IndexOf(.Cells(2).Value)
                If Snd >= 0 Then Kcnt2(I) = Snd
                Kcnt3(I) = CBool(.Cells(3).Value)
                Kcnt4(I) = CBool(.Cells(4).Value)
            End With
        Next I
        For Each Grid As Integer In New Integer() {4, 6, 9, 12, 16}
            GmType = Grid
            If Grid >= Kind Then Exit For
        Next

        'ファイルに書き込む
        KanriSet()
    End Sub

End Class
