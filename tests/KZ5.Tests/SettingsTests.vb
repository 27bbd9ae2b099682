''' <summary>KANKYOU.REC and KAKURITU.REC round trips through the program's own save and load.</summary>
Public Class SettingsTests

    <Fact>
    Public Sub KanriSetThenKanriReadKeepsTheSettings()
        kzmain.Kind = 4
        kzmain.Kcnt1(3) = "特賞"
        kzmain.DINT9 = 7
        kzmain.SNDX(2) = "/tmp/other.wav"
        kzmain.KanriSet()
        kzmain.Kind = 0 : kzmain.Kcnt1(3) = "" : kzmain.DINT9 = 0 : kzmain.SNDX(2) = ""
        kzmain.KanriRead()
        Assert.Equal(4, kzmain.Kind)
        Assert.Equal("特賞", kzmain.Kcnt1(3))
        Assert.Equal(7, kzmain.DINT9)
        Assert.Equal("/tmp/other.wav", kzmain.SNDX(2))
    End Sub

End Class
