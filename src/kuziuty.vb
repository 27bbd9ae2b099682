''' <summary>
''' Plays sound SNDX(NM) unless CntiStp is set, SndUse is off or NM is 5 or more. Also compares the
''' stored screen size with the current one and rescales before ending the program.
''' </summary>
Module kuziuty

    Public Sub SndGO(ByVal NM As Integer)


        On Error GoTo WAV_ERR

        If CntiStp = True Then
            Return
        End If

        If NM >= 5 Then
            Return
        End If

        If SndUse = True Then

            ' Background mode returns at once. A failure jumps to WAV_ERR, which shows the file
            ' path and error text.
            My.Computer.Audio.Play(SNDX(NM), AudioPlayMode.Background)

        End If
        Exit Sub
WAV_ERR:
        MsgBox(SNDX(NM) & " : " & Err.Description)
        Exit Sub

    End Sub

    Public Sub SndSTP()
        If SndUse = True Then
            My.Computer.Audio.Stop()
        End If
    End Sub

    Public Sub GamenHWChek()

        Dim ii As Long
        画面変更 = False

        If BS_GAM_W <> GetSystemMetrics(SM_CXSCREEN) Then 画面変更 = True
        If BS_GAM_H <> GetSystemMetrics(SM_CYSCREEN) Then 画面変更 = True

        If 画面変更 = True Then
            KanriSet()
            ii = MsgBox("解像度が変わりました。" & vbCrLf & "ドラムデータの解像度を画面に合わせます。", MsgBoxStyle.Information, "解像度変更")

            kzd402_gamset.ShowDialog()
            ' End follows this message, so the process stops and the caller never resumes.
            ii = MsgBox("ソフトウェアを再起動してください。", MsgBoxStyle.Information, "解像度変更")
            End
        End If

    End Sub
End Module
