Imports System.Reflection

''' <summary>
''' Checks the name box. Focus turns the on-screen keyboard on and clears the default text, and
''' leaving turns it off. On KeyUp, letters at the start or after a space become capitals.
''' </summary>
Public Class TextBoxTests
    <Fact>
    Sub FocusShowsKeyboardAndClearsDefaultText()
        Using main = OpenMain()
            G_InputPanel.Enabled = False
            main.TB_Name.Focus()
            Assert.True(G_InputPanel.Enabled)
            Assert.Equal("", main.TB_Name.Text)
            main.DoIt.Focus()
            Assert.False(G_InputPanel.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Each key is typed at the caret, then its KeyUp is raised as the keyboard does.
    ''' </summary>
    <Fact>
    Sub LetterAtStartOrAfterSpaceBecomesUpperCase()
        Using main = OpenMain()
            Dim box = main.TB_Name
            box.Focus()
            ' OnKeyUp is protected, so reflection is used to raise KeyUp as the keyboard would.
            Dim keyUp = GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each key In "new york"
                box.SelectedText = key
                keyUp.Invoke(box, {New KeyEventArgs(Asc(Char.ToUpper(key)))})
            Next
            Assert.Equal("New York", box.Text)
            main.DoIt.Focus()
            box.Focus()
            ' Typed text, unlike the default, survives a second focus.
            Assert.Equal("New York", box.Text)
        End Using
    End Sub
End Class
