' Collects operating system, disk, processor, board and product details through WMI into
' module-level fields, then condenses them into a machine identifier and checks a 23-character key
' against such an identifier. Get_WMI fills the SK_ and CK_ fields that SikiSet reads, so it is
' called first. SikiSet also sets OS_Level, which VolSet uses to pick a mixer command. SikiSet
' turns each value into one or two digits by summing character codes and joins them into two
' groups around a hyphen. It then appends a three-letter check from Sikiadd and stores the result
' in kuzisys.DemID, and UserIdCheck tests a key against such an identifier with modular digit
' sums.
Imports System
Imports System.Management
Module bbwmm
    Public SK_DiskSize, SK_DiskSerial, SK_Pname, SK_Pid As Object
    Public SK_BoadPrd, SK_BoadVer As Object
    Public SK_OSVER, SK_OSSerial, SK_OSInstDate As Object
    Public CK_Ositch1, CK_Ositch2 As String
    Public SK_Model, SK_Memry, SK_CID1, SK_CID2 As Object
    ''' <summary>
    ''' CL2 and CL1 hold the pieces SikiSet builds; only CL2 indexes 1 to 8 and CL1 indexes 1 to 3
    ''' are written here.
    ''' </summary>
    Public CL1(25) As String
    Public CL2(25) As String
    ''' <summary>
    ''' OS_Level is 0 until SikiSet runs, then 1 to 6 by OS caption; VolSet reads it.
    ''' </summary>
    Public OS_Level As Integer
    Public WMIST(1000) As String
    Private ht As New Hashtable()
    Public strComputerName As String
    Public strManufacturer As String
    Public strSystemType As String
    Public strTPM As String
    Public WMIMAX As Integer
    ''' <summary>
    ''' Each loop assigns fields from every returned instance, so for the OS, baseboard, product and
    ''' computer system queries the last instance's values remain; a property whose value is Nothing
    ''' raises an exception at ToString.
    ''' </summary>
    Public Sub Get_WMI()
        Dim no As ManagementObject
        Dim qms As ManagementObjectSearcher = New ManagementObjectSearcher()
        Dim qms2 As ManagementObjectSearcher = New ManagementObjectSearcher()
        Dim qms3 As ManagementObjectSearcher = New ManagementObjectSearcher()
        Dim qms4 As ManagementObjectSearcher = New ManagementObjectSearcher()
        Dim qms5 As ManagementObjectSearcher = New ManagementObjectSearcher()
        Dim qms6 As ManagementObjectSearcher = New ManagementObjectSearcher()
        qms.Query.QueryString = "SELECT * FROM Win32_OperatingSystem"
        Dim NOS As ManagementObjectCollection = qms.Get
        For Each no In NOS
            strComputerName = no("csname").ToString
            SK_OSVER = no("caption").ToString
            SK_OSSerial = no("serialnumber").ToString
            SK_OSInstDate = no("installdate").ToString
            CK_Ositch1 = no("systemdirectory").ToString
            CK_Ositch2 = no("windowsdirectory").ToString
        Next
        ' ml5 starts at 0 and reaches 1 after the first disk, so only the first logical disk
        ' returned is read.
        Dim ml5 As Short
        qms2.Query.QueryString = "Select * from Win32_LogicalDisk"
        Dim nde5 As ManagementObjectCollection = qms2.Get
        For Each no In nde5
            SK_DiskSize = no("size").ToString
            SK_DiskSerial = no("volumeserialnumber").ToString
            ml5 += 1
            If ml5 >= 1 Then
                Exit For
            End If
        Next
        ' As with the disks, only the first processor returned is read.
        Dim ml6 As Short
        qms3.Query.QueryString = "Select * from Win32_Processor"
        Dim nde6 As ManagementObjectCollection = qms3.Get
        For Each no In nde6
            SK_Pname = no("name").ToString
            SK_Pid = no("ProcessorId").ToString
            ml6 += 1
            If ml6 >= 1 Then
                Exit For
            End If
        Next
        qms4.Query.QueryString = "Select * from Win32_BaseBoard"
        Dim nde7 As ManagementObjectCollection = qms4.Get
        For Each no In nde7
            SK_BoadPrd = no("Product").ToString
            SK_BoadVer = no("Version").ToString
        Next
        qms5.Query.QueryString = "Select * from Win32_ComputerSystemProduct"
        Dim nde8 As ManagementObjectCollection = qms5.Get
        For Each no In nde8
            SK_CID1 = no("IdentifyingNumber").ToString
            SK_CID2 = no("UUID").ToString
        Next
        qms6.Query.QueryString = "SELECT * FROM Win32_ComputerSystem"
        Dim nde9 As ManagementObjectCollection = qms6.Get
        For Each no In nde9
            strManufacturer = no("manufacturer").ToString
            SK_Model = no("model").ToString
            SK_Memry = no("TotalPhysicalMemory").ToString
        Next
    End Sub
    Public Function VolSet() As Boolean
        ' Level 1 chooses the older mixer with its switch and level 2 or above the newer one; at
        ' level 0 VolSndNam is left as it was, and True is returned in every case.
        If OS_Level = 1 Then
            kzmain.VolSndNam = "\windows\system32\sndvol32.exe /s"
        End If
        If OS_Level >= 2 Then
            kzmain.VolSndNam = "\windows\system32\sndvol.exe"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns 0 when n1 equals the last digit of n2 to n6 summed, else -1; for 3, 4, 5, 6, 7, 1
    ''' the sum 23 ends in 3, giving 0.
    ''' </summary>
    Private Function MlCal2009(ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer) As Integer
        If n1 <> (n2 + n3 + n4 + n5 + n6) Mod 10 Then
            Return -1
        End If
        Return 0
    End Function
    Public Function SikiSet() As Boolean
        Dim mkn As String
        Dim s1, s2, s3, s4, s5, s6, s7, s8, s9, s10, s11, s12, s13, s14 As String
        Dim SDMS1, SDMS2, SDMS3 As String
        Dim SLX(6) As String
        Dim i As Integer
        Dim nk As Long
        s1 = "DiskSize:" & SK_DiskSize & vbCrLf
        s2 = "DiskSerial:" & SK_DiskSerial & vbCrLf
        s3 = "Pname:" & SK_Pname & vbCrLf
        s4 = "Pid:" & SK_Pid & vbCrLf
        s5 = "BoadPrd:" & SK_BoadPrd & vbCrLf
        s6 = "BoadVer:" & SK_BoadVer & vbCrLf
        s7 = "OSVER:" & SK_OSVER & vbCrLf
        s8 = "OSInstDate:" & SK_OSInstDate & vbCrLf
        s9 = "Ositch1:" & CK_Ositch1 & vbCrLf
        s10 = "Ositch2:" & CK_Ositch2 & vbCrLf
        s11 = "Model:" & SK_Model & vbCrLf
        s12 = "Memry:" & SK_Memry & vbCrLf
        s13 = "CID1:" & SK_CID1 & vbCrLf
        s14 = "CID2:" & SK_CID2 & vbCrLf
        mkn = "Serial:" & SK_OSSerial
        ' Tests run in order, so a later match overrides an earlier one; a caption matching none
        ' leaves CL2(1) empty, Val gives 0, and level 6 with "16" is used.
        If InStr(SK_OSVER, "Windows XP") > 0 Then
            OS_Level = 1
            CL2(1) = "11"
        End If
        If InStr(SK_OSVER, "Windows Vi") > 0 Then
            OS_Level = 2
            CL2(1) = "12"
        End If
        If InStr(SK_OSVER, "Windows 7") > 0 Then
            OS_Level = 3
            CL2(1) = "13"
        End If
        If InStr(SK_OSVER, "Windows 8") > 0 Then
            OS_Level = 4
            CL2(1) = "14"
        End If
        If InStr(SK_OSVER, "Windows 10") > 0 Then
            OS_Level = 5
            CL2(1) = "15"
        End If
        If Val(CL2(1)) = 0 Then
            OS_Level = 6
            CL2(1) = "16"
        End If
        ' Padding keeps two characters even for short input: size "512" gives "12", an empty size
        ' gives "00".
        CL2(2) = Right("00" & SK_DiskSize, 2)
        nk = 0
        ' Char codes are summed and the last two digits kept; "AB" gives 65 + 66 = 131, so "31".
        ' Trim removes the leading space Str adds to positive numbers.
        For i = 1 To Len(SK_Pname)
            nk += Asc(Mid(SK_Pname, i, 1))
        Next
        CL2(3) = Right("0000" & Trim(Str(nk)), 2)
        nk = 0
        For i = 1 To Len(SK_Model)
            nk += Asc(Mid(SK_Model, i, 1))
        Next
        CL2(4) = Right("0000" & Trim(Str(nk)), 2)
        nk = 0
        For i = 1 To Len(SK_Memry)
            nk += Asc(Mid(SK_Memry, i, 1))
        Next
        CL2(5) = Right("0000" & Trim(Str(nk)), 2)
        nk = 0
        For i = 1 To Len(SK_OSInstDate)
            nk += Asc(Mid(SK_OSInstDate, i, 1))
        Next
        CL2(6) = Right("0000" & Trim(Str(nk)), 2)
        nk = 0
        For i = 1 To Len(SK_OSSerial)
            nk += Asc(Mid(SK_OSSerial, i, 1))
        Next
        CL2(7) = Right("0000" & Trim(Str(nk)), 2)
        ' An OS serial whose code sum ends in 00, including an empty serial that sums to 0, makes
        ' SikiSet return False without setting DemID.
        If CL2(7) = "00" Then
            Return False
        End If
        nk = 0
        For i = 1 To Len(SK_BoadPrd)
            nk += Asc(Mid(SK_BoadPrd, i, 1))
        Next
        CL2(8) = Right("0000" & Trim(Str(nk)), 2)
        ' Only the last disk serial character counts; a letter there makes Val return 0, giving
        ' "0".
        CL1(1) = Trim(Str(Val(Right("0" & SK_DiskSerial, 1))))
        nk = 0
        For i = 1 To Len(SK_Pid)
            nk += Asc(Mid(SK_Pid, i, 1))
        Next
        ' Processor ID and CID1 contribute just the last digit of their code sums.
        CL1(2) = Right("0000" & Trim(Str(nk)), 1)
        nk = 0
        For i = 1 To Len(SK_CID1)
            nk += Asc(Mid(SK_CID1, i, 1))
        Next
        CL1(3) = Right("0000" & Trim(Str(nk)), 1)
        ' SDMS1 is six two-character pieces (12 characters) and SDMS2 is two two-character and
        ' three one-character pieces (7), so SDMS3 has 20 characters with the hyphen at position
        ' 13; the three check letters bring DemID to the 23 characters UserIdCheck requires.
        SLX(0) = CL2(1)
        SLX(1) = CL2(2)
        SLX(2) = CL2(3)
        SLX(3) = CL2(4)
        SLX(4) = CL2(5)
        SLX(5) = CL2(6)
        SDMS1 = SLX(0) & SLX(1) & SLX(2) & SLX(3) & SLX(4) & SLX(5)
        SLX(0) = CL2(7)
        SLX(1) = CL2(8)
        SLX(2) = CL1(1)
        SLX(3) = CL1(2)
        SLX(4) = CL1(3)
        SDMS2 = SLX(0) & SLX(1) & SLX(2) & SLX(3) & SLX(4)
        SDMS3 = SDMS1 & "-" & SDMS2
        kuzisys.DemID = SDMS3 & Sikiadd(SDMS3)
        Return True
    End Function
    ''' <summary>
    ''' Splits the first 18 characters into three interleaved strands (positions 1, 4 to 16; 2, 5 to
    ''' 17; 3, 6 to 18), sums each strand's char codes and maps the sum mod 26 onto A to Z; a strand
    ''' sum of 300 gives 300 mod 26 = 14, so "O".
    ''' </summary>
    Public Function Sikiadd(ByVal DM1) As String
        Dim dm As String
        Dim f1, f2, f3 As String
        Dim q1, q2, q3 As Long
        Dim ltemp As String
        Dim ltemp2 As String
        Dim ltemp3 As String
        Dim i As Integer

        ltemp = Mid(DM1, 1, 1) & Mid(DM1, 4, 1) & Mid(DM1, 7, 1) & Mid(DM1, 10, 1) & Mid(DM1, 13, 1) & Mid(DM1, 16, 1)
        ltemp2 = Mid(DM1, 2, 1) & Mid(DM1, 5, 1) & Mid(DM1, 8, 1) & Mid(DM1, 11, 1) & Mid(DM1, 14, 1) & Mid(DM1, 17, 1)
        ltemp3 = Mid(DM1, 3, 1) & Mid(DM1, 6, 1) & Mid(DM1, 9, 1) & Mid(DM1, 12, 1) & Mid(DM1, 15, 1) & Mid(DM1, 18, 1)
        For i = 1 To 6
            q1 = q1 + Asc(Mid(ltemp, i, 1))
            q2 = q2 + Asc(Mid(ltemp2, i, 1))
            q3 = q3 + Asc(Mid(ltemp3, i, 1))
        Next
        f1 = Chr(65 + q1 Mod 26)
        f2 = Chr(65 + q2 Mod 26)
        f3 = Chr(65 + q3 Mod 26)
        dm = f1 & f2 & f3
        Return dm
    End Function
    ''' <summary>
    ''' Returns False when n1 equals n2 mod 6, as for 2 and 14, and True otherwise.
    ''' </summary>
    Public Function MLCHEK1(ByVal n1 As Integer, ByVal n2 As Integer) As Boolean
        If n1 = n2 Mod 6 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' D1 supplies the digits and three letters the checks are computed from, and D2 is the key
    ''' tested; any length other than 23 for either gives False.
    ''' </summary>
    Public Function UserIdCheck(ByVal D1 As String, ByVal D2 As String) As Boolean
        Dim N1(23) As Integer
        Dim N2(23) As Integer
        Dim M1(23) As String
        Dim m2(23) As String
        Dim Dmx As String
        Dim SKS1 As Boolean
        Dim temp1, temp2 As Integer
        Dim temp3, temp11 As Long
        Dim i As Short
        SKS1 = False
        If (Len(D1) = 23) = False Or (Len(D2) = 23) = False Then
            Return SKS1
        End If
        ' Val yields 0 for a non-digit, so such a position counts as 0 in the sums below.
        For i = 1 To 12
            N1(i) = Val(Mid(D1, i, 1))
        Next
        ' Key position 2 stays a character because it is used both as a number (CDbl) and as a
        ' char code in the letter checks.
        M1(1) = Mid(D2, 1, 1)
        M1(2) = Mid(D2, 2, 1)
        For i = 3 To 12
            N2(i) = Val(Mid(D2, i, 1))
        Next
        M1(13) = Mid(D2, 13, 1)
        For i = 14 To 20
            N1(i) = Val(Mid(D1, i, 1))
            N2(i) = Val(Mid(D2, i, 1))
        Next
        M1(21) = Mid(D2, 21, 1)
        M1(22) = Mid(D2, 22, 1)
        M1(23) = Mid(D2, 23, 1)
        m2(21) = Mid(D1, 21, 1)
        m2(22) = Mid(D1, 22, 1)
        m2(23) = Mid(D1, 23, 1)
        ' During one fixed calendar window a single fixed key is accepted without the remaining
        ' checks.
        If Year(Now) = 2017 And (Month(Now) = 1 Or Month(Now) = 2) Then
            If D2 = "2017KZ555-DORLAVEL-KZ02" Then
                Return True
            End If
        End If
        If (M1(1) = "J") = False Then
            Return SKS1
        End If
        ' Every key digit must equal a modular sum of D1 digits, and some checks reuse earlier key
        ' digits (3, 7, 8), so failure on the first mismatch keeps the chain consistent; with D1
        ' digits 1, 2 and 4 at positions 1, 2 and 16, (1 + 2 + 4) mod 7 = 0, so key position 3
        ' must be 0.
        If N2(3) <> (N1(1) + N1(2) + N1(16)) Mod 7 Then
            Return SKS1
        End If
        If N2(4) <> (N2(3) + N1(4) + N1(17)) Mod 6 Then
            Return SKS1
        End If
        If N2(5) <> (N1(5) + N1(6)) Mod 5 Then
            Return SKS1
        End If
        If N2(6) <> (N1(6) + N1(18)) Mod 3 Then
            Return SKS1
        End If
        If N2(7) <> (N2(3) + N1(4) + N1(5) + N1(6) + N1(7)) Mod 10 Then
            Return SKS1
        End If
        If N2(8) <> (N2(3) + N1(5)) Mod 4 Then
            Return SKS1
        End If
        If N2(9) <> (N1(4) + N1(6)) Mod 7 Then
            Return SKS1
        End If
        If N2(10) <> (N1(14) + N1(15)) Mod 3 Then
            Return SKS1
        End If
        If N2(11) <> (N1(9) + N1(11)) Mod 8 Then
            Return SKS1
        End If
        If N2(12) <> (N1(10) + N1(12)) Mod 5 Then
            Return SKS1
        End If
        ' Key position 13 must be the hyphen, matching the identifier layout from SikiSet.
        If M1(13) <> "-" Then
            Return SKS1
        End If
        If N2(14) <> (N1(8) + N1(9) + N1(10)) Mod 7 Then
            Return SKS1
        End If
        If N2(15) <> (N2(7) + N1(14)) Mod 9 Then
            Return SKS1
        End If
        If N2(16) <> (N2(8) + N1(15)) Mod 4 Then
            Return SKS1
        End If
        If N2(17) <> (N2(7) + N1(9) + N1(11) + N1(15) + N1(17)) Mod 10 Then
            Return SKS1
        End If
        If N2(18) <> (N2(8) + N1(10) + N1(12) + N1(14) + N1(16) + N1(18)) Mod 10 Then
            Return SKS1
        End If
        ' CDbl raises an exception if key position 2 is not numeric.
        If N2(19) <> (N1(14) + N1(19) + CDbl(M1(2))) Mod 9 Then
            Return SKS1
        End If
        If N2(20) <> (N1(14) + N1(20) + CDbl(M1(2))) Mod 9 Then
            Return SKS1
        End If
        ' Weighted code sums of D1's last three letters plus key character 2 pick the expected key
        ' letters; for "ABC" and "5", temp1 = 447, temp2 = 451 and temp3 = 251, which mod 26 give
        ' 5, 9 and 17, so key positions 21 to 23 must read "FJR".
        temp1 = 3 * Asc(m2(21)) + 2 * Asc(m2(22)) + Asc(m2(23)) + Asc(M1(2))
        temp2 = Asc(m2(21)) + 2 * Asc(m2(22)) + 3 * Asc(m2(23)) + Asc(M1(2))
        temp3 = Asc(m2(21)) + Asc(m2(22)) + Asc(m2(23)) + Asc(M1(2))
        temp11 = temp1 + temp2 + temp3
        Dmx = Chr(65 + temp11 Mod 26) & "   " & Chr(65 + temp1 Mod 26) & Chr(65 + temp2 Mod 26) & Chr(65 + temp3 Mod 26)
        If M1(21) <> Chr(65 + temp1 Mod 26) Then
            Return SKS1
        End If
        If M1(22) <> Chr(65 + temp2 Mod 26) Then
            Return SKS1
        End If
        If M1(23) <> Chr(65 + temp3 Mod 26) Then
            Return SKS1
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the text before the first eos, a null character by default, or the whole string when
    ''' eos is absent; "abc", a null and "x" give "abc".
    ''' </summary>
    Public Function GetString(ByVal s As String, Optional ByVal eos As String = vbNullChar) As String
        Dim stringEndOffset As Long = InStr(s, eos)

        If stringEndOffset < 1 Then
            Return s
        Else
            Return Left(s, stringEndOffset - 1)
        End If
    End Function

End Module
