''' <summary>
''' A settings form for the startup image (UpGamFnm/UpGamUse), the background image
''' (BackGamFnm/BackGamUse) and the rectangle sized by DrmSizePt and DrmHL and placed by
''' DrmItchX/DrmItchY. The Load handler pulls the shared values into the controls, and the option
''' buttons and numeric fields write their changes straight back to those shared variables. PIC2's
''' Paint handler redraws a scaled preview of the rectangle after each change. CmdUpd copies the
''' controls back, calls KanriSet, and compares against the Pre* snapshots taken at load to decide
''' which follow-up messages and dialog to show.
''' </summary>
Public Class k_tr4
    Dim PreUpGamUse As Boolean
    Dim DrmSizeValue As Integer
    Dim DrmPlaceX As Integer
    Dim DrmPlaceY As Integer
    ''' <summary>
    ''' Pixels of preview per screen pixel (PIC1.Width / GAM_W), set by Gamen_Set; it converts
    ''' between NUM2/NUM3 screen coordinates and PIC2 drawing coordinates.
    ''' </summary>
    Dim KeiSuu As Single
    ''' <summary>
    ''' Snapshot of DrmSizePt at load time, compared in CmdUpd_Click to detect a size change.
    ''' </summary>
    Dim PreDrm_H As Long
    Dim PreDrm_HL As Integer

    Private Sub CmdS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS2.Click
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog

        ' The dialog opens in the current file's location, so that path must already be set before
        ' the button is clicked.
        openFileDialog1.InitialDirectory = BackGamFnm
        openFileDialog1.Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            BackGamFnm = openFileDialog1.FileName
            TXT2.Text = BackGamFnm
            ' The preview is refreshed here, but the size label LL2 is only recomputed when OPB1
            ' is checked.
            PIC2.Image = PictureCopy(BackGamFnm)
        End If
    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog

        openFileDialog1.InitialDirectory = UpGamFnm
        openFileDialog1.Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            UpGamFnm = openFileDialog1.FileName
            TXT1.Text = UpGamFnm
            PIC1.Image = PictureCopy(UpGamFnm)
            ' After a new file is chosen, the size check runs at once, so an image that is too
            ' small flips the form back to OPA2.
            PICT_CAL1()
        End If

    End Sub

    'G画像解析
    Private Sub PICT_CAL1()
        Dim PW As Single, PH As Single
        Dim GW As Long, GH As Long

        ' The image is loaded only to read its width and height, and it is disposed straight away
        ' so the file is not held open.
        Dim img_1 As System.Drawing.Image = System.Drawing.Image.FromFile(UpGamFnm)
        GW = img_1.Width
        GH = img_1.Height
        img_1.Dispose()

        ' Images narrower than 350 or shorter than 100 pixels are rejected by forcing OPA2 and
        ' clearing UpGamUse. The label below is still filled in.
        If GW < 350 Or GH < 100 Then
            MsgBox("設定した画像が小さすぎます。", MsgBoxStyle.Exclamation, "制限")
            OPA2.Checked = True
            UpGamUse = False
        End If

        Dim st1 As String = "ファイルサイズ : " & Format(FileLen(UpGamFnm), "#,###") & " Byte"
        Dim st2 As String = " 画像サイズ : " & GW & "×" & GH & " DOT"
        ' The ratio is screen size divided by image size, so a 960×540 image on a 1920×1080 screen
        ' shows 2.00×2.00. A zero dimension leaves the ratio at 0.
        If GW >= 1 Then
            PW = GAM_W / GW
        End If
        If GH >= 1 Then
            PH = GAM_H / GH
        End If
        Dim st3 As String = "伸縮率 : " & Format(PW, "0.00") & "×" & Format(PH, "0.00") & " (倍)"

        LL1.Text = st1 & "  " & st2 & "  " & st3

    End Sub

    Private Sub PICT_CAL2()

        Dim PW As Single, PH As Single
        Dim GW As Long, GH As Long

        Dim img_1 As System.Drawing.Image = System.Drawing.Image.FromFile(BackGamFnm)
        GW = img_1.Width
        GH = img_1.Height
        img_1.Dispose()

        Dim st1 As String = "ファイルサイズ : " & Format(FileLen(BackGamFnm), "#,###") & " Byte"
        Dim st2 As String = " 画像サイズ : " & GW & "×" & GH & " DOT"
        If GW >= 1 Then
            PW = GAM_W / GW
        End If
        If GH >= 1 Then
            PH = GAM_H / GH
        End If
        Dim st3 As String = "伸縮率 : " & Format(PW, "0.00") & "×" & Format(PH, "0.00") & " (倍)"

        LL2.Text = st1 & "  " & st2 & "  " & st3

    End Sub

    Private Sub k_tr4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            LB101.Text = "画面解像度 : " & GAM_W & "×" & GAM_H
            ' The order matters: KanriRead must fill the shared values before DL_DATA and the
            ' controls read them, and Gamen_Set must set KeiSuu before any Paint uses it.
            Call KanriRead()
            Call DL_DATA()
            Call Gamen_Set()
            ' Taken after DL_DATA, which can itself clear UpGamUse through PICT_CAL1's size check.
            PreUpGamUse = UpGamUse


            ' Setting an option button's Checked raises its CheckedChanged handler when the state
            ' changes, and those handlers run PicOP_CTRL, which can overwrite the numeric fields.
            ' That is why NUM1 to NUM4 are loaded after the buttons.
            If DrmSizeCH = True Then
                OP2.Checked = True
            Else
                OP1.Checked = True
            End If
            NUM1.Value = CInt(DrmSizePt)

            If DrmItchCH = True Then
                OP4.Checked = True
            Else
                OP3.Checked = True
            End If
            NUM2.Value = CInt(DrmItchX)
            NUM3.Value = CInt(DrmItchY)

            ' The maximum is raised first because assigning a Value above Maximum makes a
            ' NumericUpDown throw.
            If (NUM4.Maximum < DrmHLSOK) Then NUM4.Maximum = CInt(DrmHLSOK)
            NUM4.Value = CInt(DrmHL)


            PreDrm_HL = CInt(DrmHL)
            PreDrm_H = CInt(DrmSizePt)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub Gamen_Set()
        ' The preview keeps the screen's aspect ratio. For example, a width of 320 on a 1920×1080
        ' screen gives a height of 180 and a KeiSuu of about 0.1667.
        PIC1.Height = CInt((PIC1.Width * GAM_H) / GAM_W)
        PIC2.Height = CInt((PIC2.Width * GAM_H) / GAM_W)
        KeiSuu = PIC1.Width / GAM_W
    End Sub

    Private Sub DL_DATA()
        Try
            TXT1.Text = UpGamFnm
            If UpGamUse = True Then
                OPA1.Checked = True
                PIC1.Image = PictureCopy(UpGamFnm)
                PICT_CAL1()
            Else
                OPA2.Checked = True
            End If

            TXT2.Text = BackGamFnm
            If BackGamUse = True Then
                OPB1.Checked = True
                PIC2.Image = PictureCopy(BackGamFnm)
            Else
                ' With no background image, the preview is filled with the Col_Win1 colour.
                ' PIC2_Paint also repaints this colour.
                PIC2.BackColor = ColorTranslator.FromWin32(Col_Win1)
                OPB2.Checked = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any runtime error in the rest of this handler jumps to ERR1, which reports bad data and
        ' closes the form without further saving.
        On Error GoTo ERR1
        Dim Wtmp As Long
        Dim mes1 As String
        Dim mes2 As String
        Dim mes3 As String
        Dim mes4 As String

        Wtmp = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If Wtmp <> vbYes Then Exit Sub

        If OPA1.Checked = True Then
            UpGamUse = True
        Else
            UpGamUse = False
        End If

        If OPB1.Checked = True Then
            BackGamUse = True
        Else
            BackGamUse = False
        End If

        ' OP1 maps to DrmSizeCH = False and OP2 to True; OP3/OP4 map to DrmItchCH the same way.
        If OP1.Checked = True Then
            DrmSizeCH = False
        Else
            DrmSizeCH = True
        End If
        DrmSizePt = NUM1.Value

        If OP3.Checked = True Then
            DrmItchCH = False
        Else
            DrmItchCH = True
        End If
        DrmItchX = NUM2.Value
        DrmItchY = NUM3.Value

        If UpGamUse <> PreUpGamUse Then
            Wtmp = MsgBox("起動画面が変更されました！" & vbCrLf & _
                          "次回の起動から有効になります。", MsgBoxStyle.Information, "確認")
        End If
        ' The shared values are all updated above before KanriSet runs, so it sees the final
        ' choices.
        Call KanriSet()

        ' The change is judged against the values captured in k_tr4_Load. DrmHL is not reassigned
        ' in this handler, because NUM4_ValueChanged already keeps it current.
        If PreDrm_H <> DrmSizePt Or PreDrm_HL <> DrmHL Then
            mes1 = "ドラムサイズが変更になりました。"
            mes2 = "[大きさ] (" & PreDrm_H & "→" & DrmSizePt & "%)"
            mes3 = "[縦横比] (" & PreDrm_HL & "→" & DrmHL & ")"
            mes4 = "リールを再作成します。"

            Wtmp = MsgBox(mes1 & vbCrLf & _
                          mes2 & vbCrLf & _
                          mes3 & _
                          mes4, MsgBoxStyle.Information, "リールの作成")

            画面変更 = True
            ' The dialog is shown modally, so the confirmation and Me.Close run only after it is
            ' dismissed.
            kzd402_gamset.ShowDialog()
        End If

        Wtmp = MsgBox("登録しました。", MsgBoxStyle.Information, "状態")
        Me.Close()
        Exit Sub
ERR1:
        Wtmp = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub

    Private Sub OPA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPA1.CheckedChanged
        ' Errors are ignored, so a missing or unreadable file does not stop the option from
        ' switching.
        On Error Resume Next

        If OPA1.Checked = True Then
            UpGamUse = True
            PIC1.Image = PictureCopy(UpGamFnm)
            PICT_CAL1()
        End If
    End Sub

    Private Sub OPB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged
        On Error Resume Next
        If OPB1.Checked = True Then
            BackGamUse = True
            PIC2.Image = PictureCopy(BackGamFnm)
            PICT_CAL2()
        End If
    End Sub

    Private Sub OPA2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPA2.CheckedChanged
        On Error Resume Next

        If OPA2.Checked = True Then
            UpGamUse = False
            ' Only the image is cleared here. The background colour for PIC2 comes from PIC2_Paint
            ' once BackGamUse is False.
            PIC1.Image = Nothing
        End If

    End Sub

    Private Sub OPB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB2.CheckedChanged
        On Error Resume Next
        If OPB2.Checked = True Then
            BackGamUse = False
            PIC2.Image = Nothing
        End If
    End Sub

    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        PicOP_CTRL()
        PIC1.Refresh()
    End Sub

    Private Sub NUM1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM1.ValueChanged
        ' The shared size value follows the control live, so the preview and CmdUpd's change check
        ' both use it without a separate save step.
        DrmSizePt = NUM1.Value

        If DrmItchCH >= 1 Then
            Call Cal_AutoDrm2()
        End If

        PIC2.Refresh()
    End Sub

    Public Sub Cal_AutoDrm2()
        ' Converts the numeric screen coordinates into preview pixels. For example, 690 × 0.1667
        ' gives about 115.
        DrmPlaceX = CInt((KeiSuu * NUM2.Value))
        DrmPlaceY = CInt((KeiSuu * NUM3.Value))
    End Sub

    Private Sub PIC2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC2.Paint

        Dim iX As Single, iY As Single
        Dim iW As Single, iH As Single
        Dim pen As Pen
        Dim B3 As System.Drawing.SolidBrush

        ' The width factor combines the screen's aspect ratio with DrmHL as a percentage. On
        ' 1920×1080 with DrmHL 100, it is 0.5625.
        DrmHLKei = CSng((GAM_H / GAM_W) * (DrmHL / 100))

        ' With DrmSizePt 50 and a 320×180 preview, iW = 0.5625×50×320/100 = 90 and iH = 50×180/100
        ' = 90.
        iW = CSng((((DrmHLKei * DrmSizePt) * PIC2.Width) / 100))
        iH = CSng(((DrmSizePt * PIC2.Height) / 100))

        ' With OP3, the rectangle is centred, and its position is written back to NUM2/NUM3 in
        ' screen units. In the example above, iX = 115 and iY = 45, which gives NUM2 ≈ 690. Those
        ' assignments raise ValueChanged and another repaint only when the value actually differs.
        If OP3.Checked = True Then
            iX = CSng((PIC2.Width - iW) / 2)
            iY = CSng((PIC2.Height - iH) / 2)

            If iX < 0 Then iX = 0
            If iY < 0 Then iY = 0

            NUM2.Value = iX / KeiSuu
            NUM3.Value = iY / KeiSuu

        Else
            iX = CSng((KeiSuu * NUM2.Value))
            iY = CSng((KeiSuu * NUM3.Value))

        End If

        If BackGamUse = False Then
            B3 = New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromWin32(Col_Win1))
            e.Graphics.FillRectangle(B3, 0, 0, PIC2.Width, PIC2.Height)
            B3.Dispose()
        End If

        ' At 100 percent, no outline is drawn; only the optional background fill is painted.
        If DrmSizePt = 100 Then Exit Sub

        pen = New Pen(Color.White)
        If Hcol = True Then pen.Color = Color.Black
        pen.Width = 2

        ' The rectangle is drawn 4 pixels smaller than iW×iH, so the 2-pixel pen stays inside the
        ' computed area.
        e.Graphics.DrawRectangle(pen, iX, iY, iW - 4, iH - 4)
        pen.Dispose()

        Gamen_Set()
    End Sub

    Private Sub PicOP_CTRL()

        NUM1.Enabled = True
        NUM2.Enabled = True
        NUM3.Enabled = True
        NUM4.Enabled = True
        OP3.Enabled = True
        OP4.Enabled = True

        ' OP1 forces full size: centred, 100 percent, origin 0,0 and NUM4 at DrmHLSOK, with every
        ' related control disabled. Each assignment fires its ValueChanged handler, so DrmSizePt
        ' and DrmHL are overwritten too.
        If OP1.Checked = True Then
            OP3.Checked = True
            NUM1.Value = 100
            NUM2.Value = 0
            NUM3.Value = 0
            NUM4.Maximum = DrmHLSOK
            NUM4.Value = DrmHLSOK
            NUM1.Enabled = False
            NUM2.Enabled = False
            NUM3.Enabled = False
            NUM4.Enabled = False
            OP3.Enabled = False
            OP4.Enabled = False

            Exit Sub
        End If

        ' When centring is chosen, the position fields are disabled because PIC2_Paint computes
        ' them itself.
        If OP3.Checked = True Then
            NUM2.Enabled = False
            NUM3.Enabled = False

        Else

        End If

    End Sub
    Private Sub NUM2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM2.ValueChanged
        PIC2.Refresh()
    End Sub

    Private Sub NUM3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM3.ValueChanged
        PIC2.Refresh()
    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        PicOP_CTRL()
        PIC2.Refresh()
    End Sub

    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP3.CheckedChanged
        PicOP_CTRL()
        PIC2.Refresh()
    End Sub

    Private Sub OP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP4.CheckedChanged
        PicOP_CTRL()
        PIC2.Refresh()
    End Sub

    Private Sub PIC2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC2.Click
        ' Clicking the preview switches the outline between white and black.
        If Hcol = True Then
            Hcol = False
        Else
            Hcol = True
        End If
        PIC2.Refresh()
    End Sub

    Private Sub NUM4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUM4.ValueChanged
        ' DrmHL is updated immediately, and the repaint below recomputes DrmHLKei from it.
        DrmHL = NUM4.Value

        If DrmItchCH >= 1 Then
            Call Cal_AutoDrm2()
        End If

        PIC2.Refresh()
    End Sub
End Class
