''' <summary>
''' Lets the user choose the text color, background color and font for three preview labels, and
''' saves those choices. LB1/PIC1, LB2/PIC2 and LB3/PIC3 map to index 0, 1 and 2 of the shared
''' arrays BF_Tcol, BF_Bcol, BF_Name, BF_Bold and BF_Italic. The button handlers update both the
''' preview and the array entry for their index. Load fills the previews from the arrays and then
''' calls KanriRead and FONT_RD. CmdUpd asks for confirmation, persists the arrays through KanriSet,
''' and then closes the form.
''' </summary>
Public Class kzc_gam

    Private Sub kzc_gam_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form and its controls, so the form cannot be shown again
        ' after it closes.
        Dispose()
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' ColorDialog1 is shared by six buttons, so it is reseeded from this label each time.
            ' On OK the color is stored as an OLE integer, with blue in the high byte: pure red
            ' (255,0,0) becomes 255.
            .Color = LB1.ForeColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB1.ForeColor = .Color
                '値の設定
                BF_Tcol(0) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC1.BackColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB1.BackColor = .Color
                ' The background goes to both the label and its picture box so that the label
                ' blends into its panel. Only BF_Bcol(0) is changed.
                PIC1.BackColor = .Color
                '値の設定
                BF_Bcol(0) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' If KanriSet raises an error, control jumps to P_Err, which shows Err.Description and
        ' leaves the form open. The form closes only after a successful save.
        On Error GoTo P_Err
        Dim Rc As Short
        Rc = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If Rc = vbYes Then '何かするとき
            KanriSet()
            Rc = MsgBox("登録しました！", MsgBoxStyle.Information, "設定2 - 画面設定")
            Close()
        End If
        Exit Sub
P_Err:
        Rc = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "設定2 - 画面設定")
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        Dim FD As New FontDialog
        Dim FS As Single
        With FD
            '初期フォントの設定
            FS = LB1.Font.Size
            .ShowColor = True
            ' Minimum and maximum size are both pinned to the label's current size. The dialog can
            ' therefore change the face, bold, italic and color, but not the size.
            .MinSize = FS
            .MaxSize = FS
            .Font = LB1.Font
            .Color = LB1.ForeColor
            If .ShowDialog() = DialogResult.OK Then
                LB1.ForeColor = .Color
                LB1.Font = .Font
                '色の設定
                BF_Tcol(0) = ColorTranslator.ToOle(.Color)
                'フォント関連の設定
                BF_Name(0) = .Font.Name
                BF_Bold(0) = .Font.Bold
                ' The italic warning below reads the stored flag, so it also appears on Cancel
                ' while an earlier italic choice is still set. Load rebuilds the fonts as bold or
                ' regular only, so italic never shows after a reload.
                BF_Italic(0) = .Font.Italic
            End If
            '未対応の設定値を無効化
            If BF_Italic(0) = True Then MsgBox("斜体の設定は無効です。", MsgBoxStyle.Exclamation, "設定注意")
        End With
    End Sub

    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' Same as BT1, but for the second label, writing to index 1.
            .Color = LB2.ForeColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB2.ForeColor = .Color
                '値の設定
                BF_Tcol(1) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With
    End Sub

    Private Sub BT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT5.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' Same as BT2 for panel 2, writing to BF_Bcol(1).
            .Color = PIC2.BackColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB2.BackColor = .Color
                PIC2.BackColor = .Color
                '値の設定
                BF_Bcol(1) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With
    End Sub

    Private Sub BT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT6.Click
        Dim FD As New FontDialog
        Dim FS As Single
        With FD
            '初期フォントの設定
            FS = LB2.Font.Size
            .ShowColor = True
            .MinSize = FS
            .MaxSize = FS
            .Font = LB2.Font
            .Color = LB2.ForeColor
            If .ShowDialog() = DialogResult.OK Then
                LB2.ForeColor = .Color
                LB2.Font = .Font
                '色の設定
                BF_Tcol(1) = ColorTranslator.ToOle(.Color)
                'フォント関連の設定
                BF_Name(1) = .Font.Name
                BF_Bold(1) = .Font.Bold
                BF_Italic(1) = .Font.Italic
            End If
            '未対応の設定値を無効化
            If BF_Italic(1) = True Then MsgBox("斜体の設定は無効です。", MsgBoxStyle.Exclamation, "設定注意")
        End With
    End Sub

    Private Sub BT7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT7.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' Same as BT1 for the third label, writing to index 2.
            .Color = LB3.ForeColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB3.ForeColor = .Color
                '値の設定
                BF_Tcol(2) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With
    End Sub

    Private Sub BT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT8.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' Same as BT2 for panel 3, writing to BF_Bcol(2).
            .Color = PIC3.BackColor
            '[色]ダイアログボックスを表示する
            If .ShowDialog() = DialogResult.OK Then
                '何かするとき
                LB3.BackColor = .Color
                PIC3.BackColor = .Color
                '値の設定
                BF_Bcol(2) = ColorTranslator.ToOle(ColorDialog1.Color)
            End If
        End With

    End Sub

    Private Sub BT9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT9.Click
        Dim FD As New FontDialog
        Dim FS As Single
        With FD
            '初期フォントの設定
            FS = LB3.Font.Size
            .ShowColor = True
            .MinSize = FS
            .MaxSize = FS
            .Font = LB3.Font
            .Color = LB3.ForeColor
            If .ShowDialog() = DialogResult.OK Then
                LB3.ForeColor = .Color
                LB3.Font = .Font
                '色の設定
                BF_Tcol(2) = ColorTranslator.ToOle(.Color)
                'フォント関連の設定
                BF_Name(2) = .Font.Name
                BF_Bold(2) = .Font.Bold
                BF_Italic(2) = .Font.Italic
            End If
            '未対応の設定値を無効化
            If BF_Italic(2) = True Then MsgBox("斜体の設定は無効です。", MsgBoxStyle.Exclamation, "設定注意")
        End With
    End Sub

    ''' <summary>
    ''' Builds a regular base font for each label at sizes 48, 36 and 48. An empty name is replaced
    ''' by a default Gothic face, and that default is written back into BF_Name, so a later KanriSet
    ''' saves it.
    ''' </summary>
    Private Sub FONT_RD()
        Dim Rc As Long
        Dim DF As System.Drawing.Font


        ' An error at any step jumps to P_Err. Labels after the failing one keep their previous
        ' font, and only one message is shown.
        On Error GoTo P_Err
        Rc = 0
        '登録値の取得
        If BF_Name(0) = "" Then
            BF_Name(0) = "ＭＳ ゴシック"
        End If
        DF = New System.Drawing.Font(BF_Name(0), 48, FontStyle.Regular)
        LB1.Font = DF

        If BF_Name(1) = "" Then
            BF_Name(1) = "ＭＳ ゴシック"
        End If
        DF = New System.Drawing.Font(BF_Name(1), 36, FontStyle.Regular)
        LB2.Font = DF

        If BF_Name(2) = "" Then
            BF_Name(2) = "ＭＳ ゴシック"
        End If
        DF = New System.Drawing.Font(BF_Name(2), 48, FontStyle.Regular)
        LB3.Font = DF
        Exit Sub
P_Err:
        Rc = MsgBox("フォントが不正です。", MsgBoxStyle.Exclamation, "エラー")
    End Sub

    Private Sub kzc_gam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Colors are read from the arrays as they stand before KanriRead runs further down.
        ' FromWin32 reverses the ToOle storage, so 255 gives pure red again.
        PIC1.BackColor = ColorTranslator.FromWin32(BF_Bcol(0))
        PIC2.BackColor = ColorTranslator.FromWin32(BF_Bcol(1))
        PIC3.BackColor = ColorTranslator.FromWin32(BF_Bcol(2))
        LB1.ForeColor = ColorTranslator.FromWin32(BF_Tcol(0))
        LB2.ForeColor = ColorTranslator.FromWin32(BF_Tcol(1))
        LB3.ForeColor = ColorTranslator.FromWin32(BF_Tcol(2))
        ' Each label takes its panel's background so that the preview looks like one solid block.
        LB1.BackColor = PIC1.BackColor
        LB2.BackColor = PIC2.BackColor
        LB3.BackColor = PIC3.BackColor

        ' KanriRead runs before FONT_RD so that the fonts are built from the loaded names. FONT_RD
        ' also fills in empty names before the fonts below are rebuilt from them.
        KanriRead()
        FONT_RD()
        'フォントスタイルの設定
        If BF_Bold(0) = True Then
            ' Replaces FONT_RD's regular fonts, choosing Bold or Regular from BF_Bold with the
            ' same sizes. BF_Italic is not applied here.
            LB1.Font = New Drawing.Font(BF_Name(0), 48, FontStyle.Bold)
        Else
            LB1.Font = New Drawing.Font(BF_Name(0), 48, FontStyle.Regular)
        End If
        If BF_Bold(1) = True Then
            LB2.Font = New Drawing.Font(BF_Name(1), 36, FontStyle.Bold)
        Else
            LB2.Font = New Drawing.Font(BF_Name(1), 36, FontStyle.Regular)
        End If
        If BF_Bold(2) = True Then
            LB3.Font = New Drawing.Font(BF_Name(2), 48, FontStyle.Bold)
        Else
            LB3.Font = New Drawing.Font(BF_Name(2), 48, FontStyle.Regular)
        End If

    End Sub

End Class
