''' <summary>
''' Asks for the password and compares it with kzmain.CzCode. On an exact match it sets
''' kzmain.CzKaiJyo to True and closes; on a mismatch it shows a message and stays open for another
''' try. Cancel closes without touching the flag.
''' </summary>
Public Class k_tr7_p2

    Private Sub TX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TX1.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            CmdU.Focus()
        Else
        End If
    End Sub

    Private Sub CmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdU.Click
        Dim i As Short

        If kzmain.CzCode = TX1.Text Then
            ' This form only ever sets the flag to True; nothing here resets it to False.
            kzmain.CzKaiJyo = True
        Else
            i = MsgBox("ﾊﾟｽﾜｰﾄﾞが違います!", MsgBoxStyle.Information, "不一致")
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub CmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdC.Click
        Me.Close()
    End Sub

    Private Sub k_tr7_p2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub k_tr7_p2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
