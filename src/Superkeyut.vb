' Checks for a hardware protection key at startup and decides whether the program's menu runs in
' full or trial mode. Main blocks a second instance, picks a default UI font, then calls
' KuziraKey, which runs KeyLoad, KeyInit, KeyProtocol, ContactServer, KeyFirstRead, KeyUserRead,
' KeyUserRead2 and KeyQuery in that order against the shared oSuperPro object. Each step reports
' failure only by setting the shared KeySetErr flag and appending text to KeyMsg. The caller stops
' at the first set flag and returns that step's number. KuziraDousaKey repeats only the last three
' checks, so it relies on an earlier KuziraKey having created oSuperPro, initialized the driver
' and found the unit.
Imports System.Text
Imports System.Windows.Forms

Module Superkeyut
    Friend WithEvents ServerName As ComboBox

    ''' <summary>
    ''' Lower bound, in hex characters, that isValidQueryData enforces; 8 characters become 4 query
    ''' bytes.
    ''' </summary>
    Public Const MIN_QUERYDATA_LENGTH As Integer = 8
    ''' <summary>
    ''' Maximum hex digits isValidData accepts for the developer ID in KeyFirstRead and for the cell
    ''' address in KeyQuery.
    ''' </summary>
    Public Const VALIDDATA_LENGTH As Integer = 4
    ''' <summary>
    ''' Maximum hex digits accepted for the cell addresses in KeyUserRead and KeyUserRead2; "0E"
    ''' passes, "10E" returns code 2.
    ''' </summary>
    Public Const CELLADDRESS_LENGTH As Integer = 2
    Public Const MIN_ACCESSCODE_RANGE As Integer = 0
    Public Const MAX_ACCESSCODE_RANGE As Integer = 7

    Public Const SSP_64_CELL_LIMIT As Short = 64
    Public Const SSP_128_CELL_LIMIT As Short = 128
    Public Const SSP_256_CELL_LIMIT As Short = 256

    Public Const ROWS_16 As Short = 16
    Public Const ROWS_32 As Short = 32
    Public Const ROWS_64 As Short = 64

    Dim AE As New System.Text.ASCIIEncoding()
    ''' <summary>
    ''' Created fresh by KeyLoad; every later driver call goes through it, so calling any other key
    ''' step before KeyLoad would use Nothing and throw.
    ''' </summary>
    Public oSuperPro As Superpro
    Public Key_WritePW As Boolean = False       'True= Writeﾊﾟｽﾜｰﾄﾞ(AP2) 入力済み
    Public Key_OWritePW As Boolean = False      'True= OverWriteﾊﾟｽﾜｰﾄﾞ(ﾕﾆｯﾄ固有) 入力済み
    Public WritePW As Integer = 0               'AP2　Writeﾊﾟｽﾜｰﾄﾞ
    Public OverWritePW1 As Integer = 0          '固有AP 上位4桁
    Public OverWritePW2 As Integer = 0          '同　 下位4桁
    Public AP1 As Integer = 0                   '共通ﾊﾟｽﾜｰﾄﾞ1(AP1上位4桁)
    Public AP2 As Integer = 0                   '同　2(AP1下位4桁)
    ''' <summary>
    ''' Accumulates success and failure text across the steps of one check run; KuziraKey,
    ''' KuziraDousaKey and KeyLoad reset it.
    ''' </summary>
    Public KeyMsg As String
    ''' <summary>
    ''' The only error channel between the steps: steps set it but never clear it, so it must be
    ''' reset before each chain starts.
    ''' </summary>
    Public KeySetErr As Boolean

    Sub Main()
        Dim key As kmenu

        ' The count includes this process, so a result above 1 means another copy with the same
        ' process name is already running.
        Dim Pname As String = Process.GetCurrentProcess.ProcessName
        If Process.GetProcessesByName(Pname).Length > 1 Then
            MessageBox.Show("多重起動はできません!")
            End
            Exit Sub
        End If

        ' MS UI Gothic is preferred; GoTo RETRY skips the Arial search so Arial cannot override
        ' it, and if neither is installed DftFont keeps whatever kzmain gave it.
        For Each face As FontFamily In FontFamily.Families
            If face.Name = "MS UI Gothic" Then
                kzmain.DftFont = "MS UI Gothic"
                GoTo RETRY
            End If
        Next
        For Each face As FontFamily In FontFamily.Families
            If face.Name = "Arial" Then
                kzmain.DftFont = "Arial"
                Exit For
            End If
        Next

' A "No" answer jumps back here, so the whole key chain reruns from KeyLoad with a new driver
' object.
RETRY:
        KeyMsg = ""
        ' Err is 0 when every step passed, otherwise 1 to 8 naming the first step that failed, as
        ' numbered in KuziraKey.
        Dim Err As Short = KuziraKey("HardKey")
        '失敗　ソフトキーは続行
        kzmain.TESTver = False
        ' TESTver was reset just above, so a retry that succeeds starts the menu in full mode even
        ' after an earlier trial choice.
        If Err >= 1 Then
            Dim Key_err As String = "ハードキーを認識できませんでした。(" & Err & ")"
            Dim mes2 As String = "試用版として起動しますか？"
            Dim mes3 As String = "(はい:試用版 / いいえ:ｷｰの再読込 / ｷｬﾝｾﾙ:終了)"
            ' Yes keeps going in trial mode, No retries the key, Cancel ends the process; any
            ' other result also falls through to the menu.
            Dim fg As Long = MsgBox(Key_err & ControlChars.CrLf & mes2 & ControlChars.CrLf & mes3, vbYesNoCancel, "ハードキーの認識")
            If fg = vbYes Then
                kzmain.TESTver = True
            End If
            If fg = vbCancel Then
                End
                Exit Sub
            End If
            If fg = vbNo Then
                GoTo RETRY
            End If
        End If

        ' The menu is shown modally for both full and trial modes; only kzmain.TESTver tells them
        ' apart.
        key = kmenu
        key.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs the full key check and returns the step that failed: 1 KeyLoad, 2 KeyInit, 3
    ''' KeyProtocol, 4 ContactServer, 5 KeyFirstRead, 6 KeyUserRead, 7 KeyUserRead2, 8 KeyQuery, or
    ''' 0 when all pass. For example, no unit with the developer ID gives 5.
    ''' </summary>
    Public Function KuziraKey(ByVal DM As String) As Short
        Dim RetFlg As Short = 0

        ' Both shared values are cleared first because the steps only ever set the flag and append
        ' to the message.
        KeySetErr = False
        KeyMsg = ""
        'アップロード時はすべてのAPI? 記録開始時のみはユーザー固有のＡＰ１、２を確認する
        KeyLoad()               'ＡＰＩのロード
        If KeySetErr Then
            RetFlg = 1
            GoTo BACKKEY
        End If
        KeyInit()               'ドライバへの接続
        If KeySetErr Then
            RetFlg = 2
            GoTo BACKKEY
        End If
        KeyProtocol()           'ドライバへの接続方法　USBｷｰ用
        If KeySetErr Then
            RetFlg = 3
            GoTo BACKKEY
        End If
        ' ContactServer's over-length branch clears kzmain.UpFlg but does not set KeySetErr, so
        ' only a driver failure stops the chain here.
        ContactServer()
        If KeySetErr Then
            RetFlg = 4
            GoTo BACKKEY
        End If
        KeyFirstRead()          'キー選択
        If KeySetErr Then
            RetFlg = 5
            GoTo BACKKEY
        End If
        KeyUserRead()           'AP1,AP2の確認
        If KeySetErr Then
            RetFlg = 6
            GoTo BACKKEY
        End If
        KeyUserRead2()          'AP1,AP2の確認　32bitの互換のため追加した（IL版、標準版）
        If KeySetErr Then
            RetFlg = 7
            GoTo BACKKEY
        End If
        KeyQuery()         'ユニット固有のキーを認証するパスワード（AP3、８桁）
        If KeySetErr Then
            RetFlg = 8
            GoTo BACKKEY
        End If

' Every GoTo lands here with RetFlg already set; falling through from the last step returns 0.
BACKKEY:
        KuziraKey = RetFlg
    End Function

    ''' <summary>
    ''' Re-checks the two stored cells and the query response without reloading or reinitializing
    ''' the driver. It returns True on failure and False when all three pass, the opposite sense to
    ''' a success flag.
    ''' </summary>
    Public Function KuziraDousaKey(ByVal DM As String) As Boolean

        Dim RetFlg As Boolean = False

        KeySetErr = False
        KeyMsg = ""
        'アップロード時はすべてのAPI? 記録開始時のみはユーザー固有のＡＰ１、２を確認する
        KeyUserRead()           'AP1,AP2の確認
        If KeySetErr Then
            RetFlg = True
            GoTo BACKDOUSAKEY
        End If
        KeyUserRead2()          'AP1,AP2の確認　32bitの互換のため追加した（IL版、標準版）
        If KeySetErr Then
            RetFlg = True
            GoTo BACKDOUSAKEY
        End If
        KeyQuery()         'ユニット固有のキーを認証するパスワード（AP3、８桁）
        If KeySetErr Then
            RetFlg = True
            GoTo BACKDOUSAKEY
        End If

BACKDOUSAKEY:
        KuziraDousaKey = RetFlg

    End Function


    ''' <summary>
    ''' Replaces oSuperPro with a new object on every call, so state from an earlier session is
    ''' discarded, then formats its packet buffer.
    ''' </summary>
    Public Sub KeyLoad()       '32Bitで開発しても６４Bitでapi使用可能だから ok
        oSuperPro = New Superpro()
        KeyMsg = ""

        ' Any exception from the native call, for example when the library cannot be loaded, is
        ' turned into KeySetErr, so KuziraKey returns 1 instead of crashing.
        Try
            Dim RetCode As Short = oSuperPro.RNBOsproFormatPacket(1028)
            If (RetCode <> 0) Then
                KeyMsg = "Error during FormatPacket API call." & ControlChars.CrLf & "Application Error" & ControlChars.CrLf
                KeySetErr = True
                Exit Sub
            End If
        Catch
            KeyMsg = "Error during API call. Probably sx32w.dll is missing." & ControlChars.CrLf & "Application Error" & ControlChars.CrLf
            KeySetErr = True
            Exit Sub
        End Try

    End Sub

    Private Sub KeyInit()

        ' Only a return code of 0 counts as success here and in every other driver call in this
        ' module.
        Dim RetCode As Short = oSuperPro.RNBOsproInitialize
        If RetCode = 0 Then
            API_Success("Initialize")
        Else
            API_Fail("Initialize", RetCode)
            KeySetErr = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Appends "&lt;name&gt; successful!" when the name appears in any of the three lists; all
    ''' three produce the same text, and an unlisted name adds nothing.
    ''' </summary>
    Private Sub API_Success(ByRef API As String)

        If API.Equals("FormatPacket") Or API.Equals("Initialize") Or API.Equals("SetContactServer") Or _
            API.Equals("SetProtocol") Or API.Equals("FindFirstUnit") Or API.Equals("FindNextUnit") Or _
            API.Equals("SetHeartBeat") Or API.Equals("Write") Or API.Equals("Overwrite") Or _
            API.Equals("Activate") Or API.Equals("Decrement") Or API.Equals("GetVersion") Or _
          API.Equals("GetSubLicense") Or API.Equals("ReleaseLicense") Or API.Equals("Cleanup") Or _
            API.Equals("GetKeyType") Or API.Equals("SetSharedLicense") Or API.Equals("CheckTerminalService") Then

            KeyMsg = KeyMsg + API + " successful!" + ControlChars.CrLf
        End If

        If API.Equals("Read") Or API.Equals("GetHardLimit") Or API.Equals("GetContactServer") _
           Or API.Equals("Query") Then

            KeyMsg = KeyMsg + API + " successful!" + ControlChars.CrLf
        End If

        If API.Equals("ExtendedRead") Then
            KeyMsg = KeyMsg + API + " successful!" + ControlChars.CrLf
        End If

    End Sub

    ''' <summary>
    ''' ＡＰＩ実行失敗時
    ''' </summary>
    ''' <param name="API">失敗ＡＰＩ名</param>
    ''' <param name="RetCode">リターンコード</param>
    ''' <remarks></remarks>
    Private Sub API_Fail(ByRef API As String, ByVal RetCode As Short)

        ' Adds the step name and the decimal return code; it does not set KeySetErr, so each
        ' caller sets it itself.
        KeyMsg = KeyMsg + API + " failed!" + ControlChars.CrLf
        KeyMsg = KeyMsg + "Return code is " + CStr(RetCode) + "." + ControlChars.CrLf

    End Sub

    ''' <summary>
    ''' Ｐｒｏｔｏｃｏｌ設定
    ''' </summary>
    Private Sub KeyProtocol()


        ' SK is an index that the Select turns into the driver's protocol flag, 0→1, 1→2, 2→4;
        ' starting at 0, the value 1 is what reaches SetProtocol.
        Dim SK As Short = 0
        Dim Prot As Short

        If SK = -1 Then
            KeySetErr = True
            KeyMsg = KeyMsg & "Select a value for protocol to proceed." & ControlChars.CrLf & "SetProtocol" & ControlChars.CrLf
            Exit Sub
        End If

        Select Case SK
            Case 0
                SK = 1     'ENUM_SP_PROTOCOL_NMP
            Case 1
                SK = 2     'ENUM_SP_PROTOCOL_TCPIP
            Case 2
                SK = 4     'ENUM_SP_PROTOCOL_IPX
        End Select

        Prot = oSuperPro.RNBOsproSetProtocol(SK)
        If Prot = 0 Then
            API_Success("SetProtocol")
        Else
            API_Fail("SetProtocol", Prot)
            KeySetErr = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Sends a fixed contact server name to the driver. The trimmed length is limited to 63
    ''' characters before the call.
    ''' </summary>
    Private Sub ContactServer()

        Dim contact As String = ""
        Dim ContactServerErrCode As Short
        contact = "RNBO_STANDALONE"

        '長さが63をオーバーしていないかチェック
        If contact.Trim().Length > 63 Then
            MessageBox.Show("ContactServer name length must not be exceeded 63.", "SetContactServer",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' This branch reports through a message box and kzmain.UpFlg rather than KeySetErr.
            kzmain.UpFlg = False
            Exit Sub
        End If

        'コンタクトサーバを指定が必須
        ContactServerErrCode = oSuperPro.RNBOsproSetContactServer(contact)
        If ContactServerErrCode = 0 Then
            API_Success("SetContactServer")
        Else
            API_Fail("SetContactServer", ContactServerErrCode)
            KeySetErr = True
            Exit Sub
        End If

    End Sub


    'UI Description:
    'Find the key  using Developer ID.
    Private Sub KeyFirstRead()

        ' Parses the fixed developer ID from up to four hex digits, then asks the driver for the
        ' first unit carrying that ID; isValidData's codes 1, 2 and 3 map to the messages below.
        Dim FirstDeveloperID As Integer
        Dim FirstInputString As String = ""
        Dim FirstRetCode As Short = 0

        FirstDeveloperID = 0
        FirstInputString = "35DC"

        '入力データのチェック　開発元IDを渡す
        FirstRetCode = isValidData(FirstInputString.Trim(), VALIDDATA_LENGTH, FirstDeveloperID)
        If FirstRetCode = 1 Then
            KeyMsg = KeyMsg + "Specify DeveloperID in input box to proceed." + ControlChars.CrLf + "FindFirstUnit" + ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 2 Then
            KeyMsg = KeyMsg + "DeveloperID must be in hex with length not exceeding 4 digits.." + ControlChars.CrLf + "FindFirstUnit" + ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 3 Then
            KeyMsg = KeyMsg + "DeveloperID must be in hex with length not exceeding 4 digits." + ControlChars.CrLf + "FindFirstUnit" + ControlChars.CrLf
            KeySetErr = True
        Else

            'オブジェクトの開発元IDを渡し、ドライバ呼び出しを行う
            FirstRetCode = oSuperPro.RNBOsproFindFirstUnit(FirstDeveloperID)
            If FirstRetCode = 0 Then
                API_Success("FindFirstUnit")
            Else
                API_Fail("FindFirstUnit", FirstRetCode)
                KeySetErr = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' 入力値チェック
    ''' </summary>
    ''' <param name="thisString">チェック対象文字列</param>
    ''' <param name="length">チェック対象長さ</param>
    ''' <param name="OutData">数値変換後データ</param>
    ''' <returns>チェック結果</returns>
    ''' <remarks></remarks>
    Public Function isValidData(ByRef thisString As String, ByVal length As Integer, ByRef OutData As Integer) _
    As Short

        'Step1.検証対象の文字列サイズ0チェック
        If thisString.Length <= 0 Then
            ' An empty string returns 1 before any length or hex test, and OutData is left
            ' untouched.
            Return (1)
        End If

        ' Length is checked before conversion, so "123" with a limit of 2 returns 2 even though it
        ' is valid hex.
        If thisString.Length > length Then
            Return (2)
        End If

        ' A string such as "0G" fails conversion and returns 3; OutData keeps its earlier value.
        If ConvHexData(thisString, OutData) = -1 Then
            Return (3)
        End If

        ' 0 is the only result where OutData holds the parsed number.
        Return (0)

    End Function


    ''' <summary>
    ''' 16進数変換関数
    ''' </summary>
    ''' <param name="thisString">変換対象文字列</param>
    ''' <param name="OutData">数値変換後データ</param>
    ''' <returns>｛-1：失敗，0：成功｝</returns>
    ''' <remarks></remarks>
    Public Function ConvHexData(ByRef thisString As String, ByRef OutData As Integer) As Short
        ' Prefixes "&H" so CInt parses the text as hexadecimal, e.g. "1A" gives 26. Any conversion
        ' error returns -1 and leaves OutData unchanged.
        ConvHexData = 0
        Try
            OutData = CInt("&H" & thisString)
        Catch
            ConvHexData = -1
            Exit Function
        End Try
    End Function


    ''' <summary>
    ''' Reads the cell whose address is parsed from hex "0E" (14) and compares the returned word
    ''' with a fixed expected value. Hex() yields uppercase digits without leading zeros, so the
    ''' expected string must be in that form.
    ''' </summary>
    Public Sub KeyUserRead()      'AP1,AP2の確認　32bit OK 64bit OK
        Dim retCode As Short        'errチェック　２進数のエラーが返る
        Dim cellAddress As Short
        Dim FirstData As Integer
        Dim FirstInputString As String = ""
        Dim FirstRetCode As Short
        cellAddress = 0
        FirstData = 0           '読み込みデータ（読んだAP1　16進　↓で表示されしている）
        FirstInputString = "0E"  '16進
        FirstRetCode = isValidData(FirstInputString.Trim(), CELLADDRESS_LENGTH, cellAddress)
        If FirstRetCode = 1 Then
            'セルが指定されていない
            KeyMsg = KeyMsg + "Specify Cell No. to proceed." + ControlChars.CrLf + "Read" + ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 2 Then
            MessageBox.Show("Cell No. must be a hex with length not exceeding 2 digit.", "Read",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Read" +
                ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 3 Then
            MessageBox.Show("Cell No. must be a hex with length not exceeding 2 digit.", "Read",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Read" +
                ControlChars.CrLf
            KeySetErr = True
            '入力されたセル番号が実在するかの検査
        Else
            ' The cell content is then taken from FirstData; the check only uses it when retCode
            ' is 0.
            retCode = oSuperPro.RNBOsproRead(cellAddress, FirstData)     'ドライバの呼び出し第1引数にセル番号を渡す
            If retCode = 0 Then                       '戻り値が０であれば成功
                KeyMsg = KeyMsg + "Read:" + Hex(FirstData) + ControlChars.CrLf
                ' A value mismatch sets the flag but adds no failure text, so KeyMsg shows only
                ' the value that was read.
                If Hex(FirstData) <> "C777" Then      'ユーザー設定値と一致しているか

                    KeySetErr = True
                End If
            Else
                API_Fail("Read", retCode)
                KeySetErr = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same procedure as KeyUserRead but for hex cell "18" (24) and a different expected value;
    ''' being private, it runs only through the two check chains.
    ''' </summary>
    Private Sub KeyUserRead2()      'AP1,AP2の確認　32BIT OK 64bit OK
        Dim retCode As Short        'errチェック　２進数のエラーが返る
        Dim cellAddress As Short
        Dim FirstData As Integer
        Dim FirstInputString As String = ""
        Dim FirstRetCode As Short
        cellAddress = 0
        FirstData = 0           '読んだAP2正しければ　１００６　が返る
        FirstInputString = "18" '16進
        FirstRetCode = isValidData(FirstInputString.Trim(), CELLADDRESS_LENGTH, cellAddress)
        If FirstRetCode = 1 Then
            'セルが指定されていない
            KeyMsg = KeyMsg + "Specify Cell No. to proceed." + ControlChars.CrLf + "Read" + ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 2 Then
            MessageBox.Show("Cell No. must be a hex with length not exceeding 2 digit.", "Read",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Read" +
                ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 3 Then
            MessageBox.Show("Cell No. must be a hex with length not exceeding 2 digit.", "Read",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Read" +
                ControlChars.CrLf
            KeySetErr = True
            '入力されたセル番号が実在するかの検査
        Else
            retCode = oSuperPro.RNBOsproRead(cellAddress, FirstData)     'ドライバの呼び出し第1引数にセル番号を渡す
            If retCode = 0 Then                       '戻り値が０であれば成功
                KeyMsg = KeyMsg + "Read:" + Hex(FirstData) + ControlChars.CrLf
                ' The comparison is string based, so a value with a leading zero digit would not
                ' match a four-character expected string.
                If Hex(FirstData) <> "1006" Then      'ユーザー設定値と一致しているか

                    KeySetErr = True

                End If
            Else
                API_Fail("Read", retCode)
                KeySetErr = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends a fixed 8-hex-character query to the read-only cell at hex "0A" (10) and compares the
    ''' hex form of the driver's response with a fixed expected string. The address is validated
    ''' against VALIDDATA_LENGTH, so up to four hex digits are accepted here.
    ''' </summary>
    Private Sub KeyQuery()  'AP3 8ケタ32BIT配列 OK 　64も配列 OK
        Dim RetCode As Short
        Dim CellAddress As Short
        Dim ResponseData() As Byte
        Dim QueryData() As Byte
        Dim dwLevelOfProtection As Long
        Dim DecodedData As String
        Dim InputString As String = ""
        Dim InputString2 As String = ""
        Dim FirstRetCode As Short
        CellAddress = 0
        FirstRetCode = -1
        InputString2 = ""
        dwLevelOfProtection = 0
        InputString = "0A"     'リード専用番地
        FirstRetCode = isValidData(InputString.Trim(), VALIDDATA_LENGTH, CellAddress)
        If FirstRetCode = 1 Then
            'セルが指定されていない
            KeyMsg = KeyMsg + "Specify Cell No. to proceed." + ControlChars.CrLf + "Query" + ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 2 Then
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Query" +
                ControlChars.CrLf
            KeySetErr = True
        ElseIf FirstRetCode = 3 Then
            KeyMsg = KeyMsg + "Cell No. must be a hex with length not exceeding 2 digit." + ControlChars.CrLf + "Query" +
                ControlChars.CrLf
            KeySetErr = True
        Else
            '今回は単純にパスワードを合わせることだけに着眼しているので固定のパスワードが埋め込まれている
            '今回の問い合わせをデバックで簡単に判断する為に8桁のデータがにAP3を入れておく
            InputString2 = "07070707"       '第2引数のデータ列
            '第2引数は入力データが必須なのかが判断
            FirstRetCode = isValidQueryData(InputString2.Trim())
            ' Codes follow isValidQueryData: 1 empty, 2 bad length or odd count, 3 a non-hex
            ' character.
            If FirstRetCode = 1 Then
                KeyMsg = KeyMsg + "Specify a query string to proceed." + ControlChars.CrLf + "Query" + ControlChars.CrLf
                KeySetErr = True
            ElseIf FirstRetCode = 2 Then
                KeyMsg = KeyMsg + "Query string must be in hex." + ControlChars.CrLf +
                         "The length of the string must be even and between 8 to 112." +
                         ControlChars.CrLf + "Query" + ControlChars.CrLf
                KeySetErr = True
            ElseIf FirstRetCode = 3 Then
                KeyMsg = KeyMsg + "Query string must be in hex." + ControlChars.CrLf +
                          "The length of the string must be even and between 8 to 112." +
                          ControlChars.CrLf + "Query" + ControlChars.CrLf
                KeySetErr = True
            Else
                ' Both buffers hold one byte per two hex characters: 8 characters give indexes 0
                ' to 3, four bytes.
                ReDim ResponseData(CInt(InputString2.Length / 2 - 1))
                ReDim QueryData(CInt(InputString2.Length / 2 - 1))
                ' ConvertQueryData returns its own new array, so the array just sized by ReDim is
                ' replaced rather than filled.
                QueryData = ConvertQueryData(InputString2)             'AP4　を作りこむ

                ' The last argument is the byte count, 8 / 2 = 4, matching both buffer sizes.
                RetCode = oSuperPro.RNBOsproQuery(CellAddress, QueryData, ResponseData, dwLevelOfProtection, InputString2.Length / 2)
                If RetCode = 0 Then
                    API_Success("Query")
                    ' ConvertResponse gives two uppercase hex digits per byte in array order,
                    ' which is the form the expected string uses.
                    DecodedData = ConvertResponse(ResponseData)
                    If DecodedData = "FC39CD9C" Then
                        KeyMsg = KeyMsg + DecodedData + ControlChars.CrLf
                    Else
                        ' A response that differs from the expected string sets the flag without
                        ' appending its value to KeyMsg.
                        KeySetErr = True
                    End If
                Else
                    API_Fail("Query", RetCode)
                    KeySetErr = True
                End If

            End If


        End If

    End Sub


    ''' <summary>
    ''' Query用入力値チェック
    ''' </summary>
    ''' <param name="input">対象文字列</param>
    ''' <returns>チェック結果 (0：正常，1：入力値有無、2：入力文字列の長さ異常、3:16進数文字列異常)</returns>
    ''' <remarks></remarks>
    Public Function isValidQueryData(ByRef input As String) As Short
        ' Works on an uppercase copy, so lowercase hex letters are accepted. The length must be
        ' even and from 8 to 112 characters (4 to 56 bytes). For example, "0707G7" returns 2
        ' because its length is checked before its characters.
        Dim i As Short
        Dim thisChar As Char
        Dim value As Short
        Dim Length As Short

        Dim Res As String = ""
        Length = 0

        Res = input.ToUpper
        Length = Res.Length

        i = 0
        'データのチェック　書き込むもの
        'Step1.検証対象の文字列サイズ0チェック
        If Res.Length <= 0 Then
            Return (1)
        End If

        'Step2.検証対象の文字列サイズ範囲チェック
        If Res.Length > 112 Or Res.Length < MIN_QUERYDATA_LENGTH Or _
        Int(Res.Length Mod 2) <> 0 Then
            Return (2)
        End If

        'Step3.パリティチェック(16進数チェック）
        While (i < Res.Length)
            thisChar = Res(i)
            value = 0
            Try
                value = CInt("&H" & thisChar)
            Catch
                Return (3)
            End Try

            i = i + 1
        End While

        Return (0)
    End Function


    ''' <summary>
    ''' キーからのレスポンスを判読可能文字へ変換
    ''' </summary>
    ''' <param name="charString">ドライバから返却されたバイトデータ</param>
    ''' <returns>変換後文字列</returns>
    ''' <remarks></remarks>
    Public Function ConvertResponse(ByRef charString() As Byte) As String
        ' IntToHex writes each byte's digits least significant first, and the second loop swaps
        ' each pair back. For example, {1, 171} gives "10BA" and then "01AB". This relies on every
        ' byte producing exactly two characters, which holds for 0 to 255 with length 2.
        Dim conversion As New StringBuilder
        Dim tempResponse As New StringBuilder
        Dim i As Short
        Dim j As Short

        For i = 0 To charString.Length - 1
            conversion.Append(IntToHex(charString(i), 2))
        Next

        For j = 0 To conversion.Length - 1 Step 2
            tempResponse.Append(conversion(j + 1))
            tempResponse.Append(conversion(j))
        Next

        Return tempResponse.ToString()

    End Function

    ''' <summary>
    ''' 整数をlength桁の16進数文字列に変換する(mod単位)
    ''' </summary>
    ''' <param name="decValue">変換対象数値</param>
    ''' <param name="length">桁数</param>
    ''' <returns>変換済み文字列</returns>
    ''' <remarks></remarks>
    Public Function IntToHex(ByVal decValue As Integer, ByVal length As Short) As String
        ' Repeatedly takes the value Mod 16 and divides by 16, appending each digit. Digits
        ' therefore come out least significant first, e.g. 171 gives "BA". The loop runs until the
        ' value is used up and at least length digits exist, so 1 with length 2 gives "10".
        Dim hexValue As New StringBuilder
        Dim tempref As Integer
        Dim mod16 As Integer
        Dim i As Integer
        Dim thisChar As Char

        tempref = decValue
        i = 0
        While tempref > 0 Or i < length
            mod16 = (tempref Mod 16)
            If mod16 <= 9 Then
                thisChar = Chr(48 + mod16)
            Else
                ' Adding 55 maps 10 to 15 onto the ASCII codes of 'A' to 'F'.
                thisChar = Chr(55 + mod16)
            End If

            hexValue.Append(thisChar)

            tempref = tempref \ 16
            i = i + 1
        End While
        Return hexValue.ToString()
    End Function

    ''' <summary>
    ''' Query用入力値変換
    ''' </summary>
    ''' <param name="input">対象文字列　文字を8の数値　２文字ーバイトの変換　32の時４バイトのバッファ</param>
    ''' <returns>変換済みデータ</returns>
    ''' <remarks></remarks>
    Public Function ConvertQueryData(ByVal input As String) As Byte()
        ' Turns each pair of hex characters into one byte, the first as the high nibble: "7F"
        ' gives 7*16 + 15 = 127. Letters are mapped by subtracting Asc("7") (55), so 'A' becomes
        ' 10. The input must already have passed isValidQueryData, since an odd length would read
        ' past the end of the string.
        Dim i As Short
        Dim j As Short
        Dim conversion As Short
        Dim conversion2 As Short
        Dim converted() As Byte
        Dim hex1 As Char
        Dim hex2 As Char
        i = 0
        j = 0
        Dim Res As String = ""
        ' Uppercasing first lets lowercase letters take the same letter branch as uppercase ones.
        Res = input.ToUpper
        Dim Length
        Length = Res.Length
        ReDim converted(Length / 2 - 1)
        For i = 0 To Res.Length - 1 Step 2
            hex1 = Res(i)
            hex2 = Res(i + 1)

            If hex1 >= "0" And hex1 <= "9" Then
                conversion = (Asc(hex1) - Asc("0")) * 16
            Else
                conversion = (Asc(hex1) - Asc("7")) * 16
            End If

            If hex2 >= "0" And hex2 <= "9" Then
                conversion2 = Asc(hex2) - Asc("0")
            Else
                conversion2 = Asc(hex2) - Asc("7")
            End If

            converted(j) = conversion + conversion2

            j = j + 1
        Next

        Return converted
    End Function

End Module
