' Builds the main menu window, turns its menu items on or off from the shared settings, and opens
' the matching dialog for each item clicked. kmenu_Load runs the startup sequence: environment
' checks, screen size, a single-instance check, settings and data loading, trial limits, then
' optional menu hiding and a custom menu picture. Many handlers set shared values (OpSyu,
' CzKaiJyo, InitEndFlg) before or after ShowDialog, so the dialog and this form talk through that
' shared state. After loading, kmenu_Shown can click one of the five draw items by itself, chosen
' by KidouMode.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.InteropServices

Public Class kmenu
  Dim BackGamName As String
  Private Sub kmenu_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Disposing here releases the form's controls and images, including the picture that
    ' PictureCopy loaded into PIC1.
    Me.Dispose()
  End Sub
  Private Sub MenuCTRL()
    ' A CzSet entry of -1 hides the matching item, and unset entries leave items visible. Groups
    ' are checked after their children so that a group disappears only when all its children are
    ' hidden.
    If CzSet(1) = -1 Then MN101.Visible = False
    If CzSet(2) = -1 Then MN102.Visible = False
    If CzSet(3) = -1 Then MN103.Visible = False
    If CzSet(4) = -1 Then MN104.Visible = False
    If CzSet(5) = -1 Then MN105.Visible = False
    If CzSet(6) = -1 Then
      MN106.Visible = False
      LN107.Visible = False
    End If
    If CzSet(7) = -1 Then
      MN107.Visible = False
      LN108.Visible = False
    End If

    If CzSet(8) = -1 Then MN201.Visible = False
    If CzSet(9) = -1 Then MN202.Visible = False
    ' LN203 is hidden by either pair: CzSet(8) and CzSet(9) both -1, or CzSet(10) and CzSet(11)
    ' both -1.
    If CzSet(8) = -1 And CzSet(9) = -1 Then LN203.Visible = False
    If CzSet(10) = -1 Then MN203.Visible = False
    If CzSet(11) = -1 Then MN204.Visible = False
    If CzSet(10) = -1 And CzSet(11) = -1 Then LN203.Visible = False
    ' MN200 disappears only when all four of its children (indices 8 to 11) are hidden.
    If CzSet(9) = -1 And CzSet(8) = -1 And CzSet(10) = -1 And CzSet(11) = -1 Then MN200.Visible = False

    If CzSet(12) = -1 Then MN300.Visible = False
    If CzSet(13) = -1 Then MN400.Visible = False
    If CzSet(14) = -1 Then MN500.Visible = False
    If CzSet(15) = -1 Then MN600.Visible = False
    If CzSet(16) = -1 Then MN700.Visible = False
    If CzSet(17) = -1 Then MN901.Visible = False
    If CzSet(18) = -1 Then MN902.Visible = False
    If CzSet(19) = -1 Then MN905.Visible = False
    If CzSet(20) = -1 Then MN906.Visible = False
    If CzSet(21) = -1 Then MN907.Visible = False
    If CzSet(22) = -1 Then
      MN903.Visible = False
      LN903.Visible = False
    End If
    ' LN903 is hidden if CzSet(22) is -1 or if all five entries from 17 to 21 are -1. MN900 needs
    ' all six entries to be -1.
    If CzSet(17) = -1 And CzSet(18) = -1 And CzSet(19) = -1 And _
       CzSet(20) = -1 And CzSet(21) = -1 Then LN903.Visible = False
    If CzSet(17) = -1 And CzSet(18) = -1 And CzSet(19) = -1 And _
       CzSet(20) = -1 And CzSet(21) = -1 And CzSet(22) = -1 Then MN900.Visible = False

    ' MN800 is checked before its children, but the result is the same because it uses only the
    ' two child flags.
    If CzSet(23) = -1 And CzSet(24) = -1 Then MN800.Visible = False
    If CzSet(23) = -1 Then MN801.Visible = False
    If CzSet(24) = -1 Then MN802.Visible = False
  End Sub
  Private Sub MN201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN202.Click
    k_rnd1.ShowDialog()
  End Sub
  Private Sub MN202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN201.Click
    kza_data.ShowDialog()
  End Sub
  Private Sub MN203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN203.Click
    kza_kan.ShowDialog()
  End Sub
  Private Sub MN204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN204.Click
    kza_snd.ShowDialog()
  End Sub
  Private Sub MN301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN301.Click
    kzb_gam.ShowDialog()
  End Sub
  Private Sub MN801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN801.Click
    Dim lsPath As String
    lsPath = My.Application.Info.DirectoryPath & "/kuzihlp5.pdf"
    On Error GoTo err1
    ' The path is wrapped in quotes so install folders with spaces still work. The command window
    ' is hidden, and the start command opens the file with its associated program.
    Call Shell(Environ("ComSpec") & " /c start """" """ & lsPath & """", AppWinStyle.Hide)
Err0:
    Exit Sub
err1:
    ' This runs only when Shell raises an error. Resume then jumps to Err0 to leave the handler.
    Call MsgBox("ヘルプファイルが見つかりません！")
    Resume Err0
  End Sub
  Private Sub MN302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN302.Click
    ' OpSyu is shared state read after the dialog opens. kzb_frs is opened with 1, 2 or 3 by
    ' MN302, MN402 and MN503.
    OpSyu = 1
    kzb_frs.ShowDialog()
  End Sub
  Private Sub MN101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN101.Click
    KZ_M1.ShowDialog()
  End Sub
  Private Sub MN401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN401.Click
    kzc_gam.ShowDialog()
  End Sub
  Private Sub MN402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN402.Click
    OpSyu = 2
    kzb_frs.ShowDialog()
  End Sub
  Private Sub MN503_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN503.Click
    OpSyu = 3
    kzb_frs.ShowDialog()
  End Sub
  Private Sub MN603_Click(sender As System.Object, e As System.EventArgs) Handles MN603.Click
    ' kzd403_frs is opened with OpSyu 4. The kzd402_gamset and kzd301_gam dialogs are opened with
    ' 3, 4 or 5 by the handlers that follow.
    OpSyu = 4
    kzd403_frs.ShowDialog()
  End Sub
  Private Sub MN502_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN502.Click
    kzd302_gamset.ShowDialog()
  End Sub
  Private Sub MN602_Click(sender As System.Object, e As System.EventArgs) Handles MN602.Click
    OpSyu = 4
    kzd402_gamset.ShowDialog()
  End Sub
  Private Sub MN702_Click(sender As System.Object, e As System.EventArgs) Handles MN702.Click
    OpSyu = 5
    kzd402_gamset.ShowDialog()
  End Sub
  Private Sub MN501_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN501.Click
    OpSyu = 3
    kzd301_gam.ShowDialog()
  End Sub
  Private Sub MN601_Click(sender As System.Object, e As System.EventArgs) Handles MN601.Click
    OpSyu = 4
    kzd301_gam.ShowDialog()
  End Sub
  Private Sub MN701_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN701.Click
    OpSyu = 5
    kzd301_gam.ShowDialog()
  End Sub
  Private Sub MN102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN102.Click
    kz_m2.ShowDialog()
  End Sub
  Private Sub MN103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN103.Click
    Dim Rc As Long
    ' The dialog does not open while GamUpd3 is False. The user only gets a warning, and nothing
    ' is changed.
    If GamUpd3 = False Then
      Rc = MsgBox("種類数と画像が一致しない可能性があります。" & vbCrLf &
                  "抽選3の画像を再登録してください。", MsgBoxStyle.Exclamation, "注意")
      Exit Sub
    End If
    kz_m3.ShowDialog()
  End Sub
  Private Sub MN106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN106.Click
    Ata_hyo.ShowDialog()
  End Sub
  Private Sub MN104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN104.Click
    Dim Rc As Long
    If Gamupd5 = False Then
      Rc = MsgBox("種類数と画像が一致しない可能性があります。" & vbCrLf &
                  "抽選4の画像を再登録してください。", MsgBoxStyle.Exclamation, "注意")
      Exit Sub
    End If
    KZ_M4.ShowDialog()
  End Sub
  Private Sub MN105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN105.Click
    Dim Rc As Long
    If Gamupd5 = False Then
      Rc = MsgBox("種類数と画像が一致しない可能性があります。" & vbCrLf &
                  "抽選5の画像を再登録してください。", MsgBoxStyle.Exclamation, "注意")
      Exit Sub
    End If
    KZ_M5.ShowDialog()
  End Sub
  Private Sub MN802_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN802.Click
    kz_ver.ShowDialog()
  End Sub
  Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub MN903_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN903.Click
    ' The flag is cleared first so that a True left from an earlier run cannot close the menu. The
    ' menu closes only if kza_init sets it to True.
    InitEndFlg = False
    kza_init.ShowDialog()
    If InitEndFlg = True Then Me.Close()
  End Sub
  Private Sub MN108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN108.Click
    Me.Close()
  End Sub
  Private Sub MN901_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN901.Click
    k_tr1.ShowDialog()
  End Sub
  Private Sub MN902_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN902.Click
    k_tr2.ShowDialog()
  End Sub
  Private Sub MN703_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN703.Click
    kze504_frs.ShowDialog()
  End Sub
  Private Sub LB3_Click(sender As System.Object, e As System.EventArgs) Handles LB3.Click

  End Sub

  Private Sub MN905_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN905.Click
    k_tr3.ShowDialog()
  End Sub
  Private Sub MN907_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN907.Click
    ' In customize mode, k_tr7_p2 acts as a gate. k_tr7 opens only if that dialog sets CzKaiJyo to
    ' True.
    If CzMode = True Then
      CzKaiJyo = False
      k_tr7_p2.ShowDialog()
      If CzKaiJyo = True Then
        k_tr7.ShowDialog()
      End If
    Else
      k_tr7.ShowDialog()
    End If
  End Sub
  Private Sub MN906_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN906.Click
    k_tr4.ShowDialog()
  End Sub

  Private Sub MN107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN107.Click
    kz_sok.ShowDialog()
  End Sub

  Private Sub kmenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
' Any error in the startup steps jumps to Err1. The message shows the step name held in KeisiA, so
' each step sets KeisiA before it runs.
On Error GoTo Err1
    Dim Rc As Integer
    Dim MP1 As String, MP2 As String, FNM As String

    Dim kazu, haba, PY, PX, sno As Int64, MYNM As String
    Dim NWD As Object, NHG As Object
    Dim KeisiA As String
    Dim Gx As Object, Gy As Object

    KeisiA = "WIN参照"   '''' Windows7対応 2010-1-21
    Get_WMI()

    KeisiA = "識別コード設定"
    If SikiSet() = False Then
        Rc = MsgBox("本製品はこのパソコンではご利用できません！", MsgBoxStyle.Information, "制限")
    End If
    KeisiA = "ボリューム設定"
    Dim v1 As Long
    v1 = VolSet()

    KeisiA = "画像設定"
    GazouReadFlg = False
    GAM_W = GetSystemMetrics(SM_CXSCREEN)
    GAM_H = GetSystemMetrics(SM_CYSCREEN)
    ' This stores the screen aspect ratio times 100, rounded half up. For example, 1920×1080 gives
    ' 177.78 + 0.5, which Fix turns into 178.
    DrmHLSOK = Fix((100 * GAM_W) / GAM_H + 0.5)

    If PrevInstance() = True Then
        Dim Qu As Short
        Qu = MsgBox("くじらだは既に起動されています！", MsgBoxStyle.Information, "二重起動の禁止")
        End
      Exit Sub
    End If
    KeisiA = "データ読込"
    MP2 = My.Application.Info.DirectoryPath & "/KANKYOU.REC"
    ' Dir returns only the file name when the file exists. Upper-casing it makes the check ignore
    ' case. When the file is missing, KanriInit runs before KanriRead.
    If UCase(Dir(MP2, FileAttribute.Normal)) <> "KANKYOU.REC" Then
      Dim Wn As Short
      Wn = MsgBox("環境設定ファイルが見つかりません!" & vbCrLf &
                  "新規に作成します。", MsgBoxStyle.Exclamation, "環境ファイルがない")
      Call KanriInit()
    End If
    Call KanriRead()
    Call DataRead()

    If TESTver = True Then ''' 試用版 20130101
      LB6.Visible = True
      LB6.Text = "試用版"
    Else
      LB6.Text = ""
    End If
    Application.DoEvents()

    KeisiA = "ソフトウェア設定"
    ' On a first registration, all settings and data are set up again, after what KanriRead and
    ' DataRead already loaded.
    If 初回登録 = True Then
      Dim KYMEI1 As String, KYMEI2 As String
      KYMEI1 = "<< インストール / 初期設定要求 >>"
      KYMEI2 = "パソコンの環境にソフトウェアの設定を合わせます。"
      Dim Wn As Short
      Wn = MsgBox(KYMEI1 & vbCrLf & KYMEI2, MsgBoxStyle.Information, "くじらだ５")
      Call KanriInit()   ''' 初期設定
      Call DataInit()
      Call CL_KEISAN_SOK() ''' 自動計算
      Call LogClr()
      Call DataSet()
    Else ''' 旧環境で画面変更した場合の対応
      Call GamenHWChek() ''' 画面の範囲が変わった場合の処理 2009-7-30

    End If
    '------------ アプリの制限 ---------- Add 20130401
    If TESTver = True Then ' 試用版は環境制限
      If CzMode = True Then
        Dim Wn As Integer
        Wn = MsgBox("メニューカスタマイズは使用できません！", MsgBoxStyle.Information, "試用版の制限")
        CzMode = False
      End If
      If UpGamUse = True Then
        Dim Wn As Integer
        Wn = MsgBox("起動画面は使用できません！", MsgBoxStyle.Information, "試用版の制限")
        UpGamUse = False
      End If
    End If
    '--------------------------------------------------------

    If CzMode = True Then
      KeisiA = "メニュー項目設定"
      Call MenuCTRL()
    End If
    If UpGamUse = True Then

      KeisiA = "メニュー画面設定"
      ' The image is opened only to read its size and is then disposed so the file is not kept
      ' open. The picture shown comes from PictureCopy.
      With Image.FromFile(UpGamFnm)
        PY = .Height
        PX = .Width
        .Dispose()
      End With
      ' Pictures narrower than 400 or shorter than 100 are refused. The form keeps its designed
      ' size and the labels stay visible.
      If PX < 400 Or PY < 100 Then
        Dim Wn As Short
        Wn = MsgBox("メニュー画像が小さすぎます。" & vbCrLf &
                    "設定をキャンセルします。", MsgBoxStyle.Exclamation, "制限")
        PIC1.Visible = False
        Exit Sub
      End If
      ' Gx is the caption height plus the 24-pixel offset where PIC1 starts. Gy.Width is the
      ' border width, counted on both sides.
      Gx = SystemInformation.CaptionHeight + 24 : Gy = SystemInformation.BorderSize
      PIC1.Top = 24
      PIC1.Left = 0
      PIC1.Width = CInt(PX)
      PIC1.Height = CInt(PY)
      ' Example: an 800×600 picture with a 1-pixel border and a 23-pixel caption gives a form of
      ' 802 × (600 + 2 + 47) = 802 × 649. The form is then centred on the screen size read
      ' earlier.
      Me.Width = PX + 2 * Gy.Width
      Me.Height = PY + 2 * Gy.Width + Gx
      Me.Left = CInt((GAM_W - Me.Width) / 2)
      Me.Top = CInt((GAM_H - Me.Height) / 2)

      PIC1.Image = PictureCopy(UpGamFnm)

      ' These labels are hidden so they do not cover the picture, and the title bar shows CzName
      ' instead.
      LB8.Visible = False : LB3.Visible = False
      LB5.Visible = False
      LB6.Visible = False
      LB7.Visible = False
      Me.Text = CzName

    Else
      PIC1.Visible = False
    End If

Err0:
Exit Sub
Err1:
Rc = MsgBox(KeisiA, MsgBoxStyle.Critical, "起動エラー")
Resume Err0

  End Sub

  ''' <summary>
  ''' The draw that 起動選択 (KidouMode 1 to 5) starts directly; Nothing for the menu.
  ''' </summary>
  Friend Function DirectItem() As ToolStripMenuItem
    ' The array order matches KidouMode. For example, KidouMode 3 selects index 2, which is MN103.
    ' Values outside 1 to 5 return Nothing.
    Dim Direct() As ToolStripMenuItem = {MN101, MN102, MN103, MN104, MN105}
    If KidouMode >= 1 And KidouMode <= 5 Then Return Direct(KidouMode - 1)
    Return Nothing
  End Function

  ''' <summary>
  ''' Once the settings are loaded, a direct start opens its draw through the menu item; closing
  ''' the draw leaves the menu.
  ''' </summary>
  Private Sub kmenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    ' PerformClick goes through the normal click handlers, so the image checks in MN103 to MN105
    ' still apply. Because this runs in Shown, kmenu_Load has already finished.
    If DirectItem() IsNot Nothing Then DirectItem().PerformClick()
  End Sub

  Private Sub PIC1_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC1.MouseDown

    ' Shift plus a left click on the picture runs the same gated path as MN907 in customize mode.
    ' This still works when MenuCTRL has hidden MN907.
    If CzMode = True Then
      If e.Button = MouseButtons.Left Then
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
          CzKaiJyo = False
          k_tr7_p2.ShowDialog()
          If CzKaiJyo = True Then
            k_tr7.ShowDialog()
          End If
        End If
      End If
    End If
  End Sub

  Private Sub kmenu_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown

    ' Shift plus a left click on the form itself gives the same gated path. It is needed when no
    ' picture is shown and PIC1 is hidden.
    If CzMode = True Then
      If e.Button = MouseButtons.Left Then
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
          CzKaiJyo = False
          k_tr7_p2.ShowDialog()
          If CzKaiJyo = True Then
            k_tr7.ShowDialog()
          End If
        End If
      End If
    End If
  End Sub
End Class
