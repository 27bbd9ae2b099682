''' <summary>
''' Resets to factory settings after the user ticks CK1 and confirms in a dialog. On Yes, it sets
''' 初回登録, calls KanriSet, asks for a restart, sets InitEndFlg and closes the form.
''' </summary>
Public Class kza_init

    ''' <summary>
    ''' CmdInit follows CK1's state, so the reset cannot run until the box is ticked.
    ''' </summary>
    Private Sub CK1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CK1.CheckedChanged
        If CK1.Checked Then
            CmdInit.Enabled = True
        Else
            CmdInit.Enabled = False
        End If
    End Sub

    Private Sub CmdInit_Click(sender As System.Object, e As System.EventArgs) Handles CmdInit.Click
        Dim result As Long = MsgBox("次回の起動時に環境設定と抽選データを出荷時に戻します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")

        ' MsgBoxResult.Yes and DialogResult.Yes share the value 6, so the comparison holds. Any
        ' other answer leaves everything unchanged.
        If result = DialogResult.Yes Then
            初回登録 = True
            KanriSet()
            result = MsgBox("くじらだ５を再起動してください！", MsgBoxStyle.Information, "出荷時設定")
            InitEndFlg = True
            Me.Close()
        End If
    End Sub

    Private Sub kza_init_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub kza_init_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
