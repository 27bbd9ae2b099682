''' <summary>
''' Lets the user set a new code in kzmain.CzCode, with both boxes starting out filled with the
''' current code. The update button saves TX1 only when it is at least four characters long and
''' matches TX2; otherwise the form stays open. The outcome for the caller is left in kzmain.CzSgy
''' before the form closes.
''' </summary>
Public Class k_tr7_p1

    '   CzSgy=0:オール終了
    '        =1:ビープ音を鳴らす
    '        =2:オプション画面に戻る

    Private Sub CmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdC.Click
        ' Cancel closes without touching CzCode, so the old code stays in effect.
        kzmain.CzSgy = 2
        Me.Close()
    End Sub

    Private Sub k_tr7_p1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub k_tr7_p1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TX1.Text = kzmain.CzCode
            TX2.Text = kzmain.CzCode
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub CmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdU.Click
        ' The flag is set to 1 before validation, so a rejected attempt leaves it at 1; only a
        ' passing check changes it to 0.
        kzmain.CzSgy = 1
        Dim i As Short

        '長さチェック
        If Len(TX1.Text) < 4 Then
            i = MsgBox("4桁以上で設定してください!", MsgBoxStyle.Information, "桁数の不足")
            Exit Sub
        End If

        If TX1.Text <> TX2.Text Then
            i = MsgBox("確認ｺｰﾄﾞが一致しません！", MsgBoxStyle.Information, "確認不一致")
            Exit Sub
        End If

        kzmain.CzSgy = 0
        kzmain.CzCode = TX1.Text
        Me.Close()
    End Sub

    Private Sub TX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TX1.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            TX2.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Enter or Down moves on to the update button, and Up goes back to the first box.
    ''' </summary>
    Private Sub TX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TX2.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            CmdU.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            TX1.Focus()
        Else
        End If
    End Sub
End Class
