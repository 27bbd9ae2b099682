''' <summary>
''' A form that clears the draw data and shows the game's state. On load it uses Honsuu and Zansuu
''' to show one of three states: waiting, in progress with drawn/total counts, or finished. Ticking
''' CheckBox1 enables the clear button. Clearing resets the drawn counts and recomputes totals and
''' ratios, then clears the log when enabled, calls DataSet, confirms and closes.
''' </summary>
Public Class kz_sok
    Dim PlayName As String
    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click
        On Error GoTo ErrorHandler
        CL_KEISAN_SOK()
        If LogUse = True Then
            LogClr()
        End If
        DataSet()
        Dim X As Short
        X = MsgBox("データをクリアしました！", vbInformation, "抽選の初期化")

        Doplay = False
        LB1.Text = "(ｸﾘｱ済)"
        Me.Close()

        Return

ErrorHandler:
        X = MsgBox("データクリア時エラー！ " & vbCrLf & Err.Description, vbExclamation, "抽選の初期化")
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            CmdClr1.Enabled = True
        Else
            CmdClr1.Enabled = False
        End If
    End Sub

    Private Sub kz_sok_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub kz_sok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' When the remaining count equals the total, nothing has been drawn yet.
        If Honsuu = Zansuu Then
            LBNM.Text = "新規ゲーム待機中"
            LB1.Text = "(クリア済)"
        Else
            LBNM.Text = "ゲーム中 (" & CStr(Honsuu - Zansuu) & "/" & CStr(Honsuu) & ")"
            LB1.Text = ""
            If Zansuu = 0 Then
                LB1.Text = "(ゲーム終了)"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Zeroes all 16 drawn counts, then sums KAK1 and KAK2 over the first Kind entries, so Zansuu
    ''' ends equal to Honsuu.
    ''' </summary>
    Private Sub CL_KEISAN_SOK()
        Dim I As Integer
        For I = 0 To 15
            KAK2(I) = 0
        Next
        Dim II As Integer
        II = Kind - 1
        Dim WAKHON As Long, WAKZAN As Long
        Dim WAK3 As Single, WAK4 As Single
        WAKHON = 0
        WAKZAN = 0
        For I = 0 To II
            WAKHON = WAKHON + KAK1(I)
            WAKZAN = WAKZAN + KAK2(I)
        Next
        Honsuu = WAKHON
        Zansuu = WAKHON - WAKZAN
        For I = 0 To II
            ' With a zero total the ratios keep their old values, which also avoids dividing by
            ' zero.
            If Zansuu >= 1 Then
                ' Remaining share per kind: for KAK1 = {3,1} and nothing drawn, Zansuu is 4,
                ' giving 0.75 and 0.25.
                KAK3(I) = (KAK1(I) - KAK2(I)) / Zansuu
                If Kakhen1 = 0 Then
                    KAK4(I) = KAK3(I)
                End If
            End If
        Next
        WAK3 = 0
        WAK4 = 0
        For I = 0 To (II - 1)
            WAK3 = WAK3 + KAK3(I)
            WAK4 = WAK4 + KAK4(I)
        Next
        ' The last kind takes 1 minus the others' sum, so the ratios total exactly 1 despite
        ' Single rounding.
        KAK3(II) = 1 - WAK3
        KAK4(II) = 1 - WAK4
    End Sub
End Class
