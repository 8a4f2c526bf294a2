''' <summary>
''' Checks that closing the main window stores settings under the current user's registry key and
''' that a new window reads them back. The degrees come back only when remembering coordinates is
''' on. Closing without a file name reports an error.
''' </summary>
Public Class KeepSettingsTests
    <Theory>
    <InlineData(True, "52")>
    <InlineData(False, "0")>
    Sub ClosingSavesSettingsAndNextStartReadsThem(ByVal remember As Boolean, ByVal latitude As String)
        Using main = OpenMain("kept.dat")
            G_RememberCoordinates = remember
            main.Latitude.Degrees = "52"
            main.Close()
        End Using
        Assert.Equal("52", Registry.CurrentUser.OpenSubKey("DestiPatcher").GetValue("LatitudeDegrees"))
        ' Cleared so the check below proves the name came back from the registry.
        G_Filename = Nothing
        Using main As New Form_Main
            main.Show()
            Assert.Equal("kept.dat", G_Filename)
            Assert.Equal(remember, G_RememberCoordinates)
            Assert.Equal(latitude, main.Latitude.Degrees)
        End Using
    End Sub

    <Fact>
    Sub ClosingWithoutFileNameReportsError()
        Using main = OpenMain()
            G_Filename = Nothing
            Assert.Equal({"Error while saving settings!"}, Modals.Run(AddressOf main.Close))
        End Using
    End Sub
End Class
