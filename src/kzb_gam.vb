''' <summary>
''' Lets the user pick and preview the text color, background color, font and message display mode,
''' then save them as settings. The Load handler calls KanriRead to fill the shared Col_Win and
''' Msghyo_1 variables, then applies them to the preview controls LB1, LB2 and PIC1. Each button or
''' option handler changes the preview and writes the choice back into those variables. CmdUpd asks
''' for confirmation, calls KanriSet to store the variables, and closes the form.
''' </summary>
Public Class kzb_gam
    Private Sub BT1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT1.Click
        ' The dialog opens on the current text color. On OK, the color is stored in Col_Win2 as an
        ' OLE color value, which Load converts back with FromWin32.
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB1.ForeColor

            If .ShowDialog() = DialogResult.OK Then
                LB1.ForeColor = .Color
                LB2.ForeColor = .Color
                LB2.ForeColor = .Color
                '文字色
                Col_Win2 = ColorTranslator.ToOle(.Color)
            End If

        End With

    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click

        ' Same pattern as BT1, but for the background color. The dialog opens on PIC1's color, and
        ' the result is stored in Col_Win1.
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC1.BackColor

            If .ShowDialog() = DialogResult.OK Then
                LB1.BackColor = .Color
                LB2.BackColor = .Color
                PIC1.BackColor = .Color
                '背景色
                Col_Win1 = ColorTranslator.ToOle(.Color)
            End If
        End With

    End Sub

    '************************************************************
    Private Sub CmdUpd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim sn As Short
        ' If the user answers No, the form exits without saving. Any error raised inside KanriSet
        ' jumps to Err_UPD, which shows Err.Description and leaves the form open.
        On Error GoTo Err_UPD
        sn = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If sn <> vbYes Then Exit Sub

        KanriSet()
        sn = MsgBox("登録しました！", MsgBoxStyle.Information, "画面設定")
        Me.Close()
        Exit Sub

Err_UPD:
        sn = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "画面設定")
    End Sub

    '************************************************************
    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        Dim fDialog As New FontDialog() '新しいフォントダイアログオブジェクトを取得
        Dim FontS As Single

        With fDialog
            FontS = LB1.Font.Size
            .ShowColor = True       'フォントの色
            ' The minimum and maximum are both set to the current size, so only that size can be
            ' chosen. For example, after Load sets 48, only 48 is offered.
            .MinSize = CInt(FontS)      'フォントサイズの範囲(最小値)
            .MaxSize = CInt(FontS)      'フォントサイズの範囲(最大値)
            .Font = LB1.Font        'デフォルトのフォント

            .Color = LB1.ForeColor  'デフォルトのフォント色
            If .ShowDialog() = DialogResult.OK Then
                LB1.ForeColor = .Color

                LB2.ForeColor = .Color

                LB1.Font = .Font


                Col_Win2 = ColorTranslator.ToOle(.Color)
                Col_Win_Name = .Font.Name
                Col_Win_Bold = .Font.Bold
                Col_Win_Italic = .Font.Italic

            End If

            ' This check runs even when the dialog was cancelled, using whatever Col_Win_Italic
            ' already holds.
            If Col_Win_Italic = True Then _
            MsgBox("斜体の設定は無効です。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "設定注意")
        End With
    End Sub


    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged

        ' OP1 and OP2 both map their state to Msghyo_1 the same way: OP1 means False with LB2
        ' hidden, and OP2 means True with LB2 shown.
        If OP1.Checked Then
            Msghyo_1 = False
            LB2.Visible = False

        Else
            Msghyo_1 = True
            LB2.Visible = True

        End If
    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged

        If OP2.Checked Then
            Msghyo_1 = True
            LB2.Visible = True

        Else
            Msghyo_1 = False
            LB2.Visible = False

        End If
    End Sub

    Private Sub kzb_gam_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()
    End Sub
    Private Sub kzb_gam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' KanriRead must run first so the shared variables are filled before they are applied
        ' below.
        KanriRead()

        LB1.ForeColor = ColorTranslator.FromWin32(CInt(Col_Win2))
        LB2.ForeColor = LB1.ForeColor
        LB2.ForeColor = LB1.ForeColor

        PIC1.BackColor = ColorTranslator.FromWin32(CInt(Col_Win1))

        LB1.BackColor = PIC1.BackColor
        LB2.BackColor = PIC1.BackColor

        If Col_Win_Bold = True Then
            ' The font size is fixed at 48. Only Col_Win_Bold is applied here; the stored italic
            ' flag is ignored.
            LB1.Font = New Font(Col_Win_Name, 48, FontStyle.Bold)
        Else
            LB1.Font = New Font(Col_Win_Name, 48, FontStyle.Regular)
        End If

        ' Setting Checked raises the CheckedChanged handlers, which assign Msghyo_1 the value it
        ' already has.
        If Msghyo_1 = True Then
            OP1.Checked = False
            OP2.Checked = True
            LB2.Visible = True

        Else
            OP1.Checked = True
            OP2.Checked = False
            LB2.Visible = False
        End If


    End Sub
End Class
