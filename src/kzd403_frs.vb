''' <summary>
''' Edits three settings held in shared variables (GInt4, GReach4 and DINT9) through the track bars
''' TR1, TR2 and TR9. Load fills the variables with KanriRead, then copies them into the value
''' labels and then into the bars, and each Scroll handler keeps its label in step with its bar. The
''' update button asks for confirmation, copies the bar values back through DataSave, saves them
''' with KanriSet and closes the dialog. Each test button passes one unsaved bar value to KZ_M4
''' through a Tst variable and a flag, then shows KZ_M4 modally.
''' </summary>
Public Class kzd403_frs
    ''' <summary>
    ''' Receives every MsgBox result, but the only answer ever tested is the confirmation, which is
    ''' checked against vbYes.
    ''' </summary>
    Private LockNo As Short   'ロックナンバー

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        ' An error raised in DataSave jumps to ErrEnd, which shows Err.Description and skips
        ' Me.Close, so the dialog stays open with its unsaved values.
        On Error GoTo ErrEnd
        LockNo = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If LockNo <> vbYes Then Exit Sub

        DataSave()
        LockNo = MsgBox("登録しました！", MsgBoxStyle.Information, "設定4‐動作")
        Me.Close()
        Exit Sub
ErrEnd:
        LockNo = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "設定4‐動作")
    End Sub

    ''' <summary>
    ''' Takes the drum speeds and the flash interval shown and writes them to KANKYOU.REC.
    ''' </summary>
    Friend Sub DataSave()
        GInt4 = TR1.Value
        GReach4 = TR2.Value
        DINT9 = TR9.Value
        'ファイルに書き込む
        KanriSet()
    End Sub

    Private Sub TR1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR1.Scroll
        LBN1.Text = TR1.Value
    End Sub

    Private Sub TR2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR2.Scroll
        LBN2.Text = TR2.Value
    End Sub

    Private Sub TR9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR9.Scroll
        LB3.Text = TR9.Value & "/100 秒"
    End Sub

    Private Sub kzd403_frs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub kzd403_frs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim X1 As Exception
        ' The labels are filled before the bars. If a stored value lies outside a bar's Minimum to
        ' Maximum range, that TrackBar throws: the labels already show the stored values, and the
        ' remaining bars keep their previous values.
        Try
            '登録データ読込み
            Call KanriRead()

            'ラベル（数値表示用）データ取り込み
            LBN1.Text = GInt4
            LBN2.Text = GReach4
            LB3.Text = DINT9 & "/100秒"

            'トラックバー（数値表示用）データ取り込み
            TR1.Value = GInt4
            TR2.Value = GReach4
            TR9.Value = DINT9

        Catch X1
            MsgBox(X1.Message, MsgBoxStyle.Critical, "LOAD ERR")
        End Try
    End Sub

    Private Sub CmdTst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst1.Click
        ' The test runs with the current unsaved trackbar value, passed through the Tst variable.
        ' The saved setting is left unchanged.
        FlgTst41 = True
        TstGint4 = TR1.Value
        KZ_M4.ShowDialog()
    End Sub

    Private Sub CmdTst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst2.Click
        FlgTst42 = True
        TstGreach4 = TR2.Value
        KZ_M4.ShowDialog()
    End Sub

    Private Sub CmdTst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst9.Click
        FlgTst4 = True
        TstGint9 = TR9.Value
        KZ_M4.ShowDialog()
    End Sub

End Class
