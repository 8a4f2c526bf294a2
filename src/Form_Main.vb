' Main form of a device application that turns a name and two coordinates entered by the user into
' a favourite record appended to a file. On load it opens or creates a per-user registry key and
' restores the target filename and a remember-coordinates flag. If that flag is set, it also
' restores the saved degree, minute and second parts of both coordinates, and on closing it writes
' all of them back. When no filename has been stored, the settings form opens before the user can
' add a favourite.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.WindowsCE.Forms
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32

Public Class Form_Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Writable key opened in Form_Main_Load and used again in Form_Main_Closing, so Load must run
    ''' first.
    ''' </summary>
    Private RK As RegistryKey

    Shared Sub Main()
        Application.Run(My.Forms.Form_Main)
    End Sub

    ''' <summary>
    ''' Passes longitude before latitude, matching the Favorite constructor's parameter order;
    ''' Append shows its own success or error message.
    ''' </summary>
    Private Sub DoIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoIt.Click
        Dim F As Favorite
        F = New Favorite(TB_Name.Text, Longitude.Coordinate, Latitude.Coordinate)
        F.Append(G_Filename)
    End Sub


    ''' <summary>
    ''' Any failure while saving shows one message, and the close still proceeds because e.Cancel is
    ''' not set.
    ''' </summary>
    Private Sub Form_Main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            RK.SetValue("LongitudeDegrees", Me.Longitude.Degrees)
            RK.SetValue("LongitudeMinutes", Me.Longitude.Minutes)
            RK.SetValue("LongitudeSeconds", Me.Longitude.Seconds)

            RK.SetValue("LatitudeDegrees", Me.Latitude.Degrees)
            RK.SetValue("LatitudeMinutes", Me.Latitude.Minutes)
            RK.SetValue("LatitudeSeconds", Me.Latitude.Seconds)

            RK.SetValue("Filename", G_Filename)
            RK.SetValue("RememberCoordinates", G_RememberCoordinates)

        Catch ex As Exception
            MessageBox.Show("Error while saving settings!")
        End Try
    End Sub

    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        G_InputPanel = Me.InputPanel1

        ' Write access is needed so Closing can store values; a missing key is created, so RK is
        ' set before the reads below.
        RK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("DestiPatcher", True)
        If RK Is Nothing Then
            RK = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("DestiPatcher")
        End If

        Try
            ' GetValue returns Nothing for a missing value, which is what leads to the settings
            ' dialog at the end of Load.
            G_Filename = RK.GetValue("Filename")
            G_RememberCoordinates = RK.GetValue("RememberCoordinates")
        Catch ex As Exception
            G_RememberCoordinates = True
        End Try

        ' Zeros are set first so that any part not restored below, because the flag is off or a
        ' read fails, keeps "0".
        Longitude.Degrees = "0"
        Longitude.Minutes = "0"
        Longitude.Seconds = "0"

        Latitude.Degrees = "0"
        Latitude.Minutes = "0"
        Latitude.Seconds = "0"

        If G_RememberCoordinates Then
            Try
                Longitude.Degrees = RK.GetValue("LongitudeDegrees")
                Longitude.Minutes = RK.GetValue("LongitudeMinutes")
                Longitude.Seconds = RK.GetValue("LongitudeSeconds")

                Latitude.Degrees = RK.GetValue("LatitudeDegrees")
                Latitude.Minutes = RK.GetValue("LatitudeMinutes")
                Latitude.Seconds = RK.GetValue("LatitudeSeconds")

            Catch ex As Exception
            End Try
        End If

        ' With no stored filename, the user is asked for one in the modal settings form before
        ' adding favourites.
        If G_Filename Is Nothing Then
            Dim F As Form_Settings
            F = New Form_Settings
            F.ShowDialog()
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        MessageBox.Show("DestiPatcher by RenveRo" & vbCrLf & "Version 0.5")
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim F As Form_Settings
        F = New Form_Settings
        F.ShowDialog()
    End Sub
End Class
