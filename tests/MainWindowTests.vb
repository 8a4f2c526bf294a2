Public Class MainWindowTests
    <Fact>
    Sub FirstStartShowsSettingsBeforeMainWindow()
        Registry.CurrentUser.DeleteSubKeyTree("DestiPatcher", False)
        Dim seen As New List(Of String)
        Modals.Run(AddressOf Form_Main.Main, Sub(f)
                                                 seen.Add(f.Name)
                                                 f.Close()
                                             End Sub)
        Assert.Equal({"Form_Settings", "Form_Main"}, seen)
    End Sub
End Class
