''' <summary>
''' Edits the stock and odds of each kind in use, the special-table odds and caps, the special-odds
''' mode, four use switches, two time windows and two drawn-count ranges. Load reads the stored
''' records and fills the grid and controls from the shared globals. CmdUpdate_Click asks for
''' confirmation and then calls DataSave, which copies everything back into those globals,
''' recomputes and writes. Column 3 (odds) can be edited only while CK1 is checked, and CK1 is saved
''' as the Kakhen1 flag.
''' </summary>
Public Class k_rnd1
    ''' <summary>
    ''' Holds MsgBox results, which are compared with vbYes.
    ''' </summary>
    Private LockNo As Short   'ロックナンバー

    Private Sub k_rnd1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' One row per kind in use: its stock, the hand-entered odds, and for each special table its
    ''' odds and the drawn count at which the table stops giving the kind.
    ''' </summary>
    Private Sub k_rnd1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim X1 As Exception
        Try
            '登録データ読込み
            Call KanriRead()
            Call DataRead()

            For Each Col As String In New String() {"No", "名称", "本数", "確率", "特1確率", "特1上限", "特2確率", "特2上限", "特3確率", "特3上限", "特4確率", "特4上限"}
                DGV1.Columns.Add(Col, Col)
            Next
            ' DataSave reads only cells 2 to 11, so No and name are never written back from this
            ' grid.
            DGV1.Columns(0).ReadOnly = True
            DGV1.Columns(1).ReadOnly = True
            DGV1.Columns(0).Width = 40
            DGV1.Columns(1).Width = 120
            ' Columns 2 to 11 are the ten numeric columns.
            For I = 2 To 11
                DGV1.Columns(I).Width = 68
            Next I

            For I = 0 To Kind - 1
                DGV1.Rows.Add(I + 1, Kcnt1(I), KAK1(I), KAK4(I), KAK_P1(I), ATA_P1(I), KAK_P2(I), ATA_P2(I), KAK_P3(I), ATA_P3(I), KAK_P4(I), ATA_P4(I))
            Next I
            LBN1.Text = Honsuu

            ' Any nonzero Kakhen1 checks CK1, and column 3 stays locked unless CK1 is checked.
            CK1.Checked = (Kakhen1 <> 0)
            DGV1.Columns(3).ReadOnly = Not CK1.Checked
            ' Any SpKakType other than 1 or 2 shows OP0, and DataSave then stores 0.
            Select Case SpKakType
                Case 1
                    OP1.Checked = True
                Case 2
                    OP2.Checked = True
                Case Else
                    OP0.Checked = True
            End Select
            CK2.Checked = (KaKuse2 = 1)
            CK3.Checked = (KaKuse3 = 1)
            CK4.Checked = (KaKuse4 = 1)
            CK5.Checked = (KaKuse5 = 1)
            ' Only the time of day is used, set on today's date because the pickers need a full
            ' DateTime.
            DTP1.Value = Today.Add(STime1.TimeOfDay)
            DTP2.Value = Today.Add(ETime1.TimeOfDay)
            DTP3.Value = Today.Add(STime2.TimeOfDay)
            DTP4.Value = Today.Add(ETime2.TimeOfDay)
            ' A value outside a NumericUpDown's range throws, and the Catch reports it, leaving
            ' the later controls unset.
            NUD1.Value = STHon1
            NUD2.Value = ETHon1
            NUD3.Value = STHon2
            NUD4.Value = ETHon2

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged
        ' CheckedChanged can fire before Load adds the columns, and the count test avoids an index
        ' error then.
        If DGV1.Columns.Count > 3 Then DGV1.Columns(3).ReadOnly = Not CK1.Checked
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        ' Any error in DataSave jumps to ErrEnd, which reports it and keeps the form open.
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        DataSave()
        LBN1.Text = Honsuu
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, "本数/確率")
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "本数/確率")
    End Sub

    ''' <summary>
    ''' Takes the stock and odds shown, recomputes the game with CL_KEISAN_SOK and writes it to
    ''' KAKURITU.REC, as the first install does.
    ''' </summary>
    Friend Sub DataSave()
        Dim I As Integer
        ' Commits a cell still being edited so its value is read.
        DGV1.EndEdit()
        Kakhen1 = If(CK1.Checked, 1, 0)
        For I = 0 To Kind - 1
            With DGV1.Rows(I)
                ' CLng and CSng throw on a blank or non-numeric cell, which aborts the save before
                ' anything is written.
                KAK1(I) = CLng(.Cells(2).Value)
                ' Column 3 is read only when hand editing is on; otherwise KAK4 keeps its current
                ' value.
                If Kakhen1 <> 0 Then KAK4(I) = CSng(.Cells(3).Value)
                KAK_P1(I) = CSng(.Cells(4).Value)
                ATA_P1(I) = CLng(.Cells(5).Value)
                KAK_P2(I) = CSng(.Cells(6).Value)
                ATA_P2(I) = CLng(.Cells(7).Value)
                KAK_P3(I) = CSng(.Cells(8).Value)
                ATA_P3(I) = CLng(.Cells(9).Value)
                KAK_P4(I) = CSng(.Cells(10).Value)
                ATA_P4(I) = CLng(.Cells(11).Value)
            End With
        Next I
        SpKakType = If(OP1.Checked, 1, If(OP2.Checked, 2, 0))
        KaKuse2 = If(CK2.Checked, 1, 0)
        KaKuse3 = If(CK3.Checked, 1, 0)
        KaKuse4 = If(CK4.Checked, 1, 0)
        KaKuse5 = If(CK5.Checked, 1, 0)
        ' Stored as HH:mm:ss strings, so the date part is dropped.
        STime1 = DTP1.Value.ToString("HH:mm:ss")
        ETime1 = DTP2.Value.ToString("HH:mm:ss")
        STime2 = DTP3.Value.ToString("HH:mm:ss")
        ETime2 = DTP4.Value.ToString("HH:mm:ss")
        STHon1 = NUD1.Value
        ETHon1 = NUD2.Value
        STHon2 = NUD3.Value
        ETHon2 = NUD4.Value

        ' Must run after every value is copied and before DataSet writes, so the file holds the
        ' recomputed figures.
        Call CL_KEISAN_SOK() ''' 自動計算
        'ファイルに書き込む
        Call DataSet()
    End Sub

End Class
