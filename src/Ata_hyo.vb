Public Class Ata_hyo

    Private Sub Ata_hyo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the saved game: each kind in use with its stock, drawn and left counts and the odds in
    ''' use, and the totals.
    ''' </summary>
    Private Sub Ata_hyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim X1 As Exception
        Try
            Call DataRead()

            For Each Col As String In New String() {"名称", "本数", "当選", "残り", "確率(%)"}
                DGV1.Columns.Add(Col, Col)
            Next
            DGV1.Columns(0).Width = 160
            For I = 0 To Kind - 1
                DGV1.Rows.Add(Kcnt1(I), KAK1(I), KAK2(I), KAK1(I) - KAK2(I), Format(KAK4(I) * 100, "0.00"))
            Next I
            LBN1.Text = Honsuu
            LBN2.Text = Honsuu - Zansuu
            LBN3.Text = Zansuu

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
