''' <summary>
''' Shows up to sixteen background picture slots as thumbnails and lets the user select, inspect,
''' replace or clear each slot's picture, then register the result. Load reads the settings, binds
''' the form's Pic0 to Pic15 into PicBk and hooks one shared click handler, then GamSet fills the
''' thumbnails and sizes them. A click stores the slot in Gindex; a left click first opens a file
''' dialog, and every click fills the detail labels through FileProHyo. For each slot, PFNM, PicBk
''' and Gexists are changed together, and CmdUpd sets GamUpd3 and calls KanriSet.
''' </summary>
Public Class kzd302_gamset

    Dim SELPIC As Integer
    Dim RE_START As Boolean
    ''' <summary>
    ''' Selected slot index, -99 until the first thumbnail click.
    ''' </summary>
    Dim Gindex As Short
    ''' <summary>
    ''' True only while PicBk of the same index holds a picture loaded from PFNM of that index.
    ''' </summary>
    Dim Gexists(15) As Boolean
    Dim PicBk(15) As PictureBox

    Private Sub GamSet()

        Dim X1 As Long, Y1 As Long
        Dim X2 As Long, Y2 As Long

        Dim I As Short
        Dim sgosu As Short

        ' Slots from Kind upward are not loaded and keep the False set in Load.
        sgosu = Kind - 1

        For I = 0 To sgosu
            If System.IO.File.Exists(PFNM(I)) Then
                PicBk(I).Image = Image.FromFile(PFNM(I))
                Gexists(I) = True
            Else
                Gexists(I) = False
            End If
        Next

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"
        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"

        X1 = GAM_W : Y1 = GAM_H

        ' Cell size is the screen split into the grid's columns and rows, less a margin, e.g.
        ' GmType 6 on 1920x1080 gives 640-8=632 by 540-8=532.
        Select Case GmType
            Case 4
                X2 = Int(X1 / 2) - 10
                Y2 = Int(Y1 / 2) - 10
            Case 6
                X2 = Int(X1 / 3) - 8
                Y2 = Int(Y1 / 2) - 8
            Case 9
                X2 = Int(X1 / 3) - 8
                Y2 = Int(Y1 / 3) - 8
            Case 12
                X2 = Int(X1 / 4) - 5
                Y2 = Int(Y1 / 3) - 5
            Case 16
                X2 = Int(X1 / 4) - 5
                Y2 = Int(Y1 / 4) - 5
        End Select


        Rxx = X2 : Ryy = Y2

        For I = 0 To 15
            ' Every thumbnail takes PicBk(0)'s width scaled to the cell's aspect ratio, e.g. width
            ' 120 with 632x532 gives a height of about 101.
            PicBk(I).Height = PicBk(0).Width * (Y2 / X2)
        Next

        LB1.Text = "表示画像サイズ : " & Str(Rxx) & " ×" & Str(Ryy) & " dot"

    End Sub

    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim Gindex As Integer
        Dim I As Integer

        Gindex = kuzisys.CtrlArr.GetIndex(sender, PicBk)
        ' The local shadows the field, so the field is set explicitly for FileProHyo, GamFileSel
        ' and CmdClr1.
        Me.Gindex = Gindex

        For I = 0 To 15
            PicBk(I).BorderStyle = BorderStyle.Fixed3D
        Next

        ' Only the selected slot gets a single border; all others are reset to 3D.
        PicBk(Gindex).BorderStyle = BorderStyle.FixedSingle

        If e.Button = Windows.Forms.MouseButtons.Middle Then
            Call FileProHyo()

        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            Call FileProHyo()

        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            ' The picture is replaced before the details are shown, so the labels describe the new
            ' file.
            Call GamFileSel()
            Call FileProHyo()

        End If

    End Sub

    Private Sub FileProHyo()

        Dim X1 As Long, X2 As Long

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"
        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"
        LB10.Text = "NO-" & CStr(Gindex + 1)

        ' An empty slot shows only its number, with dashes in every other label.
        If Gexists(Gindex) = False Then Exit Sub

        LB11.Text = "ファイル名 : " & PFNM(Gindex)
        LB12.Text = "ファイルサイズ : " & Format(FileLen(PFNM(Gindex)), "#,###") & " Byte"
        ' Image.FromFile keeps its file open until disposed, so the previous preview is released
        ' first.
        If PIC99.Image IsNot Nothing Then PIC99.Image.Dispose()
        PIC99.Image = Image.FromFile(PFNM(Gindex))
        LB13.Text = "横 : " & PIC99.Width & " dot"
        LB14.Text = "縦 : " & PIC99.Height & " dot"
        X2 = PIC99.Width : X1 = PIC99.Height

        ' Ratio to the screen size, e.g. a width of 960 on a 1920 screen shows 0.500.
        LB15.Text = "横 : " & Format(X2 / GAM_W, "0.000") & " 倍"
        LB16.Text = "縦 : " & Format(X1 / GAM_H, "0.000") & " 倍"

    End Sub

    Private Sub GamFileSel()

        Dim ofd As New OpenFileDialog()

        With ofd
            .InitialDirectory = PFNM(Gindex)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' On cancel, or with a file that is no picture, the path and thumbnail are left as
                ' they were.
                Try
                    Dim img As Image = Image.FromFile(ofd.FileName)
                    ' The new image is loaded before the old one is disposed, so a failed load
                    ' leaves the slot unchanged.
                    If PicBk(Gindex).Image IsNot Nothing Then PicBk(Gindex).Image.Dispose()
                    PicBk(Gindex).Image = img
                    PFNM(Gindex) = ofd.FileName
                    Gexists(Gindex) = True
                Catch ex As Exception
                    MsgBox("画像ファイルが選択できません！", MsgBoxStyle.Exclamation, "エラー")
                End Try
            End If

        End With

        Application.DoEvents()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        Dim ANS As Short

        ' Any error while registering jumps to ERR_STEP and leaves the form open.
        On Error GoTo ERR_STEP

        ANS = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")

        If ANS <> MsgBoxResult.Yes Then Exit Sub

        ' Set before KanriSet and not reset if KanriSet raises.
        GamUpd3 = True

        KanriSet()

        ANS = MsgBox("登録しました！", MsgBoxStyle.Information, "背景画像")

        Me.Close()
        ' Skips the error message on success.
        GoTo SKIP1

ERR_STEP:
        ANS = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "背景画像")

SKIP1:
    End Sub

    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click

        Dim ANS As Short

        If Gindex = -99 Then
            ANS = MsgBox("画像が選択されていません！", MsgBoxStyle.Information, "未選択")
            Exit Sub
        End If

        ANS = MsgBox("NO-" & CStr(Gindex + 1) & "の画像をクリアしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")

        If ANS <> MsgBoxResult.Yes Then Exit Sub

        ' Path, thumbnail and flag are cleared together, so FileProHyo and a later save both see
        ' an empty slot.
        PFNM(Gindex) = ""
        If PicBk(Gindex).Image IsNot Nothing Then PicBk(Gindex).Image.Dispose()
        PicBk(Gindex).Image = Nothing
        Gexists(Gindex) = False

    End Sub

    Private Sub CmdClr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr2.Click

        Dim ANS As Short
        Dim I As Short

        ANS = MsgBox("すべての画像をクリアしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")

        If ANS <> MsgBoxResult.Yes Then Exit Sub

        ' Clears all sixteen slots regardless of Kind.
        For I = 0 To 15
            PFNM(I) = ""
            If PicBk(I).Image IsNot Nothing Then PicBk(I).Image.Dispose()
            PicBk(I).Image = Nothing
            Gexists(I) = False
        Next

    End Sub

    Private Sub kzd302_gamset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub kzd302_gamset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim CtrlName As String
        Dim I As Short

        ' Must run before GamSet, which reads Kind, PFNM, GmType, GAM_W and GAM_H.
        KanriRead()
        RE_START = False
        GazouReadFlg = False
        DataRead()

        For I = 0 To 15
            CtrlName = "Pic" & CStr(I)
            ' The controls are looked up by name directly on the form, so each of Pic0 to Pic15
            ' must exist there.
            PicBk(I) = CType(Me.Controls(CtrlName), PictureBox)
            Gexists(I) = False
        Next

        For I = 0 To 15
            AddHandler PicBk(I).MouseClick, AddressOf PicBk_MouseClick
        Next

        LX1.Text = Str(Kind)

        Call GamSet()

        LB101.Text = "画面解像度 : " & CStr(GAM_W) & "×" & CStr(GAM_H)
        ' Set after GamSet so that no slot counts as selected until a click.
        SELPIC = 0 : Gindex = -99

    End Sub
End Class
