' Draws one kind index per call from per-kind weight tables, keeps those tables matched to the
' remaining counts, and logs each draw. 確率ADJ drives the sequence: it loads data and lets 確率Corre
' and 確率調整 choose SDX and raise its count in KAK2. It then has 確率ChgCaL rebuild KAK3 and KAK4 from
' the counts left, and saves. Next it sets StpReachsyu through ReachADJ or ReachADJ5 and draws
' SDX2 and SDX3 as kinds distinct from SDX and from each other. The module-level fields hold the
' latest results; LogWrite reads SDX and StpReachsyu from them.
Imports System.Math
Imports System.IO
Imports VB = Microsoft.VisualBasic
Module kz_pub

    ''' <summary>
    ''' SDX is the kind drawn by 確率調整; SDX2 and SDX3 are the extra kinds drawn in 確率ADJ. Each keeps
    ''' its previous value when a call skips the step that sets it.
    ''' </summary>
    Public SDX, SDX2, SDX3 As Integer
    ''' <summary>
    ''' StpFrsh is recomputed on every 確率ADJ call from Kcnt3 of the drawn kind.
    ''' </summary>
    Public StpReach, StpFrsh As Boolean                    'StpReach-> True →　At入力有り
    Public StpReachsyu As Short                            'Atの種類を記録しておく変数
    Public RchSyu, RchUpPtr As Short                       'At発生確率(RchSyu),At発生値(RchUpPtr)

    ''' <summary>
    ''' Two-stage draw: a value in [0,100) at or below RchUpPtr lets StpReachsyu be nonzero, and a
    ''' second value below RchSyu gives 1, otherwise 2. Example: with RchUpPtr 30 and RchSyu 50, a
    ''' first value of 42 gives 0; 12 then 71 gives 2.
    ''' </summary>
    Public Sub ReachADJ()

        Dim PTR1, PTR2 As Single
        Dim INT1 As Integer

        Randomize()
        PTR1 = 100 * Rnd()
        If PTR1 > RchUpPtr Then
            StpReachsyu = 0                                'Reachフラグ Reach無し
            Return
        End If
        PTR1 = 100 * Rnd()
        If PTR1 < RchSyu Then
            StpReachsyu = 1                                'Reachフラグ 1-Reach
        Else
            StpReachsyu = 2                                'Reachフラグ 2-Reach
        End If

    End Sub

    ''' <summary>
    ''' Like ReachADJ but with integer draws and five outcomes picked by cumulative RchPER
    ''' percentages. Example: RchPER 40,30,20,10,0 and a second draw of 55: the sum 40 is not above
    ''' 55 but 70 is, so StpReachsyu becomes 2. If the entries never sum above the draw, StpReachsyu
    ''' keeps its earlier value.
    ''' </summary>
    Public Sub ReachADJ5()

        Dim PTR1, PTR2 As Single
        Dim INT1 As Integer

        Randomize()
        PTR1 = Int(100 * Rnd())
        ' Because the draw is truncated, RchUpPtr 30 lets 31 of the 100 values (0 to 30) pass.
        If PTR1 > RchUpPtr Then
            StpReachsyu = 0                                'Reachフラグ Reach無し
            Return
        End If
        PTR1 = Int(100 * Rnd())
        PTR2 = 0
        For INT1 = 0 To 4                               'Reach指定数分のループ
            PTR2 = PTR2 + RchPER(INT1)                     '(5Reach用)
            If PTR2 > PTR1 Then
                StpReachsyu = INT1 + 1                     'Reachフラグ n-Reach
                Exit For
            End If
        Next

    End Sub

    Public Sub 確率ADJ()

        Dim PTR1, PTR2 As Single
        Dim Kcnt As Integer
        Dim LogZan As Long
        Dim LogKind As Integer
        Dim LogReach As Integer
        Dim WKT1 As Long                                   'Reach再抽選数確認用
        ' TyuNum must come from Zansuu as loaded, before the draw, since 確率調整 compares it to the
        ' STHon/ETHon ranges; e.g. Honsuu 500 and Zansuu 480 give 21. 確率ChgCaL must follow 確率調整 so
        ' the new KAK2 count reaches Zansuu, KAK3 and KAK4 before DataSet stores them.
        Call DataRead()
        TyuNum = Honsuu - Zansuu + 1
        Call 確率Corre()
        Call 確率調整()
        StpFrsh = False
        Call 確率ChgCaL()
        ' DataSet runs whenever DisPlayMode is False; in display mode it runs only when
        ' DisPlayModeDataFlg is True.
        If DisPlayMode = False Then Call DataSet() Else If DisPlayModeDataFlg = True Then Call DataSet()

        'Reach設定の抽出
        If TyuSyu <= 4 Then Call ReachADJ()
        If TyuSyu = 5 Then Call ReachADJ5()

        'Kindの抽出
        WKT1 = 0
        ' Rejection draw: Rnd is compared to running KAK4 sums that skip SDX, and a miss in the
        ' gap left by the skipped weight is redrawn, so SDX2 is proportional to the remaining
        ' weights. Example: KAK4 0.5, 0.3, 0.2 with SDX 0: a draw of 0.7 passes every sum and is
        ' redrawn; 0.1 is below 0.3, so SDX2 is 1.
        While (1)
            PTR2 = 0
            PTR1 = Rnd()
            For Kcnt = 0 To Kind - 1                                                '確率の加算
                If Kcnt <> SDX Then
                    PTR2 = PTR2 + KAK4(Kcnt)
                    If PTR1 < PTR2 Then
                        SDX2 = Kcnt
                        GoTo Ens000
                    End If
                End If
            Next
            ' A zero sum means no other kind has weight left, so StpReachsyu is cleared and SDX3
            ' and the Kcnt4 checks are skipped.
            If PTR2 = 0 Then
                StpReachsyu = 0                                                         'Reach無し(既に4種あたりで消化済)
                GoTo Ens002
            End If
            WKT1 += 1
            ' After 101 misses the draw gives up the same way, so the loop always ends.
            If WKT1 > 100 Then                                                            'Reach無し(既に4種あたりで消化済)
                StpReachsyu = 0                                                         '100回以上再抽選時の対処
                GoTo Ens002
            End If
        End While
Ens000:
        WKT1 = 0
        ' Same rejection draw for SDX3, skipping both SDX and SDX2.
        While (1)
            PTR2 = 0
            PTR1 = Rnd()
            For Kcnt = 0 To Kind - 1                                                '確率の加算
                If Kcnt <> SDX And Kcnt <> SDX2 Then
                    PTR2 += KAK4(Kcnt)
                    If PTR1 < PTR2 Then
                        SDX3 = Kcnt
                        GoTo Ens001
                    End If
                End If
            Next
            If PTR2 = 0 Then
                StpReachsyu = 0                                                         'Reach無し(既に4種あたりで消化済)
                GoTo Ens002
            End If
            WKT1 += 1
            If WKT1 > 100 Then                                                            'Reach無し(既に4種あたりで消化済)
                StpReachsyu = 0                                                         '100回以上再抽選時の対処
                GoTo Ens002
            End If
        End While
Ens001:
        ' A nonzero StpReachsyu survives only if Kcnt4 is True for at least one involved kind: SDX
        ' and SDX2 for value 1, all three for value 2. The TyuSyu 5 branches apply the same rule
        ' to values up to 4 and to 5.
        If StpReachsyu = 1 And TyuSyu <= 4 Then                                'RおよびV確率ON/OFFフラグチェック
            If Kcnt4(SDX) Or Kcnt4(SDX2) Then
            Else
                StpReachsyu = 0                             'Reachフラグ 0-Reach無し
            End If
        End If
        If StpReachsyu = 2 And TyuSyu <= 4 Then
            If Kcnt4(SDX) Or Kcnt4(SDX2) Or Kcnt4(SDX3) Then
            Else
                StpReachsyu = 0                             'Reachフラグ 0-Reach無し
            End If
        End If
        If StpReachsyu <= 4 And TyuSyu = 5 Then
            If Kcnt4(SDX) Or Kcnt4(SDX2) Then
            Else
                StpReachsyu = 0                             'Reachフラグ 0-Reach無し
            End If
        End If
        If StpReachsyu = 5 And TyuSyu = 5 Then
            If Kcnt4(SDX) Or Kcnt4(SDX2) Or Kcnt4(SDX3) Then
            Else
                StpReachsyu = 0                             'Reachフラグ 0-Reach無し
            End If
        End If

Ens002:

        ' Reached on every path, including the early exits above.
        If Kcnt3(SDX) Then
            StpFrsh = True
        Else
            StpFrsh = False
        End If

        If LogUse = True Then                                                               'ログ出力チェック
            LogZan = Honsuu - Zansuu
            ' LogKind is SDX plus one, the same one-based kind number LogWrite writes.
            LogKind = SDX + 1
            LogReach = StpReachsyu
        End If


    End Sub

    ''' <summary>
    ''' Picks SpKak, which selects the weight table, then draws SDX by cumulative sums. Later checks
    ''' override earlier ones: window 2 over window 1, the second count range over the first, then
    ''' TstTryFlg forces PubUseRND and LastAt forces 0.
    ''' </summary>
    Private Sub 確率調整()

        Dim PTR1 As Single

        Dim PTR2 As Single
        Dim Kcnt As Integer
        Dim NOWTIME As Long
        Dim StartTime1, StartTime2 As Long
        Dim EndTime1, EndTime2 As Long
        Dim SpKak As Integer

        ' Seconds since midnight, e.g. 13:05:10 gives 47110; both time windows compare in this
        ' unit and include both ends.
        NOWTIME = Hour(Now) * 3600 + Minute(Now) * 60 + Second(Now)
        SpKak = 0
        If KaKuse1 = 0 Then
            SpKak = 1
        End If

        If SpKakType = 1 And KaKuse2 = 1 Then
            StartTime1 = Hour(STime1) * 3600 + Minute(STime1) * 60 + Second(STime1)
            EndTime1 = Hour(ETime1) * 3600 + Minute(ETime1) * 60 + Second(ETime1)
            If StartTime1 <= NOWTIME And NOWTIME <= EndTime1 Then
                SpKak = 2
            End If
        End If

        If SpKakType = 1 And KaKuse3 = 1 Then
            StartTime2 = Hour(STime2) * 3600 + Minute(STime2) * 60 + Second(STime2)
            EndTime2 = Hour(ETime2) * 3600 + Minute(ETime2) * 60 + Second(ETime2)
            If StartTime2 <= NOWTIME And NOWTIME <= EndTime2 Then
                SpKak = 3
            End If
        End If

        If SpKakType = 2 And KaKuse4 = 1 Then
            ' TyuNum, the draw number from 確率ADJ, is checked against the STHon/ETHon ranges,
            ' inclusive.
            If STHon1 <= TyuNum And TyuNum <= ETHon1 Then
                SpKak = 4
            End If
        End If

        If SpKakType = 2 And KaKuse5 = 1 Then
            If STHon2 <= TyuNum And TyuNum <= ETHon2 Then
                SpKak = 5
            End If
        End If

        If TstTryFlg = True Then
            SpKak = PubUseRND
        End If
        If LastAt = True Then
            SpKak = 0
        End If

        Randomize()
        PTR1 = Rnd()
        ' PTR2 starts at 0 and sums the chosen table; if SpKak is outside 0 to 5 no case matches
        ' and SDX keeps its previous value.
        For Kcnt = 0 To Kind - 1                                      'Kindの検索
            Select Case SpKak
                Case 0, 1                                               '通常確率
                    PTR2 = PTR2 + KAK4(Kcnt)                   'Kind抽選
                    ' Forcing the final sum up to 1 makes the last kind absorb any shortfall.
                    ' Example: weights 0.2, 0.3, 0.49 and a draw of 0.995 select the last kind.
                    If Kcnt = Kind - 1 And PTR2 < 1 Then PTR2 = 1
                    If PTR1 < PTR2 Then
                        SDX = Kcnt
                        KAK2(SDX) += 1                           '記録の加算
                        Exit Sub
                    End If
                Case 2                                              '補正確率1
                    PTR2 = PTR2 + KAK_P1(Kcnt)                   'Kind抽選
                    If Kcnt = Kind - 1 And PTR2 < 1 Then PTR2 = 1
                    If PTR1 < PTR2 Then
                        SDX = Kcnt
                        KAK2(SDX) += 1                           '記録の加算
                        ' When KAK2 reaches KAK1 the kind's total is used up, so its weights are
                        ' zeroed; reaching ATA_P1 zeroes only its KAK_P1 weight.
                        If KAK1(SDX) <= KAK2(SDX) Then
                            KAK3(Kcnt) = 0
                            KAK4(Kcnt) = 0
                            KAK_P1(Kcnt) = 0
                            KAK_P2(Kcnt) = 0
                        End If
                        If ATA_P1(Kcnt) <= KAK2(SDX) Then
                            KAK_P1(Kcnt) = 0
                        End If
                        Exit Sub
                    End If
                Case 3                                              '補正確率2
                    PTR2 = PTR2 + KAK_P2(Kcnt)                   'Kind抽選
                    If Kcnt = Kind - 1 And PTR2 < 1 Then PTR2 = 1
                    If PTR1 < PTR2 Then
                        SDX = Kcnt
                        KAK2(SDX) += 1                          '記録の加算
                        If KAK1(SDX) <= KAK2(SDX) Then
                            KAK3(Kcnt) = 0
                            KAK4(Kcnt) = 0
                            KAK_P1(Kcnt) = 0
                            KAK_P2(Kcnt) = 0
                        End If
                        If ATA_P2(Kcnt) <= KAK2(SDX) Then
                            KAK_P2(Kcnt) = 0
                        End If
                        Exit Sub
                    End If
                Case 4                                              '補正確率3
                    PTR2 = PTR2 + KAK_P3(Kcnt)                       'Kind抽選
                    If Kcnt = Kind - 1 And PTR2 < 1 Then PTR2 = 1
                    If PTR1 < PTR2 Then
                        SDX = Kcnt
                        KAK2(SDX) += 1                              '記録の加算
                        ' Cases 4 and 5 clear the KAK_P3/KAK_P4 pair instead of KAK_P1/KAK_P2.
                        If KAK1(SDX) <= KAK2(SDX) Then
                            KAK3(Kcnt) = 0
                            KAK4(Kcnt) = 0
                            KAK_P3(Kcnt) = 0
                            KAK_P4(Kcnt) = 0
                        End If
                        If ATA_P3(Kcnt) <= KAK2(SDX) Then
                            KAK_P3(Kcnt) = 0
                        End If
                        Exit Sub
                    End If
                Case 5                                              '補正確率4
                    PTR2 = PTR2 + KAK_P4(Kcnt)                   'Kind抽選
                    If Kcnt = Kind - 1 And PTR2 < 1 Then PTR2 = 1
                    If PTR1 < PTR2 Then
                        SDX = Kcnt
                        KAK2(SDX) += 1                          '記録の加算
                        If KAK1(SDX) <= KAK2(SDX) Then
                            KAK3(Kcnt) = 0
                            KAK4(Kcnt) = 0
                            KAK_P3(Kcnt) = 0
                            KAK_P4(Kcnt) = 0
                        End If
                        If ATA_P4(Kcnt) <= KAK2(SDX) Then
                            KAK_P4(Kcnt) = 0
                        End If
                        Exit Sub
                    End If
            End Select
        Next

    End Sub

    Private Sub 確率ChgCaL()

        Dim PTR1, PTR2 As Single
        Dim Goukei As Long
        ' This local SDX shadows the module field, so these loops leave the drawn kind untouched.
        Dim SDX As Integer

        Goukei = 0
        For SDX = 0 To Kind - 1                                              '残数計算
            Goukei += KAK2(SDX)
        Next

        ' Zansuu is rebuilt from the counts rather than decremented, so it always matches KAK2.
        Zansuu = Honsuu - Goukei
        For SDX = 0 To Kind - 1
            If Zansuu >= 1 Then
                ' Remaining count of the kind over total remaining, e.g. KAK1 10, KAK2 4 and
                ' Zansuu 60 give 0.1. With Zansuu 0 this is skipped and KAK3 keeps its value
                ' unless the kind is exhausted.
                KAK3(SDX) = CSng((KAK1(SDX) - KAK2(SDX)) / Zansuu)             '確率の計算
                ' KAK4 follows KAK3 only while Kakhen1 is 0; otherwise it keeps its adjusted value
                ' unless KAK3 is 0 or the kind is used up.
                If Kakhen1 = 0 Then KAK4(SDX) = KAK3(SDX)
            End If
            If KAK3(SDX) = 0 Then KAK4(SDX) = 0
            If (KAK1(SDX) - KAK2(SDX)) = 0 Then
                KAK3(SDX) = 0
                KAK4(SDX) = 0
            End If
        Next

        '不還元特化処理
        PTR1 = 0
        PTR2 = 0
        For SDX = 0 To Kind - 2
            PTR1 += KAK3(SDX)
            PTR2 += KAK4(SDX)
        Next
        ' The last kind takes what the others leave, so KAK3 and KAK4 each sum to 1; others
        ' summing to 0.85 leave it 0.15.
        KAK3(Kind - 1) = 1 - PTR1
        KAK4(Kind - 1) = 1 - PTR2

    End Sub

    Private Sub 確率ChgUpd()

        ' Saves the current tables through DataSet and does nothing else.
        DataSet()

    End Sub

    ''' <summary>
    ''' Once the last kind's count is used up, Kakhen1 is cleared and KAK4 reset to KAK3, so
    ''' 確率ChgCaL then keeps KAK4 equal to KAK3.
    ''' </summary>
    Private Sub 確率Corre()

        Dim n As Integer

        If KAK1(Kind - 1) <= KAK2(Kind - 1) Then
            Kakhen1 = 0
            For n = 0 To Kind - 1                                                       '補正確率の計算
                KAK4(n) = KAK3(n)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Appends one fixed-length record: the record count is file length over record length, and the
    ''' new record goes at count plus one because record numbers start at 1.
    ''' </summary>
    Public Sub LogWrite()

        Dim RANDUM As Long
        Dim LetPtr As String
        Dim STR1 As Long
        Dim LOGDAT As RTDATA

        Dim e As Exception
        Dim FileN As Integer
        FileN = FreeFile()

        Try
            ' Closing the number first releases any handle left on it.
            FileClose(FileN)
            Call VB.FileSystem.FileOpen(FileNumber:=FileN, FileName:=LogFlName, Mode:=OpenMode.Random, Access:=OpenAccess.Default, Share:=OpenShare.Default, RecordLength:=Len(LOGDAT))
            RANDUM = FileLen(LogFlName) / (Len(LOGDAT))                                 'LOG記録数の計算
            ' Str adds a leading space to positive numbers and Right keeps the last 5 characters,
            ' so 42 becomes "   42".
            LOGDAT.DRX1 = Right("      " & Str(RANDUM + 1), 5)                          'LOG記録数のセット
            LOGDAT.DR1 = Right("  " & Str(SDX + 1), 2)                             'Kind番号のセット
            LetPtr = "  "
            ' Only StpReachsyu 1 and 2 produce a marker, "R2" and "R3"; other values keep two
            ' blanks.
            If StpReachsyu >= 1 Then
                If StpReachsyu = 1 Then LetPtr = "R2"
                If StpReachsyu = 2 Then LetPtr = "R3"
            End If
            LOGDAT.DR2 = LetPtr
            LOGDAT.DR3 = Format(Now, "yy/MM/dd")                                                'システム時間の取得
            LOGDAT.DR4 = Format(Now, "HH:mm:ss")
            LOGDAT.DR5 = Kcnt1(SDX)
            Call VB.FileSystem.FilePut(FileNumber:=FileN, Value:=LOGDAT, RecordNumber:=RANDUM + 1)
            FileClose(FileN)
        Catch e
            FileClose(FileN)
            STR1 = MsgBox("ログファイル保存時にエラーがでました！", vbCritical, "保存時のエラー")
            Err.Clear()
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Opening in Output mode creates or empties the file, which is then closed and deleted; any
    ''' error is reported in a message box.
    ''' </summary>
    Public Sub LogClr()

        Dim STR1 As Long
        Dim e As Exception
        Dim FileN As Integer
        FileN = FreeFile()
        Try
            FileClose(FileN)
            Call VB.FileSystem.FileOpen(FileNumber:=FileN, FileName:=LogFlName, Mode:=OpenMode.Output, Access:=OpenAccess.Default, Share:=OpenShare.Default, RecordLength:=-1)
            FileClose(FileN)
            File.Delete(LogFlName)
        Catch e
            FileClose(FileN)
            STR1 = MsgBox("ログファイルクリアができません！", vbCritical, "エラー")
            Err.Clear()
            Return
        End Try

    End Sub

End Module
