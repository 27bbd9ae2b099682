Public Class kza_snd
    Private LockNo As Short   'ロックナンバー
    Dim TxVt(4) As TextBox    'ファイル名をコントロールアレイ化
    Dim BtVt(4) As Button     '参照ボタンをコントロールアレイ化

    Private Sub kza_snd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' One row per sound SNDX(0) to SNDX(4): the spin, the three result classes and the reach.
    ''' </summary>
    Private Sub kza_snd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim X1 As Exception
        Try
            '登録データ読込み
            Call KanriRead()

            For I = 0 To 4
                TxVt(I) = CType(Me.Controls.Item("TX" & I + 1), TextBox)
                BtVt(I) = CType(Me.Controls.Item("BT" & I + 1), Button)
                AddHandler BtVt(I).Click, AddressOf BtVt_Click
                TxVt(I).Text = SNDX(I)
            Next I

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub BtVt_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim I As Integer = kuzisys.CtrlArr.GetIndex(sender, BtVt)
        With OpenFileDialog1
            .FileName = TxVt(I).Text
            If .ShowDialog() = DialogResult.OK Then
                TxVt(I).Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Starts the system's volume mixer that VolSet chose for this Windows version.
    ''' </summary>
    Private Sub CmdVol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVol.Click
        On Error GoTo ErrVol
        Call Shell(VolSndNam, AppWinStyle.NormalFocus)
        Exit Sub
ErrVol:
        LockNo = MsgBox("ボリュームコントロールを起動できません！" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "サウンド")
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        DataSave()
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, "サウンド")
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "サウンド")
    End Sub

    ''' <summary>
    ''' Takes the sound files shown and writes them to KANKYOU.REC.
    ''' </summary>
    Friend Sub DataSave()
        Dim I As Integer
        For I = 0 To 4
            SNDX(I) = TxVt(I).Text
        Next I

        'ファイルに書き込む
        KanriSet()
    End Sub

End Class
