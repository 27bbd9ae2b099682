''' <summary>The draw rules that every draw screen rests on: kz_pub.確率ADJ over KAKURITU.REC.</summary>
Public Class DrawTests

    Public Sub New()
        TestData.WriteSettings()
        kzmain.TyuSyu = 1
    End Sub

    <Fact>
    Public Sub EachDrawUsesOneTicketAndIsSaved()
        ' The game holds 30 tickets in six kinds.
        TestData.WriteGame(1, 2, 5, 5, 7, 10)
        kz_pub.確率ADJ()
        Dim drawn As Integer = kz_pub.SDX
        kzmain.DataRead()
        Assert.Equal(30L, kzmain.Honsuu)
        Assert.Equal(29L, kzmain.Zansuu)
        Assert.Equal(1L, kzmain.KAK2(drawn))
        ' One draw leaves Honsuu at 30, cuts Zansuu to 29 and counts 1 against the drawn kind
        ' only.
        Assert.Equal(1L, kzmain.KAK2.Sum())
    End Sub

    <Fact>
    Public Sub OnlyKindsWithStockLeftAreDrawn()
        ' The stocks are 2, 0, 0 and 3, so five draws use every ticket, and kinds 1 and 2 are
        ' never drawn.
        TestData.WriteGame(2, 0, 0, 3)
        For i As Integer = 1 To 5
            kz_pub.確率ADJ()
        Next
        kzmain.DataRead()
        Assert.Equal(New Long() {2, 0, 0, 3}, kzmain.KAK2.Take(4).ToArray())
        Assert.Equal(0L, kzmain.Zansuu)
    End Sub

    <Fact>
    Public Sub LastKindTakesTheRemainderOfHandEnteredOdds()
        kzmain.Kind = 3
        kzmain.KAK1(0) = 1 : kzmain.KAK1(1) = 1 : kzmain.KAK1(2) = 8
        kzmain.Kakhen1 = 1
        ' The last kind's hand-entered 0.9 is replaced by the remainder 1 - 0.5 - 0.25 = 0.25.
        ' KAK3(2) is 8 of the 10 tickets, 0.8.
        kzmain.KAK4(0) = 0.5F : kzmain.KAK4(1) = 0.25F : kzmain.KAK4(2) = 0.9F
        kzmain.CL_KEISAN_SOK()
        Assert.Equal(0.5F, kzmain.KAK4(0))
        Assert.Equal(0.25F, kzmain.KAK4(1))
        Assert.Equal(0.25F, kzmain.KAK4(2))
        Assert.Equal(0.8F, kzmain.KAK3(2), 5)
    End Sub

    <Fact>
    Public Sub ReachPartnersDifferFromTheDrawnKind()
        TestData.WriteGame(5, 5, 5, 5)
        ' With these settings every one of the ten draws must give StpReachsyu 2 and three
        ' different kinds in SDX, SDX2 and SDX3.
        kz_pub.RchUpPtr = 100 : kz_pub.RchSyu = 0
        For i As Integer = 1 To 10
            kz_pub.確率ADJ()
            Assert.Equal(2S, kz_pub.StpReachsyu)
            Assert.NotEqual(kz_pub.SDX, kz_pub.SDX2)
            Assert.NotEqual(kz_pub.SDX, kz_pub.SDX3)
            Assert.NotEqual(kz_pub.SDX2, kz_pub.SDX3)
        Next
    End Sub

    <Fact>
    Public Sub TimeWindowUsesItsTable()
        TestData.WriteGame(5, 5, 5, 5)
        kzmain.SpKakType = 1 : kzmain.KaKuse2 = 1
        ' The window covers the whole day, so the time table applies to every draw. DataSet stores
        ' it before drawing, and kind 2 is expected each time.
        kzmain.STime1 = "00:00:00" : kzmain.ETime1 = "23:59:59"
        kzmain.KAK_P1(2) = 1 : kzmain.ATA_P1(2) = 5
        kzmain.DataSet()
        For i As Integer = 1 To 3
            kz_pub.確率ADJ()
            Assert.Equal(2, kz_pub.SDX)
        Next
    End Sub

    <Fact>
    Public Sub DrawNumberRangeUsesItsTableOnlyInside()
        TestData.WriteGame(5, 5, 5, 5)
        kzmain.SpKakType = 2 : kzmain.KaKuse4 = 1
        kzmain.STHon1 = 2 : kzmain.ETHon1 = 3
        kzmain.KAK_P3(1) = 1 : kzmain.ATA_P3(1) = 5
        kzmain.DataSet()
        Dim drawn As New List(Of Integer)
        For i As Integer = 1 To 8
            kz_pub.確率ADJ()
            drawn.Add(kz_pub.SDX)
        Next
        ' The list is zero-based, so drawn(1) and drawn(2) are draws 2 and 3, the range STHon1 to
        ' ETHon1, where the table gives kind 1.
        Assert.Equal(1, drawn(1))
        Assert.Equal(1, drawn(2))
        Assert.True(drawn.Where(Function(kind) kind = 1).Count() < 8)
    End Sub

    <Fact>
    Public Sub AtaCapStopsTheTableGivingTheKind()
        TestData.WriteGame(5, 5, 5, 5)
        kzmain.SpKakType = 2 : kzmain.KaKuse4 = 1
        kzmain.STHon1 = 1 : kzmain.ETHon1 = 2
        kzmain.KAK_P3(0) = 1 : kzmain.ATA_P3(0) = 1
        kzmain.DataSet()
        kz_pub.確率ADJ()
        Assert.Equal(0, kz_pub.SDX)
        ' Draw 2 is still inside the range, but kind 0 has reached its cap of 1, and the test
        ' expects kind 3 instead.
        kz_pub.確率ADJ()
        Assert.Equal(3, kz_pub.SDX)
    End Sub

End Class
