' Converts an angle between three text boxes (degrees, minutes, seconds) and one decimal-degree
' value. Every setter and the Coordinate getter call Calculate, which parses the boxes into
' _Coordinate, so the boxes are the source of truth. The buttons rewrite the boxes in decimal,
' degree-minute or degree-minute-second form.
Option Explicit On
Public Class UC_Coordinate
    ''' <summary>
    ''' Decimal degrees from the last Calculate, so it may lag behind text typed since then.
    ''' </summary>
    Private _Coordinate As Double

    Public Property Degrees() As String
        Get
            Return TB_Degrees.Text
        End Get
        Set(ByVal value As String)
            TB_Degrees.Text = value
            TB_Degrees.DefaultText = value
            Calculate()
        End Set
    End Property

    Public Property Minutes() As String
        Get
            Return TB_Minutes.Text
        End Get
        Set(ByVal value As String)
            TB_Minutes.Text = value
            TB_Minutes.DefaultText = value
            Calculate()
        End Set
    End Property

    Public Property Seconds() As String
        Get
            Return TB_Seconds.Text
        End Get
        Set(ByVal value As String)
            TB_Seconds.Text = value
            TB_Seconds.DefaultText = value
            Calculate()
        End Set
    End Property

    ''' <summary>
    ''' A box that fails to parse shows a message and counts as 0, because its local keeps its
    ''' default, so the other boxes still count; e.g. 12, 30, 36 give 12 + 0.5 + 0.01 = 12.51.
    ''' </summary>
    Private Sub Calculate()
        Dim degs As Double
        Dim mins As Double
        Dim secs As Double
        Try
            degs = Double.Parse(TB_Degrees.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid number for degrees!")
        End Try
        Try
            mins = Double.Parse(TB_Minutes.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid number for minutes!")
        End Try
        Try
            secs = Double.Parse(TB_Seconds.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid number for seconds!")
        End Try
        Try
            _Coordinate = degs + mins / 60 + secs / 3600
        Catch ex As Exception
            MessageBox.Show("Problem calculating coordinate")
            _Coordinate = 0
        End Try
    End Sub

    Public Property Coordinate() As Double
        Get
            ' Typed text overrides any value stored by the setter.
            Calculate()
            Return _Coordinate
        End Get
        Set(ByVal value As Double)
            _Coordinate = value
            ' The whole value goes into degrees, and Calculate turns it back into the same value.
            TB_Degrees.Text = value.ToString
            TB_Minutes.Text = "0.0"
            TB_Seconds.Text = "0.0"
            Calculate()
        End Set
    End Property


    Private Sub Button_Degrees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Degrees.Click
        Calculate()
        TB_Degrees.Text = _Coordinate.ToString
        TB_Minutes.Text = "0.0"
        TB_Seconds.Text = "0.0"
    End Sub

    Private Sub Button_Minutes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Minutes.Click

        Dim degs As Double
        Calculate()

        ' Floor splits off whole degrees; the fraction times 60 gives minutes, e.g. 12.51 gives 12
        ' and 30.6.
        degs = Math.Floor(_Coordinate)
        TB_Degrees.Text = degs.ToString
        TB_Minutes.Text = ((_Coordinate - degs) * 60).ToString
        TB_Seconds.Text = "0.0"
    End Sub

    Private Sub Button_Seconds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Seconds.Click
        Dim degs As Double
        Dim mins As Double
        Dim secs As Double
        Dim temp As Double
        Calculate()

        degs = Math.Floor(_Coordinate)
        ' 12.51 gives 30.6 minutes, then 30 minutes and about 36 seconds, within floating-point
        ' rounding.
        temp = (_Coordinate - degs) * 60
        mins = Math.Floor(temp)
        secs = (temp - mins) * 60
        TB_Degrees.Text = degs.ToString
        TB_Minutes.Text = mins.ToString
        TB_Seconds.Text = secs.ToString
    End Sub

    Private Sub TB_Degrees_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Degrees.LostFocus, TB_Minutes.LostFocus, TB_Seconds.LostFocus
        Dim tb As MyTextBox
        tb = DirectCast(sender, MyTextBox)
        ' Zero lets the next Calculate parse the box instead of showing an error.
        If tb.Text = "" Then
            tb.Text = "0"
        End If
    End Sub


End Class
