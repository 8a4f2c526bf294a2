''' <summary>
''' Checks the latitude editor on the main window. Its buttons fold a degrees/minutes/seconds triple
''' into one unit. A field that is not a number is reported and counts as zero, and an emptied field
''' becomes zero when left.
''' </summary>
Public Class CoordinateTests
    <Fact>
    Sub ButtonsRewriteTheFields()
        Using main = OpenMain()
            Dim c = main.Latitude
            Dim click = Function(button As Button, degrees As String) As String()
                            c.Degrees = degrees : c.Minutes = "0" : c.Seconds = "0"
                            button.PerformClick()
                            Return {c.Degrees, c.Minutes, c.Seconds}
                        End Function
            c.Degrees = "12" : c.Minutes = "30" : c.Seconds = "45"
            c.Button_Degrees.PerformClick()
            ' 12 + 30/60 + 45/3600 = 12.5125 degrees, shown in the degrees field alone.
            Assert.Equal({"12.5125", "0.0", "0.0"}, {c.Degrees, c.Minutes, c.Seconds})
            ' Negative values floor: -12.25 = -13 + 0.75 degrees, and 0.75 × 60 gives 45 minutes.
            Assert.Equal({"-13", "45", "0.0"}, click(c.Button_Minutes, "-12.25"))
            ' -12.4921875 = -13 + 0.5078125 degrees = 30.46875 minutes; 0.46875 × 60 gives 28.125
            ' seconds.
            Assert.Equal({"-13", "30", "28.125"}, click(c.Button_Seconds, "-12.4921875"))
            c.Minutes = "30" : c.Seconds = "45"
            ' Setting the value replaces the leftover 30 and 45, so it reads back as exactly 1.5.
            c.Coordinate = 1.5
            Assert.Equal(1.5, c.Coordinate)
        End Using
    End Sub

    <Fact>
    Sub FieldThatIsNoNumberIsReportedAndCountsAsZero()
        Using main = OpenMain()
            Dim value As Double
            main.Latitude.Minutes = "30"
            main.Latitude.TB_Degrees.Text = "twelve"
            main.Latitude.TB_Seconds.Text = "x"
            Dim shown = Modals.Run(Sub() value = main.Latitude.Coordinate)
            Assert.Equal({"Invalid number for degrees!", "Invalid number for seconds!"}, shown)
            Assert.Equal(0.5, value)
        End Using
    End Sub

    <Fact>
    Sub EmptyFieldBecomesZeroWhenLeft()
        Using main = OpenMain()
            main.Latitude.TB_Minutes.Focus()
            main.Latitude.TB_Minutes.Text = ""
            main.DoIt.Focus()
            Assert.Equal("0", main.Latitude.Minutes)
        End Using
    End Sub
End Class
