' Stand-in for the hardware-key driver wrapper (a USB key device and its driver, which this
' machine does not have). It answers as a machine with the driver installed and no key plugged
' in: the set-up calls succeed (0), and finding a unit, reading a cell and querying the key all
' answer NotFound. Nothing makes it find a key, so Sub Main always offers trial mode.
Public Class Superpro

    ''' <summary>The code every call that needs the key unit returns.</summary>
    Public Const NotFound As Short = 3

    Public Function RNBOsproFormatPacket(ByVal packetSize As Integer) As Short
        Return 0
    End Function

    Public Function RNBOsproInitialize() As Short
        Return 0
    End Function

    Public Function RNBOsproSetProtocol(ByVal protocol As Short) As Short
        Return 0
    End Function

    Public Function RNBOsproSetContactServer(ByVal serverName As String) As Short
        Return 0
    End Function

    Public Function RNBOsproFindFirstUnit(ByVal developerId As Integer) As Short
        Return NotFound
    End Function

    Public Function RNBOsproRead(ByVal cellAddress As Short, ByRef data As Integer) As Short
        Return NotFound
    End Function

    Public Function RNBOsproQuery(ByVal cellAddress As Short, ByVal queryData() As Byte, ByVal responseData() As Byte,
                                  ByRef levelOfProtection As Long, ByVal length As Integer) As Short
        Return NotFound
    End Function

End Class
