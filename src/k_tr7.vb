''' <summary>
''' Edits 24 customization flags and a name that live in the shared CzSet, CzName and CzMode values.
''' Load calls KanriRead, binds CKX to the form's CheckBox1 to CheckBox24 and copies the stored
''' values into them and into TX1. Each button changes the shared values, then calls KanriSet and
''' closes the form. BT3 copies the boxes back through up_data only after the k_tr7_p1 dialog leaves
''' CzSgy at 0. Every button handler relies on Load having filled CKX.
''' </summary>
Public Class k_tr7
    ''' <summary>
    ''' Only slots 1 to 24 are used, matching the checkbox name suffixes; slot 0 is never assigned.
    ''' </summary>
    Dim CKX(24) As CheckBox
    
    Private Sub k_tr7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub k_tr7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanriRead()
            Dim S As String
            Dim pn As Integer
            For pn = 1 To 24
                S = "CheckBox" & pn
                ' The box is found by its name, so renaming a checkbox or moving it into a
                ' container makes this lookup return Nothing, and the next line throws into the
                ' Catch.
                CKX(pn) = Me.Controls(S)
                CKX(pn).Checked = CzSet(pn)
            Next
            TX1.Text = CzName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        Dim result As Long = MsgBox("設定を解除しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "設定解除")
        Select Case result
            Case vbYes
                ' Unsetting only switches CzMode off; the flags and name stay as they are, unlike
                ' BT2.
                CzMode = False
                KanriSet()
                result = MsgBox("システムのカスタマイズ設定を解除しました！" & vbCrLf & _
                                "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
                Me.Close()
            Case vbNo
                GoTo L0
        End Select
L0:
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        Dim pn As Integer
        Dim result As Long = MsgBox("設定をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "設定クリア")
        Select Case result
            Case vbYes
                For pn = 1 To 24
                    ' Both the shared flag and its box are reset, so the screen matches what
                    ' KanriSet is given.
                    CzSet(pn) = 0
                    CKX(pn).Checked = False
                Next
                CzName = ""
                CzCode = ""
                CzMode = False
                TX1.Text = ""
                KanriSet()
                result = MsgBox("システムのカスタマイズ設定をクリアしました！" & vbCrLf & _
                                "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
                Me.Close()
            Case vbNo
                GoTo L0
        End Select
L0:
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
' Any runtime error below, including one inside up_data or KanriSet, jumps to L0, which reports it
' and closes the form.
On Error GoTo L0
        Dim result As Long = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        Select Case result
            Case vbYes
                CzSgy = 2
                k_tr7_p1.ShowDialog()
                ' CzSgy starts as a cancel, so only the 0 that OK leaves in the password dialog
                ' stores anything; closing that dialog any other way stores nothing.
                If CzSgy <> 0 Then
                    result = MsgBox("キャンセルされました！", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "パスワード設定")
                    GoTo L1
                End If
                If CzSgy = 0 Then
                result = MsgBox("システムのカスタマイズが設定されました！" & vbCrLf & _
                                "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
                End If
                ' CzMode and the copied box values are set before KanriSet is called, so KanriSet
                ' sees the new values.
                CzMode = True
                up_data()
                KanriSet()
                Me.Close()
            Case Else
                GoTo L1
        End Select
    Exit Sub
L0:
        result = MsgBox("データが不正です。", MsgBoxStyle.Information)
        Me.Close()
    Exit Sub
L1:
    End Sub
    Private Sub up_data()
        Dim pn As Integer
        For pn = 1 To 24
            CzSet(pn) = CKX(pn).Checked
        Next
        CzName = TX1.Text
    End Sub

    Private Sub TX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TX1.KeyDown

    End Sub
    Private Sub TX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX1.TextChanged

    End Sub
    ''' <summary>
    ''' This checks every box on screen only; the shared values change only when BT3 saves them.
    ''' </summary>
    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        Dim pn As Integer
        For pn = 1 To 24
            CKX(pn).Checked = True
        Next
    End Sub
End Class
