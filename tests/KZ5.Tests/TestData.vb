''' <summary>
''' Writes KANKYOU.REC and KAKURITU.REC in the program folder with the program's own save code,
''' from the default values of KanriInit, whose dialogs a test cannot answer.
''' </summary>
Friend Module TestData

    Sub WriteSettings()
        kzmain.Col_Win_Name = "MS UI Gothic"
        kzmain.HyoInt = 20 : kzmain.HyoReach = 20
        kzmain.DINT1 = 20 : kzmain.DINT2 = 10 : kzmain.DINT3 = 5
        kzmain.DINT9 = 10 : kzmain.DINT10 = 10 : kzmain.GInt4 = 20 : kzmain.GReach4 = 20
        kzmain.SNDX(0) = "start.wav" : kzmain.SNDX(1) = "bighit1.wav" : kzmain.SNDX(2) = "atari.wav"
        kzmain.SNDX(3) = "fail.wav" : kzmain.SNDX(4) = "reach.wav" : kzmain.SNDX(5) = ""
        For i As Integer = 0 To 8
            kzmain.BCK1(i) = 8388608 : kzmain.FCK1(i) = 16777215
        Next
        kzmain.Kind = 6
        For i As Integer = 0 To 15
            kzmain.Kcnt1(i) = If(i < 6, (i + 1) & "等", "")
            kzmain.Kcnt2(i) = 1 : kzmain.Kcnt3(i) = False : kzmain.Kcnt4(i) = True
        Next
        kzmain.GmType = 6
        kzmain.GamUpd3 = True : kzmain.Gamupd5 = True
        kzmain.DisPlayMode = False : kzmain.DisPlayModeDataFlg = False
        kzmain.LogUse = False : kzmain.KidouMode = 0
        kzmain.UpGamUse = False : kzmain.UpGamFnm = "" : kzmain.BackGamUse = False : kzmain.BackGamFnm = ""
        kzmain.TstTryFlg = False : kzmain.LastAt = False
        kzmain.KanriSet()
    End Sub

    ''' <summary>A game with these stock counts, one kind each, and the real odds in use.</summary>
    Sub WriteGame(ParamArray stock() As Long)
        kzmain.Kind = stock.Length
        For i As Integer = 0 To 15
            kzmain.KAK1(i) = If(i < stock.Length, stock(i), 0)
            kzmain.KAK_P1(i) = 0 : kzmain.KAK_P2(i) = 0 : kzmain.KAK_P3(i) = 0 : kzmain.KAK_P4(i) = 0
            kzmain.ATA_P1(i) = 0 : kzmain.ATA_P2(i) = 0 : kzmain.ATA_P3(i) = 0 : kzmain.ATA_P4(i) = 0
        Next
        kzmain.Kakhen1 = 0 : kzmain.SpKakType = 0
        kzmain.KaKuse2 = 0 : kzmain.KaKuse3 = 0 : kzmain.KaKuse4 = 0 : kzmain.KaKuse5 = 0
        kzmain.CL_KEISAN_SOK()
        kzmain.DataSet()
    End Sub

    Function ProgramFile(ByVal name As String) As String
        Return Path.Combine(My.Application.Info.DirectoryPath, name)
    End Function

    ''' <summary>
    ''' Runs action, closing every message box that it opens, or pressing its first button (OK, Yes);
    ''' a box with the caption refuse gets its last button (No).
    ''' </summary>
    Sub AnswerMessageBoxes(ByVal action As Action, Optional ByVal pressFirst As Boolean = False, Optional ByVal refuse As String = Nothing)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Not box.GetType().Name.Contains("MessageBox") Then Continue For
                                        Dim buttons As IEnumerable(Of Button) = box.Controls.OfType(Of Button)()
                                        If box.Text = refuse Then
                                            buttons.Last().PerformClick()
                                        ElseIf pressFirst Then
                                            buttons.First().PerformClick()
                                        Else
                                            box.Close()
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Try
            action()
        Finally
            answer.Dispose()
        End Try
    End Sub

    ''' <summary>A plain picture of the given size in the program folder.</summary>
    Function Picture(ByVal name As String, ByVal width As Integer, ByVal height As Integer) As String
        Dim file As String = ProgramFile(name)
        Using bmp As New Bitmap(width, height)
            bmp.Save(file, Imaging.ImageFormat.Bmp)
        End Using
        Return file
    End Function

End Module
