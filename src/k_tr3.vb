''' <summary>
''' Switches the program between display mode (auto-run) and draw mode (normal), along with a second
''' option chosen by the OPB buttons. On load it calls KanriRead and sets the option buttons from
''' the shared DisPlayMode and DisPlayModeDataFlg values. On update it writes those values back,
''' asks for confirmation, retitles kmenu, calls kzmain.KanriSet and closes the form.
''' </summary>
Public Class k_tr3

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim BtnRet As Long

        ' The flag is stored before any confirmation, so it stays changed even when the user
        ' answers No.
        If OPB1.Checked = True Then
            DisPlayModeDataFlg = True
        Else
            DisPlayModeDataFlg = False
        End If

        If OPA2.Checked = True Then

            BtnRet = MsgBox("ディスプレイモードにします。" & vbCrLf & "よろしいですか?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
            ' Exiting here skips Me.Close, so the form stays open.
            If BtnRet <> vbYes Then Exit Sub

            DisPlayMode = True
            BtnRet = MsgBox("ディスプレイモードにしました。（自動実行モード）", MsgBoxStyle.Information, "状態")
            ' The title suffix 1 or 2 follows OPB1.
            If OPB1.Checked = True Then
                kmenu.Text = "くじらだ５ [DisPlay Mode 1]"
            Else
                kmenu.Text = "くじらだ５ [DisPlay Mode 2]"
            End If
            kzmain.KanriSet()
        End If
        If OPA1.Checked = True Then
            BtnRet = MsgBox("抽選モードにします。" & vbCrLf & "よろしいですか?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
            If BtnRet <> vbYes Then Exit Sub

            DisPlayMode = False
            BtnRet = MsgBox("抽選モードにしました。（ノーマルモード）", MsgBoxStyle.Information, "状態")
            kmenu.Text = "くじらだ５"
            kzmain.KanriSet()
        End If
        Me.Close()
    End Sub

    Private Sub k_tr3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub k_tr3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KanriRead runs first so the buttons below reflect the values it loads.
        Call KanriRead()
        If DisPlayMode = True Then
            OPA2.Checked = True
        Else
            OPA1.Checked = True
        End If
        If DisPlayModeDataFlg = True Then
            OPB1.Checked = True
        Else
            OPB2.Checked = True
        End If

    End Sub
End Class
