''' <summary>
''' Checks the settings dialog opened from the main window's menu. The checked radio button decides
''' the stored file name and which field is enabled. Cancel keeps the old name, yet the remember box
''' takes effect without Ok.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Opens the Settings menu of the main window and lets choose fill in the dialog.
    ''' </summary>
    Private Shared Sub ChooseSettings(ByVal choose As Action(Of Form_Settings))
        Using main = OpenMain()
            ' The dialog, as the new window, is handed once to choose, which must end it by
            ' clicking a menu item.
            Modals.Run(AddressOf main.MenuItem1.PerformClick, Sub(f) choose(f))
        End Using
    End Sub

    <Theory>
    <InlineData(0, "typed.dat")>
    <InlineData(1, "\DestinatorApps\Destinator\Common\Favorites\MY FAVORITES.DAT")>
    <InlineData(2, "\DestinatorApps\Destinator\UserData\Favorites\MY FAVORITES.DAT")>
    Sub OkStoresTheChosenFileAndOnlyItsFieldIsEnabled(ByVal choice As Integer, ByVal expected As String)
        Dim enabled As Boolean() = Nothing
        ChooseSettings(Sub(s)
                           s.TB_Manually.Text = "typed.dat"
                           ' choice indexes the three radio buttons in the same order as the three
                           ' fields read below.
                           Dim radio = {s.RB_Manually, s.RB_Destinator_PN, s.RB_Destinator_6}(choice)
                           radio.Checked = True
                           enabled = {s.TB_Manually.Enabled, s.CB_Destinator_PN.Enabled, s.CB_Destinator_6.Enabled}
                           s.MenuItem1.PerformClick()
                       End Sub)
        ' Only the field at position choice may be enabled; for example, choice 1 gives False,
        ' True, False.
        Assert.Equal(Enumerable.Range(0, 3).Select(Function(i) i = choice), enabled)
        Assert.Equal(expected, G_Filename)
    End Sub

    <Fact>
    Sub CancelKeepsTheFileButRememberAppliesAtOnce()
        Dim remember As Boolean
        ChooseSettings(Sub(s)
                           s.TB_Manually.Text = "other.dat"
                           ' Flipping whatever state the box starts in keeps the result
                           ' independent of earlier runs.
                           remember = Not s.CB_RememberCoordinates.Checked
                           s.CB_RememberCoordinates.CheckState = If(remember, CheckState.Checked, CheckState.Unchecked)
                           s.MenuItem2.PerformClick()
                       End Sub)
        Assert.Equal("favorites.dat", G_Filename)
        Assert.Equal(remember, G_RememberCoordinates)
    End Sub
End Class
