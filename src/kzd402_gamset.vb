' Lets the user assign up to sixteen picture files to drum slots, previews them, and builds two
' composite strips from them. Load maps the controls Pic0 to Pic15 into PicBk, and GamSet fills
' the slots 0 to Kind-1 from the paths in kzmain.PFNM2; clicking a slot records it in Gindex and
' shows its file details, and a left click also opens a file dialog. Saving runs Drm_Pict_Set and
' Drm_Pict_Set2, which stack the pictures vertically into PICBOX and side by side into PICBOX2,
' then writes both as BMP files in the application folder. PUT_CANCEL carries a stop request from
' the builders and savers back to their callers, and Gexists tracks which slots hold a loaded
' picture.
Option Explicit On
Public Class kzd402_gamset
    Private SELPIC As Integer   '1-16
    Private RE_START As Boolean
    ''' <summary>
    ''' Index 0-15 of the selected slot, or -99 after loading while no slot has been clicked yet.
    ''' </summary>
    Private Gindex As Short
    ''' <summary>
    ''' Set to True by the strip builders and savers when the user or an error asks to stop; callers
    ''' check it after each step.
    ''' </summary>
    Private PUT_CANCEL As Boolean
    ''' <summary>
    ''' True where the slot's PicBk holds a picture loaded from its PFNM2 path; FileProHyo shows
    ''' file details only for such slots.
    ''' </summary>
    Private Gexists(15) As Boolean  ' 1-16

    ''' <summary>
    ''' Filled in Load from the controls named Pic0 to Pic15, so index i is slot i.
    ''' </summary>
    Private PicBk(15) As PictureBox

    ''' <summary>
    ''' Resets all sixteen slots, then loads only the first Kind of them whose file exists, so slots
    ''' past Kind stay empty even if they have a path. Each box's height is then set from the width
    ''' of Pic0 so that it keeps the shape of one strip section of the screen: with GAM_W 1920,
    ''' GAM_H 1080 and DrmHLKei 3, TD2 is 360, and a 128-wide box gets height 128 * 360 / 1920 = 24.
    ''' </summary>
    Private Sub GamSet()
        Dim i As Short
        Dim TD1, TD2 As Long

        For i = 0 To 15
            PicBk(i).Image = Nothing
            Gexists(i) = False
        Next
        '
        '      ファイルの存在チェックと蓄積

        For i = 0 To kzmain.Kind - 1
            ' Image.FromFile keeps the file open until the image is disposed.
            If System.IO.File.Exists(kzmain.PFNM2(i)) Then
                Me.PicBk(i).Image = System.Drawing.Image.FromFile(kzmain.PFNM2(i))
                Gexists(i) = True
            End If
        Next i

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"
        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"

        '      表示画像サイズ

        TD1 = kzmain.GAM_W         ' 画面のサイズ
        TD2 = kzmain.GAM_H / kzmain.DrmHLKei      ' 1本分のサイズ（縦）

        '
        For i = 0 To 15
            PicBk(i).Height = PicBk(0).Width * (TD2 / TD1)    ' 1箇所毎のPictureBoxサイズ（縦）
        Next
        LB1.Text = "表示画像サイズ : " & Str(TD1) & " ×" & Str(TD2) & " dot"

    End Sub

    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' GetIndex gives the sender's position within PicBk; every slot is reset to the sunken
        ' border first, so only the clicked one shows the flat single border.
        Dim index As Integer = kuzisys.CtrlArr.GetIndex(sender, PicBk)
        Gindex = index
        For i = 0 To 15
            PicBk(i).BorderStyle = BorderStyle.Fixed3D
        Next i
        PicBk(index).BorderStyle = BorderStyle.FixedSingle

        ' Middle and right clicks only show the slot's details; a left click first lets the user
        ' pick a new file and then shows the details of whatever the slot holds afterwards.
        If e.Button = MouseButtons.Middle Then
            FileProHyo()
        ElseIf e.Button = MouseButtons.Right Then
            FileProHyo()
        ElseIf e.Button = MouseButtons.Left Then
            GamFileSel()
            FileProHyo()
        End If

    End Sub

    ''' <summary>
    ''' Labels are reset before the existence test, so an empty slot shows only its number and
    ''' dashes. For a filled slot the file is loaded again into PIC99, and the width and height of
    ''' the PIC99 control are shown with their ratio to the screen resolution; for example, a width
    ''' of 640 with GAM_W 1920 gives 0.333.
    ''' </summary>
    Private Sub FileProHyo()

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"
        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"

        LB10.Text = "NO-" & CStr(1 + Gindex)

        ' ファイルの存在チェックと蓄積
        If Gexists(Gindex) = False Then
            Exit Sub
        End If

        LB11.Text = "ファイル名 : " & kzmain.PFNM2(Gindex)
        LB12.Text = "ファイルサイズ : " & Format(FileLen(kzmain.PFNM2(Gindex)), "#,###") & " Byte"

        '      表示画像サイズ
        If PIC99.Image IsNot Nothing Then PIC99.Image.Dispose()
        PIC99.Image = System.Drawing.Image.FromFile(kzmain.PFNM2(Gindex))
        LB13.Text = "横 : " & PIC99.Width & " dot"
        LB14.Text = "縦 : " & PIC99.Height & " dot"

        Dim wX As Long
        Dim hX As Long
        wX = PIC99.Width    ' ドラムのサイズ
        hX = PIC99.Height   ' ドラムのサイズ

        LB15.Text = "横 : " & Format(wX / kzmain.GAM_W, "0.000") & " 倍"
        LB16.Text = "縦 : " & Format(hX / kzmain.GAM_H, "0.000") & " 倍"

    End Sub

    ''' <summary>
    ''' Any failure, whether in the dialog or in loading the chosen picture, ends in one warning box
    ''' and leaves the slot's path and Gexists as they were.
    ''' </summary>
    Private Sub GamFileSel()
        '
        Dim fl1 As New OpenFileDialog

        Try
            With fl1
                .InitialDirectory = kzmain.PFNM2(Gindex)
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|" & "すべてのファイル(*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True

            End With
            If fl1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The slot's file name is replaced only once its picture has loaded, so a file that
                ' is no picture leaves the slot as it was.
                Dim bmp As Bitmap = kzmain.PictureCopy(fl1.FileName)
                ' The old picture is disposed before the new one takes its place, releasing any
                ' file it still holds open.
                If PicBk(Gindex).Image IsNot Nothing Then PicBk(Gindex).Image.Dispose()
                PicBk(Gindex).Image = bmp
                kzmain.PFNM2(Gindex) = fl1.FileName
                Gexists(Gindex) = True
            End If
            Application.DoEvents()
        Catch ex As Exception
            MsgBox("ドラム画像ファイルが選択できません！", MsgBoxStyle.Exclamation, "エラー")
        End Try

    End Sub

    ''' <summary>
    ''' After confirmation both strips are built before PUT_CANCEL is checked, so each builder can
    ''' show its own messages even if the first one asked to stop. When nothing cancelled, the
    ''' strips are written to disk, Gamupd5 marks the data as changed and KanriSet runs before the
    ''' form closes. Any runtime error, and any cancel, jumps to L1, which reports Err.Description
    ''' and also closes the form.
    ''' </summary>
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click

        Dim a As Short

        '---エラーのときはジャンプ
        On Error GoTo L1

        a = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If a <> MsgBoxResult.Yes Then Exit Sub

        ' The builders and the savers only ever set PUT_CANCEL to True, so it must be cleared
        ' before each save attempt.
        PUT_CANCEL = False
        Drm_Pict_Set()
        Drm_Pict_Set2()
        If PUT_CANCEL = False Then
            DRM_PICT_SAVE()
            Drm_Pict_Set2()
            DRM_PICT_SAVE2()
        Else
            GoTo L1
        End If


        If PUT_CANCEL = False Then
            DRM_PICT_SAVE()
            kzmain.Gamupd5 = True                   ' データ更新
            kzmain.KanriSet()
            '
            a = MsgBox("登録しました！", MsgBoxStyle.Information, "背景画像")
        Else
            GoTo L1
        End If

        Me.Close()
        Exit Sub
L1:
        a = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "背景画像")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the vertical strip in PICBOX as drmwork.bmp in the application folder, replacing any
    ''' earlier file. If PICBOX has no image yet, the Save call throws; that is caught here and
    ''' turned into PUT_CANCEL like any other write failure.
    ''' </summary>
    Private Sub DRM_PICT_SAVE()
        'ドラム処理
        Try
            Dim sfname As String = ""

            sfname = My.Application.Info.DirectoryPath & "/drmwork.bmp"
            PICBOX.Image.Save(sfname, System.Drawing.Imaging.ImageFormat.Bmp)

        Catch ex As Exception
            MsgBox("ドラム画像データが保存できません！(上下)", MsgBoxStyle.Exclamation, "エラー")
            PUT_CANCEL = True
        End Try
    End Sub

    ''' <summary>
    ''' Works like DRM_PICT_SAVE for the horizontal strip in PICBOX2, written as drmwork2.bmp.
    ''' </summary>
    Private Sub DRM_PICT_SAVE2()
        'ドラム処理
        Try
            Dim sfname As String = ""

            sfname = My.Application.Info.DirectoryPath & "/drmwork2.bmp"
            PICBOX2.Image.Save(sfname, System.Drawing.Imaging.ImageFormat.Bmp)

        Catch ex As Exception
            MsgBox("ドラム画像データが保存できません！(左右)", MsgBoxStyle.Exclamation, "エラー")
            PUT_CANCEL = True
        End Try
    End Sub

    Private Sub CmdClr1_Click(sender As Object, e As EventArgs) Handles CmdClr1.Click

        Dim a As Short

        ' -99 is the value Load leaves in Gindex until a slot is clicked.
        If (Gindex) = -99 Then
            a = MsgBox("画像が選択されていません！", MsgBoxStyle.Information, "未選択")
            Exit Sub
        End If
        '
        a = MsgBox("NO-" & CStr(Gindex + 1) & "の画像をクリアしますか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If a <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Clearing the path as well as the picture makes the slot count as missing for the strip
        ' builders too, since they test whether the path names an existing file.
        kzmain.PFNM2(Gindex) = ""
        If Me.PicBk(Gindex).Image IsNot Nothing Then Me.PicBk(Gindex).Image.Dispose()
        Me.PicBk(Gindex).Image = Nothing
        Gexists(Gindex) = False
        '
    End Sub

    Private Sub CmdClr2_Click(sender As Object, e As EventArgs) Handles CmdClr2.Click

        Dim a As Short

        a = MsgBox("すべての画像をクリアしますか？", _
                 MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If a <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' All sixteen slots are cleared, including those beyond Kind.
        For i = 0 To 15
            kzmain.PFNM2(i) = ""
            If Me.PicBk(i).Image IsNot Nothing Then Me.PicBk(i).Image.Dispose()
            Me.PicBk(i).Image = Nothing
            Gexists(i) = False
        Next i
    End Sub

    ''' <summary>
    ''' Builds the vertical strip: Kind + 2 sections of DRM_H each, stacked top to bottom. Sizes
    ''' come from DrmSizePt as a percentage of the screen: with DrmSizePt 20, GAM_H 1080, GAM_W
    ''' 1920, DrmHLKei 1 and Kind 6, DRM_H is 216, DRM_W is 384, and PICBOX becomes 384 wide and 8 *
    ''' 216 = 1728 high. DRM_H and DRM_W are also stored in kzmain.
    ''' </summary>
    Private Sub Drm_Pict_Set()

        '------- 絵柄読込とダブリ （上下）
        Dim ii As Short
        Dim iii As Long
        Dim GamX As Long
        Dim bmp1 As System.Drawing.Bitmap
        Dim g1 As System.Drawing.Graphics
        Dim img1 As System.Drawing.Image
        Dim dx As Long
        Try
            '
            '       ファイルの存在チェック
            '       グラフィック画像へセット
            '
            For ii = 0 To kzmain.Kind - 1
                ' Every slot up to Kind must name an existing file; the first missing one stops
                ' the build with PUT_CANCEL set and no new picture assigned to PICBOX.
                If System.IO.File.Exists(kzmain.PFNM2(ii)) = False Then
                    dx = MsgBox("画像NO." & ii + 1 & "のファイルがありません！(上下)" _
                        & vbCrLf & "ドラムの作成を中止します。", MsgBoxStyle.Information, "画像ファイル不備")
                    PUT_CANCEL = True
                    Exit Sub
                End If
            Next

            '          画面上部に隠すpicbox
            ' 　consoleのPIC99に合わせる
            PICBOX.Height = (kzmain.Kind + 2) * Int(kzmain.DrmSizePt * kzmain.GAM_H / 100)      '//1177 縦
            PICBOX.Width = Int(kzmain.DrmHLKei * kzmain.DrmSizePt * kzmain.GAM_W / 100)        's 横

            kzmain.DRM_H = Int(kzmain.DrmSizePt * kzmain.GAM_H / 100)     ' ドラム縦
            kzmain.DRM_W = Int(kzmain.DrmHLKei * kzmain.DrmSizePt * kzmain.GAM_W / 100)         ' ドラム横
            '
            bmp1 = New System.Drawing.Bitmap(PICBOX.Width, PICBOX.Height) '-----アルファ値参照
            g1 = System.Drawing.Graphics.FromImage(bmp1)
            '
            GamX = Int(kzmain.DRM_W / 20) * 20
            ' Rows 0 to Kind-1 hold the slot pictures in order, and rows Kind and Kind+1 repeat
            ' the pictures of slots 0 and 1, so the strip ends with the same two pictures it
            ' begins with.
            For iii = 0 To kzmain.Kind + 1
                If iii = kzmain.Kind Then      ' ゼロベース
                    img1 = System.Drawing.Bitmap.FromFile(kzmain.PFNM2(0))
                    ' Each picture is drawn one pixel in from the row's top-left corner and scaled
                    ' to DRM_W by DRM_H.
                    g1.DrawImage(img1, 1, 1 + iii * kzmain.DRM_H, kzmain.DRM_W, kzmain.DRM_H)    '
                    img1.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する

                End If
                If iii = kzmain.Kind + 1 Then      ' ゼロベース
                    img1 = System.Drawing.Bitmap.FromFile(kzmain.PFNM2(1))
                    g1.DrawImage(img1, 1, 1 + iii * kzmain.DRM_H, kzmain.DRM_W, kzmain.DRM_H)    ' 
                    img1.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する
                End If

                If iii < kzmain.Kind Then      ' ゼロベース
                    img1 = System.Drawing.Bitmap.FromFile(kzmain.PFNM2(CInt(iii)))
                    g1.DrawImage(img1, 1, 1 + iii * kzmain.DRM_H, kzmain.DRM_W, kzmain.DRM_H)    '
                    img1.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する
                End If

                ' A blue line marks the top edge of each row, at y = iii * DRM_H.
                g1.DrawLine(Pens.Blue, 1, iii * kzmain.DRM_H, kzmain.DRM_W, iii * kzmain.DRM_H)

            Next

            g1.Dispose()
            PICBOX.Image = bmp1

        Catch ex As Exception
            ' Any error while loading or drawing, such as a file that is no picture, lets the user
            ' choose to go on; answering No sets PUT_CANCEL. Either way the form is asked to close
            ' through CloseWhenIdle.
            dx = MsgBox("ドラム画像作成中にエラーが発生しました。(上下)" & vbCrLf & _
            "ドラム数に対応した絵柄がセットされていないか、" & vbCrLf & _
            "または、解像度があっていません！ " & vbCrLf & _
            "登録を強行しますか？", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "エラー")
            If dx = vbNo Then
                PUT_CANCEL = True
            End If
            CloseWhenIdle(Me)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the horizontal strip the same way as Drm_Pict_Set but lays the Kind + 2 sections side
    ''' by side, again repeating slots 0 and 1 at the end; with the numbers used there, PICBOX2
    ''' becomes 8 * 384 = 3072 wide and 216 high. The missing-file check and the error handling
    ''' match Drm_Pict_Set.
    ''' </summary>
    Private Sub Drm_Pict_Set2()

        Dim ii As Short
        Dim iii As Long
        Dim GamY As Long
        Dim bmp2 As System.Drawing.Bitmap
        Dim g2 As System.Drawing.Graphics
        Dim img2 As System.Drawing.Image
        Dim dx As Long
        Try
            '
            '       ファイルの存在チェック
            '       グラフィック画像へセット
            '
            For ii = 0 To kzmain.Kind - 1
                If System.IO.File.Exists(kzmain.PFNM2(ii)) = False Then
                    dx = MsgBox("画像NO." & ii + 1 & "のファイルがありません！(左右)" _
                        & vbCrLf & "ドラムの作成を中止します。", MsgBoxStyle.Information, "画像ファイル不備")
                    PUT_CANCEL = True
                    Exit Sub
                End If
            Next

            '           てぜまへ転送
            '          左・右
            ' 　consoleのPIC99に合わせる
            PICBOX2.Height = Int(kzmain.DrmSizePt * kzmain.GAM_H / 100)     ' 縦
            PICBOX2.Width = (kzmain.Kind + 2) * Int(kzmain.DrmHLKei * kzmain.DrmSizePt * kzmain.GAM_W / 100)

            '          演算結果の転送
            kzmain.DRM_H = Int(kzmain.DrmSizePt * kzmain.GAM_H / 100)   ' ドラム縦
            kzmain.DRM_W = Int(kzmain.DrmHLKei * kzmain.DrmSizePt * kzmain.GAM_W / 100)       ' ドラム横

            bmp2 = New System.Drawing.Bitmap(PICBOX2.Width, PICBOX2.Height) '-----アルファ値参照
            g2 = System.Drawing.Graphics.FromImage(bmp2)

            GamY = Int(kzmain.DRM_H / 20) * 20

            For iii = 0 To kzmain.Kind + 1
                If iii = kzmain.Kind Then      ' ゼロベース
                    img2 = Bitmap.FromFile(kzmain.PFNM2(0))
                    g2.DrawImage(img2, 1 + iii * kzmain.DRM_W, 1, kzmain.DRM_W, kzmain.DRM_H)    '
                    img2.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する
                End If
                If iii = kzmain.Kind + 1 Then      ' ゼロベース
                    img2 = Bitmap.FromFile(kzmain.PFNM2(1))
                    g2.DrawImage(img2, 1 + iii * kzmain.DRM_W, 1, kzmain.DRM_W, kzmain.DRM_H)    ' 
                    img2.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する
                End If

                If iii < kzmain.Kind Then      ' ゼロベース
                    img2 = Bitmap.FromFile(kzmain.PFNM2(CInt(iii)))
                    g2.DrawImage(img2, 1 + iii * kzmain.DRM_W, 1, kzmain.DRM_W, kzmain.DRM_H)    '
                    img2.Dispose()     'ImageオブジェクトとGraphicsオブジェクトが利用したリソースを開放する
                End If

                ' Blue lines mark the left edge of each section, at x = iii * DRM_W.
                g2.DrawLine(Pens.Blue, iii * kzmain.DRM_W, 1, iii * kzmain.DRM_W, kzmain.DRM_H)
            Next
            g2.Dispose()
            PICBOX2.Image = bmp2

        Catch ex As Exception
            dx = MsgBox("ドラム画像作成中にエラーが発生しました。(左右)" & vbCrLf & _
             "ドラム数に対応した絵柄がセットされていないか、" & vbCrLf & _
             "または、解像度があっていません！ " & vbCrLf & _
             "登録を強行しますか？", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "エラー")
            If dx = vbNo Then
                PUT_CANCEL = True
            End If
            CloseWhenIdle(Me)
        End Try
    End Sub

    Private Sub kzd402_gamset_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Frees the form and its controls once it has closed.
        Me.Dispose()
    End Sub

    Private Sub kzd402_gamset_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.DoubleBuffered = True      ' Disable Flash（削除不可）
        Dim CtlName As String
        Dim i As Short

        If OpSyu = 4 Then Me.Text = "抽選4 - 画像"
        If OpSyu = 5 Then Me.Text = "抽選5 - 画像"

        KanriRead()
        RE_START = False

        GazouReadFlg = False

        DataRead()

        '      ドラム
        '        Pic0()の対応
        For i = 0 To 15
            CtlName = "Pic" & i
            PicBk(i) = Controls.Item(CtlName)
        Next i

        For i = 0 To 15
            ' The handler is attached in code because PicBk is filled at run time rather than
            ' declared WithEvents.
            AddHandler PicBk(i).MouseClick, AddressOf PicBk_MouseClick
        Next i

        LX1.Text = Str(kzmain.Kind)   ' 種類

        ' GamSet needs PicBk filled first, as it sets each box's image and height.
        GamSet()

        LB101.Text = "画面解像度 : " & kzmain.GAM_W & "×" & kzmain.GAM_H

        SELPIC = 0
        ' -99 marks that no slot has been chosen yet, which CmdClr1_Click checks.
        Gindex = -99

    End Sub

    ''' <summary>
    ''' Runs only when the global 画面変更 flag is set, and clears it so the rebuild happens once. It
    ''' rebuilds and saves both strips at the current resolution and calls KanriSet; if the vertical
    ''' build was cancelled, the flag is reset and nothing is saved. In both cases the form closes
    ''' once idle, so it does not stay open after such a rebuild.
    ''' </summary>
    Private Sub kzd402_gamset_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim a As Long

        '------- 画面変更
        If 画面変更 = False Then
            Exit Sub
        End If


        画面変更 = False

        Drm_Pict_Set()
        If PUT_CANCEL Then
            PUT_CANCEL = False
        Else
            DRM_PICT_SAVE()
            Drm_Pict_Set2()
            DRM_PICT_SAVE2()
            KanriSet()
            a = MsgBox("ドラムデータを画面解像度に合わせました。", MsgBoxStyle.Information, "設定")
        End If
        CloseWhenIdle(Me)

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
