''' <summary>The start: the menu and the other forms with designer resources are created.</summary>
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

End Class
