''' <summary>
''' Holds the program's shared state as public fields, plus the routines that load, save and reset
''' it. Settings move between the fields and KANKYOU.REC through KanriSet and KanriRead. Draw data
''' moves between the fields and KAKURITU.REC through DataSet and DataRead. Each pair writes and
''' reads the same fields in one fixed order, so a field added on one side must go in at the same
''' place on the other. When the settings cannot be read or written, KanriInit sets defaults, saves
''' them and opens the setup dialogs; DataInit resets and saves the draw data. CL_KEISAN_SOK
''' rebuilds per-tier ratios from counts, and small helpers format numbers, spot a second running
''' copy, copy images and close forms late.
''' </summary>
Module kzmain

    Public FLNAMLog As String

    Public UpFlg As Boolean
    ''' <summary>
    ''' Win32 call: with SM_CXSCREEN or SM_CYSCREEN it returns the primary screen's width or height
    ''' in pixels. KanriSet and KanriInit store these in GAM_W and GAM_H.
    ''' </summary>
    Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer
    Public Const SM_CXSCREEN As Integer = 0
    Public Const SM_CYSCREEN As Integer = 1
    Declare Function ShowCursor Lib "user32" (ByVal bShow As Integer) As Integer

    Public DftFont As String
    Public Col_Win1 As Long
    Public Col_Win2 As Long
    Public Col_Win_Name As String
    Public Col_Win_Bold As Boolean
    Public Col_Win_Italic As Boolean
    Public Msghyo_1 As Boolean
    Public SNDX(5) As String
    Public StpTime As Integer
    Public RehTime As Integer
    Public FrhTime As Integer
    Public HyoInt As Integer
    Public HyoReach As Integer
    Public SndUse As Boolean
    Public MSRight As Boolean

    Public Kind As Integer
    ''' <summary>
    ''' Per-tier settings with sixteen slots each; Kind says how many tiers are in use. KanriInit
    ''' fills six tiers and blanks slots 6 to 15, while KanriRead and KanriSet move all sixteen of
    ''' each array.
    ''' </summary>
    Public Kcnt1(15) As String
    Public Kcnt2(15) As Integer
    Public Kcnt3(15) As Boolean
    Public Kcnt4(15) As Boolean


    ''' <summary>
    ''' Set by CL_KEISAN_SOK to the sum of KAK1 over the tiers in use; Zansuu is that sum minus the
    ''' matching KAK2 sum. DataSet and DataRead keep both in KAKURITU.REC.
    ''' </summary>
    Public Honsuu As Long
    Public Zansuu As Long
    ''' <summary>
    ''' CL_KEISAN_SOK sets each KAK3 entry to (KAK1 − KAK2) / Zansuu for its tier, and KAK4 follows
    ''' KAK3 only while Kakhen1 is 0. All four arrays are saved and loaded whole, all sixteen
    ''' entries, by DataSet and DataRead.
    ''' </summary>
    Public KAK1(15) As Long
    Public KAK2(15) As Long
    Public KAK3(15) As Single
    Public KAK4(15) As Single
    Public Kakhen1 As Integer
    Public Kakhen2 As Integer

    Public BCK1(8) As Long
    Public FCK1(8) As Long


    ''' <summary>
    ''' Five Short values each, kept in KANKYOU.REC; KanriInit sets every entry to 20.
    ''' </summary>
    Public RchPER(4) As Short
    Public TrRchPER(4) As Short


    Public DINT1 As Integer
    Public DINT2 As Integer
    Public DINT3 As Integer
    Public RchUse As Integer
    Public KeyStpUse As Boolean
    Public TyuSyu As Integer
    Public HITshow As Boolean
    Public WIN_NO As String
    Public TESTver As Boolean
    Public FrzTime As Integer
    Public 初回登録 As Boolean
    Public 画面変更 As Boolean

    Public VolSndNam As String
    Public BoxInt As Integer
    Public BoxReach As Integer

    Public GInt4 As Integer
    Public GReach4 As Integer
    Public DINT9 As Integer
    Public GInt5 As Integer
    Public GReach5 As Integer
    Public GReach6 As Integer
    Public DINT10 As Integer
    Public GInt7 As Integer
    Public GReach7 As Integer
    Public GReach8 As Integer
    Public DINT5 As Integer

    Public BF_Bcol(2) As Long
    Public BF_Tcol(2) As Long
    Public BF_Name(2) As String
    Public BF_Bold(2) As Boolean
    Public BF_Italic(2) As Boolean

    Public BCK5(2) As Long
    Public FCK5(2) As Long
    Public GmType As Integer

    Public PFNM(15) As String
    Public PI_H(15) As Integer
    Public PI_W(15) As Integer
    Public PI_HT(15) As Integer
    Public PI_WT(15) As Integer

    Public C7_Win1 As Long
    Public C7_Win2 As Long
    Public C7_Win_Name As String
    Public C7_Win_Bold As Boolean
    Public C7_Win_Italic As Boolean

    Public PFNM2(15) As String
    Public PI_H2(15) As Integer
    Public PI_W2(15) As Integer
    Public PI_HT2(15) As Integer
    Public PI_WT2(15) As Integer

    Public BKX(4) As Integer
    Public SCX(4) As Integer

    Public CCSTG8 As String = "88888888"

    Public HHSTG8 As String = "********"

    ''' <summary>
    ''' Evaluated once when the module's fields are first initialised, so it names kuziralog.dat in
    ''' the executable's folder.
    ''' </summary>
    Public LogFlName As String = My.Application.Info.DirectoryPath & "/kuziralog.dat"

    Public K_HON(15) As Long
    Public K_COL(15) As Integer
    Public K_NAM(15) As String
    Public N_HON(15) As Long
    ''' <summary>
    ''' Parallel arrays of 1001 entries each, indexes 0 to 1000.
    ''' </summary>
    Public AtaNo(1000) As Short
    Public Gname(1000) As String
    Public IGX(1000) As Image
    Public SDAT4(1000) As Long
    Public CDAT4(1000) As Short
    Public Oname1(1000) As String
    Public Oname2(1000) As String
    Public Predat(1000) As Long
    Public Jundat(1000) As Short
    Public PlayTime(1000) As Date

    Public ATA_P1(15) As Long
    Public ATA_P2(15) As Long
    Public ATA_P3(15) As Long
    Public ATA_P4(15) As Long
    Public KAK_P1(15) As Single
    Public KAK_P2(15) As Single
    Public KAK_P3(15) As Single
    Public KAK_P4(15) As Single
    Public KaKuse1 As Integer
    Public KaKuse2 As Integer
    Public KaKuse3 As Integer
    Public KaKuse4 As Integer
    Public KaKuse5 As Integer
    Public KakDft1 As Single
    Public KakDft2 As Single
    Public KakDft3 As Single
    Public KakDft4 As Single
    Public KakDft5 As Single
    Public ATADft2 As Long
    Public ATADft3 As Long
    Public ATADft4 As Long
    Public ATADft5 As Long

    Public STime1 As Date
    Public STime2 As Date
    Public ETime1 As Date
    Public ETime2 As Date
    Public TyuNum As Long
    Public SpKakType As Integer

    Public STHon1 As Long
    Public STHon2 As Long
    Public ETHon1 As Long
    Public ETHon2 As Long

    Public LogLvNo As Integer

    Public MouseLimit As Boolean
    Public CzMode As Boolean
    ''' <summary>
    ''' Twenty-five values kept in KANKYOU.REC after CzMode; KanriInit sets each to 0.
    ''' </summary>
    Public CzSet(24) As Integer
    Public CzName As String
    Public CzCode As String
    Public CzSgy As Integer
    Public CzKaiJyo As Boolean
    Public UpGamUse As Boolean
    Public UpGamFnm As String
    Public BackGamUse As Boolean
    Public BackGamFnm As String
    Public ZanOpenSyu As Integer
    Public TstTryFlg As Boolean

    ''' <summary>
    ''' Record of fixed-width strings of 5, 2, 2, 8, 8 and 32 characters, 57 in all. VBFixedString
    ''' makes the VB file routines pad or cut each field to its width, so every record has the same
    ''' length.
    ''' </summary>
    Public Structure RTDATA
        <VBFixedString(5)> Public DRX1 As String
        <VBFixedString(2)> Public DR1 As String
        <VBFixedString(2)> Public DR2 As String
        <VBFixedString(8)> Public DR3 As String
        <VBFixedString(8)> Public DR4 As String
        <VBFixedString(32)> Public DR5 As String
    End Structure


    ''' <summary>
    ''' Looks up processes that share this process's name. The current process is among them, so a
    ''' count above one means another copy is running. Any other program that happens to have the
    ''' same process name also counts.
    ''' </summary>
    Public Function PrevInstance() As Boolean

        Dim p_name As String
        p_name = Process.GetCurrentProcess.ProcessName
        If Process.GetProcessesByName(p_name).Length > 1 Then
            Return True

        Else
            Return False

        End If
    End Function


    ''' <summary>
    ''' Two-digit text for a number. Str puts a space before a positive value, Trim drops it, and
    ''' Right keeps the last two characters after "00" is prefixed. So 7 gives "07", 12 gives "12"
    ''' and 123 gives "23".
    ''' </summary>
    Public Function FItm(ByVal n1 As Integer) As String
        FItm = Right("00" & Trim(Str(n1)), 2)
        Exit Function
    End Function
    ''' <summary>
    ''' Drops the first character of Str's output, which for a positive value is the leading space,
    ''' so 42 gives "42". For a negative value that character is the minus sign, so -42 also gives
    ''' "42".
    ''' </summary>
    Public Function FNS(ByVal NM As Integer) As String

        Dim buf As String, wk As String

        buf = Str(NM)
        wk = Right(buf, Len(buf) - 1)
        FNS = wk
        Exit Function

    End Function
    ''' <summary>
    ''' Same steps as FNS for a Long, so values beyond the Integer range, such as 100000, give
    ''' "100000".
    ''' </summary>
    Public Function FNSX(ByVal NM As Long) As String

        Dim buf As String, wk As String

        buf = Str(NM)
        wk = Right(buf, Len(buf) - 1)
        FNSX = wk
        Exit Function

    End Function

    Public PubUseRND As Integer

    Public NowPlayNM As Long

    Public LogFileName As String

    Public CntiTime As Short
    Public CntiStp As Boolean
    Public FcEnd As Boolean
    Public KAK_OUT2 As Integer

    Public VolCtlNam As String

    Public LastAt As Boolean

    Public VH_FLG As Integer

    Public TEST_cnt As Integer

    Public Rxx As Long
    Public Ryy As Long

    Public BS_GAM_W As Integer
    Public BS_GAM_H As Integer

    Public DisPlayMode As Boolean
    Public DisPlayModeDataFlg As Boolean
    Public KidouMode As Integer

    Public GAM_W As Long
    Public GAM_H As Long

    Public DRM_W As Long
    Public DRM_H As Long

    Public RollSpeedCheck As Boolean
    Public RollCall As Integer
    Public SND1 As String
    Public SND2 As String
    Public GSC1 As Long
    Public GSC2 As Long
    Public GSCFontName As String
    Public GSCFontBold As Boolean
    Public GSCFontItalic As Boolean
    Public GSCMsg As Boolean
    Public GSCtry As Boolean
    Public FrsInt As Short
    Public FrsUse As Boolean
    Public StpChk As Boolean

    Public USENM As Long

    Public PSET1 As Boolean
    Public PSET2 As Boolean
    Public PSET3 As Boolean
    Public PSET4 As Boolean
    Public Phyox As String
    Public Psuu As Integer
    Public PrinterX As String

    Public MsLR As Boolean
    Public StartST As String

    Public Doplay As Boolean
    Public DoPlayNM As Short
    Public GamHyoFlg3 As Short
    Public AtaGamFT As String
    Public GamH3 As Integer
    Public GamW3 As Integer
    Public OpSyu As Short

    Public K_TX1 As Long
    Public K_TX2 As Long
    Public K_TA1 As Long
    Public K_TA2 As Long
    Public K_TB1 As Long
    Public K_TB2 As Long
    Public K_TC1 As Long
    Public K_TC2 As Long
    Public K_TD1 As Long
    Public K_TD2 As Long

    Public Use_Zero As Short
    Public InitEndFlg As Boolean
    Public 初期SET As Boolean
    Public Set_Keta As Short

    Public K_CK1 As Boolean
    Public K_THON As Long
    Public ATA_KAZU As Long
    Public HyoFlz As Short
    Public GazouReadFlg As Boolean
    Public N_NO As Integer
    Public N_ATA As Integer
    Public GChkMode As Boolean
    Public Gdir As String

    Public GamSize As Short
    Public GK_hon As Short
    Public G_Uty_end As Short
    Public CCSTG As String
    Public HHSTG As String

    Public RcsvFl As String
    Public RcsvRetu As Short
    Public Fsize1 As Short
    Public Fsize2 As Short
    Public Fitch1 As Short
    Public Fitch2 As Short
    Public FitcY1 As Long
    Public FitcY2 As Long
    Public FHet1 As Long
    Public FHet2 As Long
    Public StartMOJI1 As String
    Public StartMOJI2 As String
    Public Lmar5 As Integer
    Public Tmar5 As Integer
    Public Cltyu As Boolean
    Public LogUse As Boolean

    Public GamSpTst As Boolean

    Public FlgTst41 As Boolean
    Public TstGint4 As Integer
    Public FlgTst42 As Boolean
    Public TstGreach4 As Integer
    Public FlgTst4 As Boolean
    Public TstGint9 As Integer
    Public FlgTstBK As Boolean
    Public TstGint10 As Integer

    Public FlgTst51 As Boolean
    Public TstGint5 As Integer
    Public FlgTst52 As Boolean
    Public TstGreach5 As Integer
    Public FlgTst53 As Boolean
    Public TstGreach6 As Integer

    Public FlgTst71 As Boolean
    Public TstGint7 As Integer
    Public FlgTst72 As Boolean
    Public TstGreach7 As Integer
    Public FlgTst73 As Boolean
    Public TstGreach8 As Integer

    Public GamUpd3 As Boolean
    Public Gamupd5 As Boolean

    Public Rollstg5 As Integer
    Public Rollstg6 As Integer
    Public Rollstg7 As Integer

    ''' <summary>
    ''' KanriInit sets DrmHL from the screen's aspect ratio, and KanriSet derives DrmHLKei from it
    ''' on every save. Both are kept in KANKYOU.REC with the other drum values.
    ''' </summary>
    Public DrmSizeCH As Boolean
    Public DrmSizePt As Integer
    Public DrmHL As Integer
    Public DrmHLKei As Single
    Public DrmHLSOK As Integer
    Public DrmItchCH As Boolean
    Public DrmItchX As Integer
    Public DrmItchY As Integer
    Public DousaMode As Short
    Public Hcol As Boolean


    ''' <summary>
    ''' Closes a form that ends itself from its own code (Load, Shown, a key or a click during a
    ''' draw) once that code has returned and the form's message loop is idle, as Windows ends such
    ''' a dialog. Mono closes it at once and the code still running then works on destroyed
    ''' controls. Mono also raises Idle inside DoEvents and message boxes, so the close waits while
    ''' any of the form's own methods is still on the stack.
    ''' </summary>
    Public Sub CloseWhenIdle(ByVal endingForm As Form)
        ' Declared first and assigned after, so the lambda can name itself and remove its own
        ' handler from Application.Idle.
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub(sender As Object, e As EventArgs)
                     ' Walks the current call stack. If any frame's method belongs to the form's
                     ' class, the form's code has not yet returned, so this Idle pass does nothing
                     ' and a later one tries again. The ?. skips frames that have no method.
                     If New StackTrace().GetFrames().Any(Function(f) f.GetMethod()?.DeclaringType Is endingForm.GetType()) Then Exit Sub
                     ' Unhooked before Close, so the close happens once even though Idle keeps
                     ' firing.
                     RemoveHandler Application.Idle, onIdle
                     ' A form that other code has already disposed is left alone.
                     If Not endingForm.IsDisposed Then endingForm.Close()
                 End Sub
        AddHandler Application.Idle, onIdle
    End Sub

    ''' <summary>
    ''' A copy of the picture in the file, which leaves the file free once the copy is made.
    ''' </summary>
    Public Function PictureCopy(ByVal FileName As String) As Bitmap
        ' New Bitmap draws the loaded image into a fresh bitmap; Using then disposes the
        ' file-backed image, which is what releases the file.
        Using img As Image = Image.FromFile(FileName)
            Return New Bitmap(img)
        End Using
    End Function

    ''' <summary>
    ''' Asks only while CntiStp is set and clears it on Yes. MsgBox returns 6 for Yes; any other
    ''' answer keeps the flag.
    ''' </summary>
    Public Sub CntiChange()

        Dim ans As Long

        If CntiStp = True Then
            ans = MsgBox("連続抽選を解除しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
            If ans = 6 Then
                CntiStp = False
            End If
        End If


    End Sub


    ''' <summary>
    ''' Writes the draw data to KAKURITU.REC in the executable's folder, one value per line, in the
    ''' exact order DataRead reads it. The order is: the four per-tier arrays, the totals and
    ''' switches, the eight further per-tier arrays, four KaKuse values, then the time and count
    ''' bounds. Output mode empties the file first, so a failure part way leaves a cut-off file; the
    ''' handler reports it and closes the number.
    ''' </summary>
    Public Sub DataSet()

        Dim ans As Long

        On Error GoTo DATAWRITE

        Dim FNAM As String, FNO As Integer
        Dim I As Short

        FNO = FreeFile()

        FNAM = My.Application.Info.DirectoryPath & "/KAKURITU.REC"

        FileClose(FNO)

        FileOpen(FNO, FNAM, OpenMode.Output)

        For I = 0 To 15
            WriteLine(FNO, KAK1(I))
            WriteLine(FNO, KAK2(I))
            WriteLine(FNO, KAK3(I))
            WriteLine(FNO, KAK4(I))
        Next

        WriteLine(FNO, Honsuu)
        WriteLine(FNO, Zansuu)
        WriteLine(FNO, Kakhen1)
        WriteLine(FNO, Kakhen2)
        WriteLine(FNO, SpKakType)

        For I = 0 To 15

            WriteLine(FNO, KAK_P1(I))
            WriteLine(FNO, KAK_P2(I))
            WriteLine(FNO, KAK_P3(I))
            WriteLine(FNO, KAK_P4(I))
            WriteLine(FNO, ATA_P1(I))
            WriteLine(FNO, ATA_P2(I))
            WriteLine(FNO, ATA_P3(I))
            WriteLine(FNO, ATA_P4(I))

        Next

        WriteLine(FNO, KaKuse2)
        WriteLine(FNO, KaKuse3)
        WriteLine(FNO, KaKuse4)
        WriteLine(FNO, KaKuse5)

        ' WriteLine writes dates in its own delimited date form, which Input in DataRead turns
        ' back into Date values.
        WriteLine(FNO, STime1)
        WriteLine(FNO, ETime1)
        WriteLine(FNO, STime2)
        WriteLine(FNO, ETime2)
        WriteLine(FNO, STHon1)
        WriteLine(FNO, ETHon1)
        WriteLine(FNO, STHon2)
        WriteLine(FNO, ETHon2)

        FileClose(FNO)

        Exit Sub

DATAWRITE:

        ans = MsgBox("データが不正です！(DATAWRITE)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "エラー")

        FileClose(FNO)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Loads every setting from KANKYOU.REC in the order KanriSet writes it, including two fields
    ''' of kz_pub. Input converts each item to the type of its target. A missing file, a short file
    ''' or a value that cannot convert jumps to KANRIREAD, where KanriInit sets defaults.
    ''' </summary>
    Public Sub KanriRead()

        Dim ans As Long

        On Error GoTo KANRIREAD

        Dim FNAM As String, FNO As Integer
        Dim I As Integer, J As Short


        FNO = FreeFile()

        FNAM = My.Application.Info.DirectoryPath & "/KANKYOU.REC"

        FileClose(FNO)

        FileOpen(FNO, FNAM, OpenMode.Input)

        Input(FNO, Col_Win1)
        Input(FNO, Col_Win2)
        Input(FNO, Col_Win_Name)
        Input(FNO, Col_Win_Bold)
        Input(FNO, Col_Win_Italic)
        Input(FNO, Msghyo_1)
        For I = 0 To 5
            Input(FNO, SNDX(I))
        Next
        Input(FNO, StpTime)
        Input(FNO, RehTime)
        Input(FNO, FrhTime)
        Input(FNO, HyoInt)
        Input(FNO, HyoReach)

        Input(FNO, SndUse)
        Input(FNO, MSRight)
        ' These two values belong to kz_pub, so that module's fields are part of this file's fixed
        ' order too.
        Input(FNO, kz_pub.RchUpPtr)
        Input(FNO, kz_pub.RchSyu)


        Input(FNO, Kind)

        For I = 0 To 15
            Input(FNO, Kcnt1(I))
            Input(FNO, Kcnt2(I))
            Input(FNO, Kcnt3(I))
            Input(FNO, Kcnt4(I))
        Next

        For I = 0 To 8
            Input(FNO, BCK1(I))
            Input(FNO, FCK1(I))
        Next

        Input(FNO, DINT1)
        Input(FNO, DINT2)
        Input(FNO, DINT3)
        Input(FNO, KeyStpUse)
        Input(FNO, FrzTime)
        Input(FNO, 初回登録)

        Input(FNO, BoxInt)
        Input(FNO, BoxReach)

        For I = 0 To 2
            Input(FNO, BF_Bcol(I))
            Input(FNO, BF_Tcol(I))
            Input(FNO, BF_Name(I))
            Input(FNO, BF_Bold(I))
            Input(FNO, BF_Italic(I))
        Next

        For I = 0 To 2
            Input(FNO, BCK5(I))
            Input(FNO, FCK5(I))
        Next
        Input(FNO, DINT5)
        Input(FNO, GmType)

        For I = 0 To 15
            Input(FNO, PFNM(I))
            Input(FNO, PI_H(I))
            Input(FNO, PI_W(I))
            Input(FNO, PI_HT(I))
            Input(FNO, PI_WT(I))
        Next


        Input(FNO, C7_Win1)
        Input(FNO, C7_Win2)
        Input(FNO, C7_Win_Name)
        Input(FNO, C7_Win_Bold)
        Input(FNO, C7_Win_Italic)


        Input(FNO, DINT9)
        Input(FNO, GInt4)
        Input(FNO, GReach4)
        Input(FNO, GInt5)
        Input(FNO, GReach5)
        Input(FNO, GReach6)
        Input(FNO, GInt7)
        Input(FNO, GReach7)
        Input(FNO, GReach8)
        Input(FNO, DINT10)

        For I = 0 To 4
            Input(FNO, RchPER(I))
        Next
        For I = 0 To 4
            Input(FNO, TrRchPER(I))
        Next

        For I = 0 To 15
            Input(FNO, PFNM2(I))
            Input(FNO, PI_H2(I))
            Input(FNO, PI_W2(I))
            Input(FNO, PI_HT2(I))
            Input(FNO, PI_WT2(I))
        Next

        ' BS_GAM_W and BS_GAM_H come from the file, giving the screen size at the last save. GAM_W
        ' and GAM_H are not read here.
        Input(FNO, BS_GAM_W)
        Input(FNO, BS_GAM_H)
        Input(FNO, DisPlayMode)
        Input(FNO, KidouMode)
        Input(FNO, LogUse)
        Input(FNO, DisPlayModeDataFlg)

        Input(FNO, LogLvNo)

        Input(FNO, CzMode)

        For I = 0 To 24
            Input(FNO, CzSet(I))

        Next
        Input(FNO, CzName)
        Input(FNO, CzCode)
        Input(FNO, UpGamUse)
        Input(FNO, UpGamFnm)

        Input(FNO, Rollstg5)
        Input(FNO, Rollstg6)
        Input(FNO, Rollstg7)
        Input(FNO, BackGamUse)
        Input(FNO, BackGamFnm)

        Input(FNO, DrmSizeCH)
        Input(FNO, DrmSizePt)
        Input(FNO, DrmHL)
        Input(FNO, DrmHLKei)
        Input(FNO, DrmItchCH)
        Input(FNO, DrmItchX)
        Input(FNO, DrmItchY)
        Input(FNO, DousaMode)
        Input(FNO, Hcol)
        Input(FNO, GamUpd3)
        Input(FNO, Gamupd5)

        FileClose(FNO)
        Exit Sub

' Reached on any read error. The user is told, the file number is closed, and KanriInit resets,
' saves and opens the setup dialogs.
KANRIREAD:

        J = MsgBox("データが不正です！(KANRIREAD)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "エラー")
        FileClose(FNO)
        J = MsgBox("環境設定データを初期設定に戻します。", MsgBoxStyle.Exclamation, "くじらだ５")

        KanriInit()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes every setting to KANKYOU.REC in the order KanriRead expects. Before writing, it
    ''' measures the primary screen into GAM_W and GAM_H and copies that into BS_GAM_W and BS_GAM_H,
    ''' so the saved base size is the screen at save time.
    ''' </summary>
    Public Sub KanriSet()


        Dim ans As Long

        On Error GoTo KANRISET


        Dim J As Short, FNAM As String, FNO As Integer
        Dim I As Integer

        FNO = FreeFile()

        FNAM = My.Application.Info.DirectoryPath & "/KANKYOU.REC"

        FileClose(FNO)

        FileOpen(FNO, FNAM, OpenMode.Output)


        GAM_W = GetSystemMetrics(SM_CXSCREEN)
        GAM_H = GetSystemMetrics(SM_CYSCREEN)

        BS_GAM_W = GAM_W
        BS_GAM_H = GAM_H

        WriteLine(FNO, Col_Win1)
        WriteLine(FNO, Col_Win2)
        WriteLine(FNO, Col_Win_Name)
        WriteLine(FNO, Col_Win_Bold)
        WriteLine(FNO, Col_Win_Italic)
        WriteLine(FNO, Msghyo_1)
        For I = 0 To 5

            WriteLine(FNO, SNDX(I))
        Next

        WriteLine(FNO, StpTime)
        WriteLine(FNO, RehTime)
        WriteLine(FNO, FrhTime)

        WriteLine(FNO, HyoInt)
        WriteLine(FNO, HyoReach)

        WriteLine(FNO, SndUse)
        WriteLine(FNO, MSRight)
        WriteLine(FNO, kz_pub.RchUpPtr)
        WriteLine(FNO, kz_pub.RchSyu)

        WriteLine(FNO, Kind)

        For I = 0 To 15
            WriteLine(FNO, Kcnt1(I))
            WriteLine(FNO, Kcnt2(I))
            WriteLine(FNO, Kcnt3(I))
            WriteLine(FNO, Kcnt4(I))
        Next

        For I = 0 To 8
            WriteLine(FNO, BCK1(I))
            WriteLine(FNO, FCK1(I))
        Next

        WriteLine(FNO, DINT1)
        WriteLine(FNO, DINT2)
        WriteLine(FNO, DINT3)
        WriteLine(FNO, KeyStpUse)
        WriteLine(FNO, FrzTime)

        WriteLine(FNO, 初回登録)

        WriteLine(FNO, BoxInt)
        WriteLine(FNO, BoxReach)
        For I = 0 To 2
            WriteLine(FNO, BF_Bcol(I))
            WriteLine(FNO, BF_Tcol(I))
            WriteLine(FNO, BF_Name(I))
            WriteLine(FNO, BF_Bold(I))
            WriteLine(FNO, BF_Italic(I))
        Next

        For I = 0 To 2
            WriteLine(FNO, BCK5(I))
            WriteLine(FNO, FCK5(I))
        Next
        WriteLine(FNO, DINT5)
        WriteLine(FNO, GmType)

        For I = 0 To 15
            WriteLine(FNO, PFNM(I))
            WriteLine(FNO, PI_H(I))
            WriteLine(FNO, PI_W(I))
            WriteLine(FNO, PI_HT(I))
            WriteLine(FNO, PI_WT(I))
        Next

        WriteLine(FNO, C7_Win1)
        WriteLine(FNO, C7_Win2)
        WriteLine(FNO, C7_Win_Name)
        WriteLine(FNO, C7_Win_Bold)
        WriteLine(FNO, C7_Win_Italic)

        WriteLine(FNO, DINT9)
        WriteLine(FNO, GInt4)
        WriteLine(FNO, GReach4)
        WriteLine(FNO, GInt5)
        WriteLine(FNO, GReach5)
        WriteLine(FNO, GReach6)
        WriteLine(FNO, GInt7)
        WriteLine(FNO, GReach7)
        WriteLine(FNO, GReach8)
        WriteLine(FNO, DINT10)


        For I = 0 To 4
            WriteLine(FNO, RchPER(I))
        Next
        For I = 0 To 4
            WriteLine(FNO, TrRchPER(I))
        Next

        For I = 0 To 15
            WriteLine(FNO, PFNM2(I))
            WriteLine(FNO, PI_H2(I))
            WriteLine(FNO, PI_W2(I))
            WriteLine(FNO, PI_HT2(I))
            WriteLine(FNO, PI_WT2(I))

        Next


        WriteLine(FNO, BS_GAM_W)
        WriteLine(FNO, BS_GAM_H)
        WriteLine(FNO, DisPlayMode)
        WriteLine(FNO, KidouMode)
        WriteLine(FNO, LogUse)
        WriteLine(FNO, DisPlayModeDataFlg)

        WriteLine(FNO, LogLvNo)

        WriteLine(FNO, CzMode)

        For I = 0 To 24
            WriteLine(FNO, CzSet(I))

        Next
        WriteLine(FNO, CzName)
        WriteLine(FNO, CzCode)
        WriteLine(FNO, UpGamUse)
        WriteLine(FNO, UpGamFnm)
        WriteLine(FNO, Rollstg5)
        WriteLine(FNO, Rollstg6)
        WriteLine(FNO, Rollstg7)
        WriteLine(FNO, BackGamUse)
        WriteLine(FNO, BackGamFnm)
        WriteLine(FNO, DrmSizeCH)
        WriteLine(FNO, DrmSizePt)
        WriteLine(FNO, DrmHL)
        ' Recomputed from the current screen on every save rather than written as held. With a
        ' 1920 by 1080 screen and DrmHL 178 from KanriInit, it is 1080 / 1920 × 178 / 100 = 0.5625
        ' × 1.78 ≈ 1.001. The / operator divides in floating point, so nothing is truncated.
        DrmHLKei = (GAM_H / GAM_W) * (DrmHL / 100)
        WriteLine(FNO, DrmHLKei)
        WriteLine(FNO, DrmItchCH)
        WriteLine(FNO, DrmItchX)
        WriteLine(FNO, DrmItchY)
        WriteLine(FNO, DousaMode)
        WriteLine(FNO, Hcol)
        WriteLine(FNO, GamUpd3)
        WriteLine(FNO, Gamupd5)

        FileClose(FNO)
        Exit Sub

' A write error lands here and resets all settings through KanriInit, which saves again with the
' defaults.
KANRISET:
        J = MsgBox("データが不正です！(KANRISET)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "エラー")
        FileClose(FNO)
        J = MsgBox("環境設定データを初期設定に戻します。", MsgBoxStyle.Exclamation, "くじらだ５")

        KanriInit()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Recomputes the totals and per-tier ratios for the first Kind tiers. Every KAK2 is zeroed
    ''' first, so ZZ1 stays 0 and Zansuu ends equal to Honsuu. With DataInit's counts 1, 2, 5, 5, 7,
    ''' 10 and Kind 6, Honsuu is 30 and KAK3 becomes 1/30, 2/30, 5/30, 5/30, 7/30, with the last
    ''' tier at 1 − 20/30 ≈ 0.333. Kind must be at least 1, since KAK3(Kind − 1) is written.
    ''' </summary>
    Public Sub CL_KEISAN_SOK()

        Dim ZZZ As Long, ZZ1 As Long
        Dim KAK_ZZ1 As Single, KAK_ZZ2 As Single
        Dim I As Integer, J As Integer
        For I = 0 To 15
            KAK2(I) = 0
        Next

        J = Kind - 1

        ZZZ = 0
        ZZ1 = 0

        For I = 0 To J
            ZZZ = ZZZ + KAK1(I)
            ZZ1 = ZZ1 + KAK2(I)
        Next
        Honsuu = ZZZ
        Zansuu = ZZZ - ZZ1

        For I = 0 To J
            ' When Zansuu is 0, that is when every counted KAK1 is 0, the division is skipped and
            ' KAK3 keeps its old values for these tiers.
            If Zansuu >= 1 Then
                KAK3(I) = (KAK1(I) - KAK2(I)) / Zansuu
                ' A Kakhen1 other than 0 keeps the KAK4 values already held for all tiers but the
                ' last.
                If Kakhen1 = 0 Then
                    KAK4(I) = KAK3(I)
                End If

            End If
        Next

        KAK_ZZ1 = 0
        KAK_ZZ2 = 0
        ' Stops one short of the last tier. That tier then takes 1 minus the others, so the shares
        ' add up to 1 with the last entry absorbing the rounding of the rest.
        For I = 0 To J - 1
            KAK_ZZ1 = KAK_ZZ1 + KAK3(I)
            KAK_ZZ2 = KAK_ZZ2 + KAK4(I)
        Next

        KAK3(J) = 1 - KAK_ZZ1
        KAK4(J) = 1 - KAK_ZZ2
    End Sub

    ''' <summary>
    ''' Loads KAKURITU.REC in the order DataSet writes it. Unlike KanriRead, an error here only
    ''' reports and closes the file. No defaults are put back: fields read before the failure keep
    ''' their new values, and the rest keep what they held.
    ''' </summary>
    Public Sub DataRead()

        Dim ans As Long

        On Error GoTo DATAREAD

        Dim FNAM As String, FNO As Integer
        Dim I As Short, J As Short

        FNO = FreeFile()

        FNAM = My.Application.Info.DirectoryPath & "/KAKURITU.REC"

        FileClose(FNO)

        FileOpen(FNO, FNAM, OpenMode.Input)

        For I = 0 To 15
            Input(FNO, KAK1(I))
            Input(FNO, KAK2(I))
            Input(FNO, KAK3(I))
            Input(FNO, KAK4(I))
        Next
        Input(FNO, Honsuu)
        Input(FNO, Zansuu)
        Input(FNO, Kakhen1)
        Input(FNO, Kakhen2)
        Input(FNO, SpKakType)

        For I = 0 To 15

            Input(FNO, KAK_P1(I))
            Input(FNO, KAK_P2(I))
            Input(FNO, KAK_P3(I))
            Input(FNO, KAK_P4(I))
            Input(FNO, ATA_P1(I))
            Input(FNO, ATA_P2(I))
            Input(FNO, ATA_P3(I))
            Input(FNO, ATA_P4(I))

        Next

        Input(FNO, KaKuse2)
        Input(FNO, KaKuse3)
        Input(FNO, KaKuse4)
        Input(FNO, KaKuse5)

        Input(FNO, STime1)
        Input(FNO, ETime1)
        Input(FNO, STime2)
        Input(FNO, ETime2)
        Input(FNO, STHon1)
        Input(FNO, ETHon1)
        Input(FNO, STHon2)
        Input(FNO, ETHon2)

        FileClose(FNO)

        Exit Sub

DATAREAD:

        J = MsgBox("データが不正です！(DATAREAD)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "エラー")

        FileClose(FNO)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Resets every setting kept in KANKYOU.REC and saves it, then walks the user through the drum
    ''' image and roll speed dialogs. KanriRead and KanriSet also run this when they fail. Where they
    ''' fail inside it (a folder that cannot be written), it is not started again: that would never
    ''' end.
    ''' </summary>
    Public Sub KanriInit()

        Dim ans As Long
        Dim I As Integer
        ' Static, so it keeps its value between calls. It is set on entry and cleared only at the
        ' end, which makes a nested call from KanriSet's error handler return at once.
        Static Running As Boolean
        If Running = True Then Exit Sub
        Running = True

        Col_Win1 = QBColor(0) '黒
        Col_Win2 = QBColor(15) '白
        Col_Win_Name = "ＭＳ ゴシック"
        Col_Win_Bold = True
        Col_Win_Italic = False
        Msghyo_1 = True
        SNDX(0) = My.Application.Info.DirectoryPath & "/start.wav"
        SNDX(1) = My.Application.Info.DirectoryPath & "/bighit1.wav"
        SNDX(2) = My.Application.Info.DirectoryPath & "/atari.wav"
        SNDX(3) = My.Application.Info.DirectoryPath & "/fail.wav"
        SNDX(4) = My.Application.Info.DirectoryPath & "/reach.wav"
        SNDX(5) = ""
        StpTime = 5
        RehTime = 4
        FrhTime = 3
        HyoInt = 20
        HyoReach = 20
        SndUse = True
        MSRight = True
        kz_pub.RchUpPtr = 60
        kz_pub.RchSyu = 50
        Kind = 6
        Kcnt1(0) = "１等"
        Kcnt2(0) = 0
        Kcnt3(0) = True
        Kcnt4(0) = True

        Kcnt1(1) = "２等"
        Kcnt2(1) = 1
        Kcnt3(1) = True
        Kcnt4(1) = True

        Kcnt1(2) = "３等"
        Kcnt2(2) = 1
        Kcnt3(2) = True
        Kcnt4(2) = True

        Kcnt1(3) = "４等"
        Kcnt2(3) = 1
        Kcnt3(3) = False
        Kcnt4(3) = False

        Kcnt1(4) = "５等"
        Kcnt2(4) = 1
        Kcnt3(4) = False
        Kcnt4(4) = False

        Kcnt1(5) = "はずれ"
        Kcnt2(5) = 2
        Kcnt3(5) = False
        Kcnt4(5) = False


        ' Slots past the six default tiers get an empty name.
        For I = 6 To 15
            Kcnt1(I) = ""
            Kcnt2(I) = 2
            Kcnt3(I) = False
            Kcnt4(I) = False
        Next

        BCK1(0) = 8388608
        FCK1(0) = 16777215
        BCK1(1) = 16711680
        FCK1(1) = 16777215
        BCK1(2) = 8404992
        FCK1(2) = 16777215
        BCK1(3) = 255
        FCK1(3) = 8454143
        BCK1(4) = 8404992
        FCK1(4) = 16777215
        BCK1(5) = 16512
        FCK1(5) = 16777088
        BCK1(6) = 128
        FCK1(6) = 16777215
        BCK1(7) = 16711680
        FCK1(7) = 16777215
        BCK1(8) = 255
        FCK1(8) = 16777215
        DINT1 = 20
        DINT2 = 10
        DINT3 = 5
        KeyStpUse = True
        FrzTime = 2

        初回登録 = False

        BoxInt = 20
        BoxReach = 10

        BF_Bcol(0) = QBColor(0)
        BF_Bcol(1) = QBColor(12)
        BF_Bcol(2) = QBColor(2)

        BF_Tcol(0) = QBColor(15)
        BF_Tcol(1) = QBColor(15)
        BF_Tcol(2) = QBColor(15)

        BF_Name(0) = "ＭＳ ゴシック"
        BF_Name(1) = "ＭＳ ゴシック"
        BF_Name(2) = "ＭＳ ゴシック"

        BF_Bold(0) = False
        BF_Bold(1) = False
        BF_Bold(2) = False

        BF_Italic(0) = False
        BF_Italic(1) = False
        BF_Italic(2) = False


        BCK5(0) = 128
        BCK5(1) = 16711680
        BCK5(2) = 255

        FCK5(0) = 16777215
        FCK5(1) = 16777215
        FCK5(2) = 16777215

        DINT5 = 3
        GmType = 6

        PFNM(0) = My.Application.Info.DirectoryPath & "/sample1.bmp"
        PFNM(1) = My.Application.Info.DirectoryPath & "/sample2.bmp"
        PFNM(2) = My.Application.Info.DirectoryPath & "/sample3.bmp"
        PFNM(3) = My.Application.Info.DirectoryPath & "/sample4.bmp"
        PFNM(4) = My.Application.Info.DirectoryPath & "/sample5.bmp"
        PFNM(5) = My.Application.Info.DirectoryPath & "/sample6.bmp"
        PFNM(6) = ""
        PFNM(7) = ""
        PFNM(8) = ""
        PFNM(9) = ""
        PFNM(10) = ""
        PFNM(11) = ""
        PFNM(12) = ""
        PFNM(13) = ""
        PFNM(14) = ""
        PFNM(15) = ""

        ' Sizes for entries 0 to 6; later entries keep whatever they held.
        For I = 0 To 6
            PI_W(I) = 320
            PI_H(I) = 320
            PI_WT(I) = 4860
            PI_HT(I) = 4860
        Next

        C7_Win1 = QBColor(0)
        C7_Win2 = QBColor(15)
        C7_Win_Name = "ＭＳ ゴシック"
        C7_Win_Bold = True
        C7_Win_Italic = False

        DINT9 = 10
        GInt4 = 20
        GReach4 = 20
        GInt5 = 20
        GReach5 = 10
        GReach6 = 3
        GInt7 = 5
        GReach7 = 3
        GReach8 = 10
        DINT10 = 10


        For I = 0 To 4
            RchPER(I) = 20
        Next
        For I = 0 To 4
            TrRchPER(I) = 20
        Next

        PFNM2(0) = My.Application.Info.DirectoryPath & "/ww1.bmp"
        PFNM2(1) = My.Application.Info.DirectoryPath & "/ww2.bmp"
        PFNM2(2) = My.Application.Info.DirectoryPath & "/ww3.bmp"
        PFNM2(3) = My.Application.Info.DirectoryPath & "/ww4.bmp"
        PFNM2(4) = My.Application.Info.DirectoryPath & "/ww5.bmp"
        PFNM2(5) = My.Application.Info.DirectoryPath & "/ww6.bmp"

        PFNM2(6) = ""
        PFNM2(7) = ""
        PFNM2(8) = ""
        PFNM2(9) = ""
        PFNM2(10) = ""
        PFNM2(11) = ""
        PFNM2(12) = ""
        PFNM2(13) = ""
        PFNM2(14) = ""
        PFNM2(15) = ""

        For I = 0 To 5
            PI_W2(I) = 320
            PI_H2(I) = 320
            PI_WT2(I) = 4860
            PI_HT2(I) = 4860
        Next

        ' Measured here as well as in KanriSet, because DrmHL below is derived from the screen
        ' before KanriSet runs.
        GAM_W = GetSystemMetrics(SM_CXSCREEN)
        GAM_H = GetSystemMetrics(SM_CYSCREEN)

        BS_GAM_W = GAM_W
        BS_GAM_H = GAM_H
        DisPlayMode = False
        KidouMode = 0
        LogUse = False
        DisPlayModeDataFlg = False
        LogLvNo = 0
        MouseLimit = False
        CzMode = False
        For I = 0 To 24
            CzSet(I) = 0
        Next
        CzName = ""
        CzCode = ""
        UpGamUse = False
        UpGamFnm = ""

        Rollstg5 = 0
        Rollstg6 = 0
        Rollstg7 = 0
        BackGamUse = False
        BackGamFnm = ""

        画面変更 = True

        DrmSizeCH = False
        DrmSizePt = 100
        ' Screen width over height times 100, rounded half up by adding 0.5 before Fix. For
        ' example, 1920 by 1080 gives Fix(177.78 + 0.5) = 178, and 1024 by 768 gives Fix(133.33 +
        ' 0.5) = 133.
        DrmHL = Fix(100 * GAM_W / GAM_H + 0.5)
        ' KanriSet, called below, replaces this 1 with the value it derives from DrmHL and the
        ' screen size.
        DrmHLKei = 1
        DrmItchCH = False
        DrmItchX = 0
        DrmItchY = 0
        DousaMode = 1
        Hcol = False

        GamUpd3 = True
        Gamupd5 = True

        ' The defaults are saved before the dialogs open, so KANKYOU.REC already holds a full set
        ' in KanriRead's order.
        KanriSet()

        ans = MsgBox("抽選画像を作成をします！", MsgBoxStyle.Information, "ドラム画像設定")
        kzd402_gamset.ShowDialog()

        ans = MsgBox("ドラム回転スピードを設定します。", MsgBoxStyle.Information, "ドラム回転設定")
        RollSpeedCheck = True

        RollCall = 0
        KZ_M5.ShowDialog()


        ans = MsgBox("環境設定データを初期設定にしました！", MsgBoxStyle.Information, "環境設定の初期化")
        ' Cleared only after both dialogs and the last message have closed.
        Running = False

    End Sub

    ''' <summary>
    ''' Resets the draw data to six tiers and saves it with DataSet. The counts 1, 2, 5, 5, 7 and 10
    ''' total 30, which is why Honsuu and Zansuu are 30. KAK3 and KAK4 hold each share rounded to
    ''' thousandths, and 33 + 67 + 167 + 167 + 233 + 333 = 1000, so the ratios add up to 1.
    ''' </summary>
    Public Sub DataInit()

        Dim ans As Long
        Dim I As Integer

        KAK1(0) = 1
        KAK2(0) = 0
        KAK3(0) = 33 / 1000
        KAK4(0) = 33 / 1000

        KAK1(1) = 2
        KAK2(1) = 0
        KAK3(1) = 67 / 1000
        KAK4(1) = 67 / 1000

        KAK1(2) = 5
        KAK2(2) = 0
        KAK3(2) = 167 / 1000
        KAK4(2) = 167 / 1000

        KAK1(3) = 5
        KAK2(3) = 0
        KAK3(3) = 167 / 1000
        KAK4(3) = 167 / 1000

        KAK1(4) = 7
        KAK2(4) = 0
        KAK3(4) = 233 / 1000
        KAK4(4) = 233 / 1000

        KAK1(5) = 10
        KAK2(5) = 0
        KAK3(5) = 333 / 1000
        KAK4(5) = 333 / 1000

        For I = 6 To 15
            KAK1(I) = 0
            KAK2(I) = 0
            KAK3(I) = 0
            KAK4(I) = 0
        Next

        Honsuu = 30
        Zansuu = 30

        Kakhen1 = 0
        Kakhen2 = 0
        SpKakType = 0
        For I = 0 To 15
            KAK_P1(I) = 0
            KAK_P2(I) = 0
            KAK_P3(I) = 0
            KAK_P4(I) = 0
            ATA_P1(I) = 0
            ATA_P2(I) = 0
            ATA_P3(I) = 0
            ATA_P4(I) = 0
        Next

        KaKuse2 = 0
        KaKuse3 = 0
        KaKuse4 = 0
        KaKuse5 = 0

        ' Each string converts to a Date holding midnight.
        STime1 = "00:00:00"
        ETime1 = "00:00:00"
        STime2 = "00:00:00"
        ETime2 = "00:00:00"
        STHon1 = 0
        ETHon1 = 0
        STHon2 = 0
        ETHon2 = 0

        DataSet()
        ans = MsgBox("抽選データを初期設定にしました！", MsgBoxStyle.Information, "抽選データの初期化")

    End Sub

    ''' <summary>
    ''' Acts only when KidouMode is 1 or more. It sets KidouMode back to 0 and saves every setting
    ''' through KanriSet, which also measures the screen again and recomputes DrmHLKei.
    ''' </summary>
    Public Sub ReMoveDirect()

        Dim ans As Long

        If KidouMode >= 1 Then
            KidouMode = 0
            KanriSet()
            ans = MsgBox("ダイレクト起動の設定は解除されました！", MsgBoxStyle.Information, "解除")
        End If
    End Sub


End Module
