Public Class k_tr2

    Private Sub k_tr2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub k_tr2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CB1.Items.AddRange(New String() {"通常確率", "特別確率1", "特別確率2", "特別確率3", "特別確率4"})
        CB1.SelectedIndex = 0
        DGV1.Columns.Add("Namae", "名称")
        DGV1.Columns.Add("Kaisu", "回数")
        DGV1.Columns.Add("Wariai", "割合(%)")
        DGV1.Columns(0).Width = 200
    End Sub

    Private Sub CmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRun.Click
        Dim X1 As Exception
        Try
            Me.Cursor = Cursors.WaitCursor
            TryRun()
        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "シュミレ－ション")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Makes the chosen number of trial draws through 確率ADJ with the chosen odds table, each from
    ''' the saved game: display mode without data saving keeps KAKURITU.REC as it is. The switches
    ''' are put back afterwards, also after an error.
    ''' </summary>
    Friend Sub TryRun()
        Dim I As Integer
        Dim Cnt(15) As Long
        Dim SaveMode As Boolean = DisPlayMode
        Dim SaveData As Boolean = DisPlayModeDataFlg
        Dim SaveTry As Boolean = TstTryFlg
        Try
            DisPlayMode = True
            DisPlayModeDataFlg = False
            TstTryFlg = True
            ' 0 is the normal odds KAK4; 2 to 5 are the special tables KAK_P1 to KAK_P4.
            PubUseRND = If(CB1.SelectedIndex = 0, 0, CB1.SelectedIndex + 1)
            For I = 1 To NUD1.Value
                Call 確率ADJ()
                Cnt(SDX) += 1
            Next I
        Finally
            DisPlayMode = SaveMode
            DisPlayModeDataFlg = SaveData
            TstTryFlg = SaveTry
        End Try

        DGV1.Rows.Clear()
        For I = 0 To Kind - 1
            DGV1.Rows.Add(Kcnt1(I), Cnt(I), Format(100 * Cnt(I) / NUD1.Value, "0.00"))
        Next I
    End Sub

End Class
