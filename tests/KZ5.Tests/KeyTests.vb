''' <summary>The hardware-key chain against the key stand-in, and the input rules it rests on.</summary>
Public Class KeyTests

    <Fact>
    Public Sub KeyChainStopsAtFindingTheUnitAndTheRecheckFails()
        Assert.Equal(5S, Superkeyut.KuziraKey("HardKey"))
        Assert.Contains("FindFirstUnit failed!", Superkeyut.KeyMsg)
        Assert.True(Superkeyut.KuziraDousaKey("Keyチェック"))
    End Sub

    <Fact>
    Public Sub IsValidDataChecksEmptyLengthAndHex()
        Dim value As Integer = 0
        ' Return codes: 1 for empty, 2 for longer than the limit of 4, 3 for a non-hex character,
        ' and 0 when valid, with the value parsed as hex.
        Assert.Equal(1S, Superkeyut.isValidData("", 4, value))
        Assert.Equal(2S, Superkeyut.isValidData("12345", 4, value))
        Assert.Equal(3S, Superkeyut.isValidData("XZ", 4, value))
        Assert.Equal(0S, Superkeyut.isValidData("35DC", 4, value))
        Assert.Equal(&H35DC, value)
    End Sub

    <Fact>
    Public Sub IsValidQueryDataChecksLengthParityAndHex()
        Assert.Equal(1S, Superkeyut.isValidQueryData(""))
        ' Query data must be exactly eight hex characters: six or nine give 2, and the G gives 3.
        Assert.Equal(2S, Superkeyut.isValidQueryData("070707"))
        Assert.Equal(2S, Superkeyut.isValidQueryData("070707070"))
        Assert.Equal(3S, Superkeyut.isValidQueryData("0707070G"))
        Assert.Equal(0S, Superkeyut.isValidQueryData("07070707"))
    End Sub

    <Fact>
    Public Sub QueryBytesAndResponseHexRoundTrip()
        ' Mixed case is accepted on input, and ConvertResponse writes upper case.
        Dim bytes As Byte() = Superkeyut.ConvertQueryData("7fA03c01")
        Assert.Equal(New Byte() {&H7F, &HA0, &H3C, &H1}, bytes)
        Assert.Equal("7FA03C01", Superkeyut.ConvertResponse(bytes))
    End Sub

    <Fact>
    Public Sub IntToHexWritesLowDigitFirstWithMinimumLength()
        ' Digits are written lowest first and padded to the minimum: 31 is hex 1F, written as
        ' "F1", and 256 is hex 100, written as "001".
        Assert.Equal("A0", Superkeyut.IntToHex(10, 2))
        Assert.Equal("00", Superkeyut.IntToHex(0, 2))
        Assert.Equal("F1", Superkeyut.IntToHex(31, 2))
        Assert.Equal("001", Superkeyut.IntToHex(256, 2))
    End Sub

    <Fact>
    Public Sub SikiaddDerivesThreeCheckLetters()
        ' Groups of every third character: "1111-1" sums 5*49+45=290, 290 mod 26 = 4 -> "E";
        ' "222222" sums 300 -> 14 -> "O"; "333333" sums 306 -> 20 -> "U".
        Assert.Equal("EOU", bbwmm.Sikiadd("123123123123-23123"))
    End Sub

End Class
