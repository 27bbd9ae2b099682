''' <summary>
''' Edits a set of shared settings through a dialog. On load it calls KanriRead, then copies the
''' shared values into track bars, their labels and option buttons. Scrolling a bar rewrites its
''' label. On confirmation, CmdUpdate_Click reads the numbers back from the labels rather than the
''' bars, maps the option buttons to flags and a mode, calls KanriSet and closes the form.
''' </summary>
Public Class kza_kan
	Private Sub kza_kan_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		' Disposes the form as soon as it closes, so a new instance is needed to show the dialog
		' again.
		Me.Dispose()
	End Sub

	Private Sub kza_kan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			' KanriRead runs before any shared value is copied into the controls below.
			KanriRead()

			PIC1.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/go.ico")
			PIC2.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/stop.ico")
   
            ' A value outside a bar's Minimum..Maximum throws; the Catch then shows the message,
            ' and every later control assignment is skipped.
            TrackBar1.Value = StpTime
            TrackBar2.Value = FrzTime

            TrackBar3.Value = RehTime
            TrackBar4.Value = FrhTime

   
            LBN1.Text = StpTime
            LBN2.Text = FrzTime

   
            LBN3.Text = RehTime
            LBN4.Text = FrhTime

			If SndUse = True Then
                OPA1.Checked = True
            Else
                OPA2.Checked = True
            End If

			If KeyStpUse = True Then
                OPC2.Checked = True
            Else
                OPC1.Checked = True
            End If

			If MSRight = True Then
                OPG1.Checked = True
            Else
                OPG2.Checked = True
            End If

			LBN5.Text = CStr(RchUpPtr)
			LBN6.Text = CStr(RchSyu)
			LBN7.Text = CStr(100 - RchSyu)
			TR8.Value = RchUpPtr
			TR9.Value = RchSyu


			' A mode outside 0 to 5 leaves every OPE button in its designer state.
			Select Case KidouMode
				Case 0
					OPE1.Checked = True
				Case 1
                    OPE2.Checked = True
				Case 2
                    OPE3.Checked = True
				Case 3
                    OPE4.Checked = True
				Case 4
                    OPE5.Checked = True
				Case 5
                    OPE6.Checked = True
            End Select


		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
		End Try
	End Sub

	Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click

		On Error GoTo UPD_ERR

		Dim NG As Short
        Dim msg As String = "設定を登録しますか？"
        NG = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")

        ' MsgBox returns 6 for Yes; any other answer exits and leaves all settings unchanged.
        If NG <> 6 Then Exit Sub

        ' Values are taken from the labels, which the Scroll handlers keep equal to the bars. If a
        ' label fails conversion, control jumps to UPD_ERR. Settings assigned before that point
        ' stay changed, and KanriSet is not called.
        StpTime = CInt(LBN1.Text)
        FrzTime = CInt(LBN2.Text)
        RehTime = CInt(LBN3.Text)
        FrhTime = CInt(LBN4.Text)
        RchUpPtr = CShort(LBN5.Text)
        RchSyu = CShort(LBN6.Text)

        If OPA1.Checked = True Then
            SndUse = True
        Else
            SndUse = False
        End If

        If OPC1.Checked = True Then
            KeyStpUse = False
        Else
            KeyStpUse = True
        End If

        If OPG1.Checked = True Then
            MSRight = True
        Else
            MSRight = False
        End If

		' These checks are independent; if no OPE button is checked, kzmain.KidouMode keeps its
		' previous value.
		If OPE1.Checked = True Then
			kzmain.KidouMode = 0
		End If
		If OPE2.Checked = True Then
			kzmain.KidouMode = 1
		End If
		If OPE3.Checked = True Then
			kzmain.KidouMode = 2
		End If
		If OPE4.Checked = True Then
			kzmain.KidouMode = 3
		End If
		If OPE5.Checked = True Then
			kzmain.KidouMode = 4
		End If
		If OPE6.Checked = True Then
			kzmain.KidouMode = 5
		End If

		' KanriSet is called only after every shared value above has been assigned.
		KanriSet()
        NG = MsgBox("登録しました！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "環境設定")
        Me.Close()
Exit Sub
UPD_ERR:
        ' The error path reports the message and leaves the form open.
        NG = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "環境設定")

	End Sub

	Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
		LBN1.Text = CStr(TrackBar1.Value)
	End Sub

	Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
		LBN2.Text = CStr(TrackBar2.Value)
	End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        LBN3.Text = CStr(TrackBar3.Value)
    End Sub

	Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
		LBN4.Text = CStr(TrackBar4.Value)
	End Sub

	Private Sub OPF1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub


	Private Sub TR8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR8.Scroll
		LBN5.Text = CStr(TR8.Value)
	End Sub

	Private Sub TR9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR9.Scroll
		LBN6.Text = CStr(TR9.Value)
		' LBN7 shows the complement to 100; for example, 30 shows 70. It is display only and is
		' not saved.
		LBN7.Text = CStr(100 - TR9.Value)
	End Sub
 
End Class
