''' <summary>The start: the menu and the other forms with designer resources are created, and the game shipped beside them.</summary>
Public Class StartTests

    <Fact>
    Public Sub FormsWithResourcesAreCreated()
        Using menu As New kmenu
            Assert.NotNull(menu.MN101.Image)
            Assert.NotNull(menu.BackgroundImage)
            Assert.NotNull(menu.Icon)
        End Using
        Using version As New kz_ver
            Assert.NotNull(version.PIC1.BackgroundImage)
        End Using
        Using action As New kza_kan
            Assert.NotNull(action.PIC2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ShippedGameIsTheOneTheFirstInstallWrites()
        TestData.WriteSettings()
        ' DataInit's message boxes are closed unanswered, so the first-install path runs without a
        ' user.
        TestData.AnswerMessageBoxes(Sub() kzmain.DataInit())
        kzmain.DataRead()
        Assert.Equal(kzmain.KAK1.Sum(), kzmain.Honsuu)
        Assert.Equal(30L, kzmain.Zansuu)
        kzmain.CL_KEISAN_SOK()
        ' Recomputing and saving the loaded game must reproduce the shipped KAKURITU.REC text
        ' exactly; the relative path climbs five folders from the test output folder to
        ' src/assets.
        kzmain.DataSet()
        Dim shipped As String = Path.Combine(My.Application.Info.DirectoryPath, "../../../../../src/assets/KAKURITU.REC")
        Assert.Equal(File.ReadAllText(shipped), File.ReadAllText(TestData.ProgramFile("KAKURITU.REC")))
    End Sub

End Class
