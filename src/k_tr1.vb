''' <summary>
''' A form that reads fixed-length records from the random-access file named by LogFlName and shows
''' each one as a line in List1. It also keeps up to 9999 of the records in SDATA for CSV export.
''' CsvWrite exports only what LogFileRead last stored in SDATA and DataMax, so a read must succeed
''' before an export has any rows. OP1 and OP2 show the LogUse flag, and CmdUpd_Click saves the flag
''' through KanriSet. On load the log is read only when LogUse is already True.
''' </summary>
Public Class k_tr1

    Dim SetNam5(17) As String           'ツール風項目名称
    Dim FLname5 As String               'ログファイル名 
    ''' <summary>
    ''' Only rows 1 to 9999 and columns 1 to 6 are filled; index 0 of both dimensions is never used.
    ''' Column 1 holds the time string and columns 2 to 6 hold DR1 to DR5.
    ''' </summary>
    Dim SDATA(10000, 6) As String
    ''' <summary>
    ''' Number of valid SDATA rows. It is 0 until a read finishes, and it keeps its old value if a
    ''' read fails partway.
    ''' </summary>
    Dim DataMax As Integer

    '******************************************************************************
    '*　画面を閉じる
    '******************************************************************************
    Private Sub k_tr1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    '******************************************************************************
    '*　画面ロード時のイニシャル
    '******************************************************************************
    Private Sub k_tr1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '環境設定の読み込み
            KanriRead()

            '画面表示時の値セット
            If LogUse = True Then
                OP1.Checked = True
                OP2.Checked = False
                Call LogFileRead()
            Else
                OP1.Checked = False
                OP2.Checked = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "LOAD ERR")
        End Try
        
    End Sub
    '******************************************************************************
    '*　CSV出力ボタン押下時
    '******************************************************************************
    Private Sub CmdCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCsv.Click

        Try
            Dim SfNM As String

            Dim RetVal As Long = MsgBox("CSVファイルに出力しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
            If RetVal <> MsgBoxResult.Yes Then
                Exit Sub
            ElseIf List1.Items.Count <= 0 Then
                MsgBox("データがありません！")
                Exit Sub
            End If

            'ファイル名をセット
            SaveFileDialog1.Title = "CSVファイルに保存"
            SaveFileDialog1.Filter = "CSVﾌｧｲﾙ|*.CSV"
            SaveFileDialog1.ShowDialog()
            SfNM = SaveFileDialog1.FileName

            ' The four spaces make Right safe for short names. "a" becomes "   A", which does not
            ' match, so it gets ".CSV" appended; "log.csv" ends in ".CSV" and is kept as is.
            If UCase(Strings.Right("    " + SfNM.ToUpper, 4)) <> ".CSV" Then
                SfNM = SfNM + ".CSV"
            End If
            ' A cancelled dialog returns an empty name, which the step above turns into exactly
            ' ".CSV", so it is rejected here.
            If UCase(SfNM) = ".CSV" Then
                MsgBox("ﾌｧｨﾙ名がありません！")
                Exit Sub
            End If

            'CSVファイル作成処理
            CsvWrite(SfNM)
            RetVal = MsgBox("作成しました!", MsgBoxStyle.Information, "結果")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CSV出力エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the DataMax records that LogFileRead stored, one CSV row each.
    ''' </summary>
    Friend Sub CsvWrite(ByVal SfNM As String)
        Dim FileNum3 As Integer: FileNum3 = FreeFile()
        Dim I As Long
        FileClose(FileNum3)
        FileOpen(FileNum3, SfNM, OpenMode.Output)
        ' Rows come from SDATA, not from List1, so the export holds only what LogFileRead
        ' stored. The file is closed also when a write fails.
        Try
            For I = 1 To DataMax
                ' WriteLine separates the six values with commas and writes each string in double
                ' quotes. When DataMax is 0 the file is created with no rows.
                WriteLine(FileNum3, SDATA(I, 1), SDATA(I, 2), SDATA(I, 3), SDATA(I, 4), SDATA(I, 5), SDATA(I, 6))
            Next
        Finally
            FileClose(FileNum3)
        End Try
    End Sub

    '******************************************************************************
    '*　ログファイル読込
    '******************************************************************************
    Private Sub LogFileRead()
        Dim RTLOG As New RTDATA
        Dim ReadCNT As Long

        Dim DRX1 As String      'ログの時間文字列
        Dim DR1 As String       '戦闘力
        Dim DR2 As String       '回
        Dim DR3 As String       '確
        Dim DR4 As String       'BB
        Dim DR5 As String       'RB

        Dim NUM5 As Integer: NUM5 = FreeFile()
        Dim I As Long
        Dim DataX As String
        Try
            List1.Items.Clear()
            FileClose(NUM5)

            '抽選ログを読む
            FileOpen(NUM5, LogFlName, OpenMode.Random, , , Len(RTLOG))
            ' The record count is the file length divided by the record size of RTDATA, converted
            ' to Long.
            ReadCNT = FileLen(LogFlName) / Len(RTLOG)

            '抽選データを読み込み、レコード数分繰り返す
            For I = 1 To ReadCNT

                FileGet(NUM5, RTLOG, I)    'ファイルを読む

                DRX1 = RTLOG.DRX1
                DR1 = RTLOG.DR1
                DR2 = RTLOG.DR2
                DR3 = RTLOG.DR3
                DR4 = RTLOG.DR4
                DR5 = RTLOG.DR5

                ' Only records 1 to 9999 are kept for export, while every record is still added to
                ' List1. With 12000 records the list shows 12000 lines but only 9999 rows are
                ' stored.
                If I < 10000 Then
                    SDATA(I, 1) = DRX1
                    SDATA(I, 2) = DR1
                    SDATA(I, 3) = DR2
                    SDATA(I, 4) = DR3
                    SDATA(I, 5) = DR4
                    SDATA(I, 6) = DR5
                End If

                ' Fields are joined with two spaces, except the single space before DR4.
                DataX = DRX1 + "  " + DR1 + "  " + DR2 + "  " + DR3 + " " + DR4 + "  " + DR5
                List1.Items.Add(DataX)
            Next

            ' Matches the 9999 cap above, so CsvWrite never reads past the stored rows.
            DataMax = Math.Min(ReadCNT, 9999)
            FileClose(NUM5)
            '終了
        Catch ex As Exception
            ' DataMax is not updated on this path, so SDATA may hold a mix of new and old rows
            ' under the previous count.
            FileClose(NUM5)
            Dim Retvall As Long = MsgBox(ex.Message, MsgBoxStyle.Critical, "ログの読み込みエラー")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the same records and writes one line per record to FLname5 with DR1 to DR5 only,
    ''' leaving out the time string. Any error jumps to ErrExit, which closes both file numbers.
    ''' </summary>
    Private Sub LogFileRead_TxtWrite()
        Dim RTLOG As New RTDATA
        Dim ReadCNT As Long

        Dim DRX1 As String      'ログの時間文字列

        Dim NUM5 As Integer: NUM5 = FreeFile()
        Dim NUM6 As Integer
        On Error GoTo ErrExit

        Dim I As Long

        'ファイルを開く
        FileClose(NUM5)
        FileOpen(NUM5, LogFlName, OpenMode.Random, , , Len(RTLOG))   'ログの読み込み

        NUM6 = FreeFile()
        FileClose(NUM6)
        FileOpen(NUM6, FLname5, OpenMode.Output)  'ログの書き込み

        '抽選データを読み込み、レコード数分繰り返す
        ReadCNT = FileLen(LogFlName) / Len(RTLOG)
        For I = 1 To ReadCNT

            FileGet(NUM5, RTLOG, I)    'ファイルを読む

            DRX1 = RTLOG.DRX1
            WriteLine(NUM6, RTLOG.DR1, RTLOG.DR2, RTLOG.DR3, RTLOG.DR4, RTLOG.DR5)
        Next

        FileClose(NUM6)
        FileClose(NUM5)

        Dim Retvall As Long = MsgBox("作成しました!", MsgBoxStyle.Information, "結果")
        Exit Sub
ErrExit:
        FileClose(NUM6)
        FileClose(NUM5)
        Retvall = MsgBox("ログの書き込エラー", MsgBoxStyle.Critical, "エラー")

    End Sub
   
    '******************************************************************************
    '*　登録ボタン押下時
    '******************************************************************************
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        ' On any error the message is shown and the form closes as well, just as it does on
        ' success.
        On Error GoTo LogUseSetErr

        Dim RetVal As Long = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RetVal <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        If OP1.Checked = True Then
            LogUse = True
        Else
            LogUse = False
        End If

        '環境設定の書き込み
        KanriSet()

        RetVal = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        ' Closing raises FormClosed, which disposes the form.
        Me.Close()
        Exit Sub

LogUseSetErr: '登録エラー時処理
        RetVal = MsgBox("データが不正です。", MsgBoxStyle.Critical, "登録エラー")
        Me.Close()

    End Sub

    '******************************************************************************
    '*　再表示ボタン押下時
    '******************************************************************************
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '再表示
        List1.Items.Clear()
        Call LogFileRead()
    End Sub

    '******************************************************************************
    '*　クリアボタン押下時
    '******************************************************************************
    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click
        'LOG消去
        Dim RetVal As Long = MsgBox("ログをクリアしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RetVal <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        kz_pub.LogClr()
        ' SDATA and DataMax are not reset here, but with List1 empty CmdCsv_Click refuses to
        ' export them.
        List1.Items.Clear()
    End Sub

End Class
