''' <summary>
''' Checks the start-up order and the About box text.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub FirstStartShowsSettingsBeforeMainWindow()
        ' Removing the key makes this a first start, so the settings dialog must appear and be
        ' closed before the main window shows.
        Registry.CurrentUser.DeleteSubKeyTree("DestiPatcher", False)
        Dim seen As New List(Of String)
        Modals.Run(AddressOf Form_Main.Main, Sub(f)
                                                 seen.Add(f.Name)
                                                 f.Close()
                                             End Sub)
        Assert.Equal({"Form_Settings", "Form_Main"}, seen)
    End Sub

    <Fact>
    Sub AboutShowsNameAuthorAndVersion()
        Using main = OpenMain()
            Dim shown = Modals.Run(AddressOf main.MenuItem2.PerformClick)
            Assert.Equal({"DestiPatcher by RenveRo" & vbCrLf & "Version 0.5"}, shown)
        End Using
    End Sub
End Class
