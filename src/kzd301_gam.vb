' Lets the user pick the text color, background color and font for a draw screen, previewing them
' on LB1 and PIC1. Load fills shared variables through KanriRead and applies them to the preview.
' Each dialog handler updates the preview together with the matching shared variable. CmdUpd,
' after confirmation, stores those variables through KanriSet and closes the form.
Option Strict Off
Option Explicit On


Public Class kzd301_gam

    '***************************************************************************************
    '**** 
    '**** 抽選3_画面設定フォーム
    '****
    '***************************************************************************************
    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        '色設定１
        With ColorDialog1
            .AllowFullOpen = True
            ' The dialog starts from the current text color. The choice is kept as an OLE color
            ' integer in C7_Win2, which Load turns back into a color with FromWin32.
            .Color = LB1.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB1.ForeColor = .Color
                C7_Win2 = System.Drawing.ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        '色設定２
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC1.BackColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The background color goes to both the label and the picture box so the label
                ' blends into its panel. It is stored in C7_Win1.
                LB1.BackColor = .Color
                PIC1.BackColor = .Color
                C7_Win1 = System.Drawing.ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo ErrorHandle
        Dim ret As Short

        ret = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        If ret <> MsgBoxResult.Yes Then Exit Sub

        ' If KanriSet raises an error, control jumps to ErrorHandle, which shows the error text
        ' and leaves the form open.
        KanriSet()      '変更内容を登録

        ret = MsgBox("登録しました！", MsgBoxStyle.Information, "画面設定")
        Me.Close()
        Exit Sub

ErrorHandle:
        ret = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "画面設定")
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        'フォント設定
        Dim fd As New FontDialog
        With fd
            Dim SizeNow As Single
            Dim ret As Long

            SizeNow = LB1.Font.Size
            .ShowColor = True
            ' Setting MinSize and MaxSize to the current size locks the size, so only face, style
            ' and color can change. Load always rebuilds the font at 48.
            .MinSize = SizeNow
            .MaxSize = SizeNow
            .Font = LB1.Font
            .Color = LB1.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then


                LB1.ForeColor = .Color
                LB1.Font = .Font
                C7_Win2 = System.Drawing.ColorTranslator.ToOle(.Color)

                C7_Win_Name = .Font.Name
                C7_Win_Bold = .Font.Bold
                C7_Win_Italic = .Font.Italic
            End If

            ' This tests the shared flag, not the dialog result, so the warning also appears after
            ' a cancel if italic was already set. Load applies only bold.
            If C7_Win_Italic Then
                ret = MsgBox("斜体の設定は無効です。", MsgBoxStyle.Exclamation, "設定注意")
            End If
        End With
    End Sub

    Private Sub kzd301_gam_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub kzd301_gam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'フォームタイトル
        If OpSyu = 3 Then Me.Text = "抽選3 - 画面"
        If OpSyu = 4 Then Me.Text = "抽選4 - 画面"
        If OpSyu = 5 Then Me.Text = "抽選5 - 画面"

        KanriRead() '管理データの読み込み

        ' This must come after KanriRead, because the color and font values are read from the
        ' variables it fills.
        LB1.ForeColor = ColorTranslator.FromWin32(CInt(C7_Win2))
        PIC1.BackColor = ColorTranslator.FromWin32(CInt(C7_Win1))
        LB1.BackColor = PIC1.BackColor

        If C7_Win_Bold Then
            LB1.Font = New Font(C7_Win_Name, 48, FontStyle.Bold)
        Else
            LB1.Font = New Font(C7_Win_Name, 48, FontStyle.Regular)
        End If
    End Sub

End Class
