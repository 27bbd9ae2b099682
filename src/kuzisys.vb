' Holds shared system-information and timer fields, plus three helpers: a delay loop that polls
' the millisecond counter while pumping window messages, a cut at a string's first terminator, and
' a search for an event sender in a control array.
Imports System.Runtime.InteropServices
Module kuzisys

    Public WinKey As String
    Public WinPid As String
    Public WinVer As String
    Public WinPro As String
    Public CmpBios As String
    Public InstDate As String
    Public WinDrvSpc As Decimal
    Public DemID As String
    Public IDST As String

    Public Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    Public nStart As Long
    Public nEnd As Long

    ''' <summary>
    ''' Returns True on both exits, after more than NM ms or once FcEnd is True. nStart and nEnd are
    ''' shared, so a nested call reached through DoEvents resets them.
    ''' </summary>
    Public Function TMwaitMM(ByVal NM As Long) As Boolean
        TMwaitMM = False
        nStart = timeGetTime

        Do
            nEnd = timeGetTime

            ' The count is 32-bit and wraps to 0 after about 49.7 days, so the difference is taken
            ' modulo 2^32.
            If ((nEnd - nStart) And &HFFFFFFFFL) > NM Then
                TMwaitMM = True
                Exit Do
            End If
            If FcEnd = True Then
                TMwaitMM = True
                Exit Do
            End If
            Application.DoEvents()

        Loop
    End Function

    ' "Chr(0)"までの文字列を取得する
    Function GetString(ByVal s As String, Optional ByVal eos As String = vbNullChar) As String
        ' For example, "abc" & vbNullChar & "xy" gives p = 4 and returns "abc".
        Dim p As Integer = InStr(s, eos) '"vbNullChar"を探す
        If p >= 1 Then
            Return Microsoft.VisualBasic.Left(s, p - 1)
        Else
            Return s
        End If
    End Function

    Class CtrlArr

        Public Shared Function GetIndex(ByVal sender As Object, ByVal objCtrl() As Object) As Integer

            Dim iLoopCnt As Integer
            Dim iCtrlCnt As Integer
            Dim i1 As Integer = 0

            '配列の最大添字を取得
            iCtrlCnt = UBound(objCtrl)

            '各要素と比較する
            For iLoopCnt = i1 To iCtrlCnt
                If sender Is objCtrl(iLoopCnt) Then
                    Return iLoopCnt
                End If
            Next iLoopCnt

            ' Reached only when no element matches: the loop leaves iLoopCnt at UBound + 1, so a
            ' three-element array returns 3.
            Return iLoopCnt


        End Function

    End Class


End Module
