' Lets the user pick the favorites file, either typed by hand or built from a storage location
' plus a fixed subpath for one of two layouts. On load, two combo boxes are filled with a
' main-memory entry and every root entry that has both the Directory and Temporary attributes. The
' three radio buttons keep exactly one source active and enable only that source's control. When
' the form closes, the chosen source is written to G_Filename unless MenuItem2 set the discard
' flag.
Imports System.IO

''' <summary>
''' Pairs a display label with a root path. ToString returns the label, which is what the combo
''' boxes display.
''' </summary>
Public Class StorageCard
    Dim _Description As String
    Dim _Path As String

    Public ReadOnly Property [Path]() As String
        Get
            Return _Path
        End Get
    End Property

    Public Sub New(ByVal pDescription As String, ByVal pPath As String)
        _Description = pDescription
        _Path = pPath
    End Sub

    Public Overrides Function ToString() As String
        Return _Description
    End Function
End Class

Public Class Form_Settings
    Dim StorageCardList As ArrayList
    ''' <summary>
    ''' Set only by MenuItem2, so that the Closing handler returns before it overwrites G_Filename.
    ''' </summary>
    Dim DiscardChanges As Boolean = False

    ''' <summary>
    ''' One handler serves all three buttons. Whichever button is checked enables its own control
    ''' and clears and disables the other two.
    ''' </summary>
    Private Sub RB_Manually_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_Manually.CheckedChanged, RB_Destinator_PN.CheckedChanged, RB_Destinator_6.CheckedChanged

        If RB_Manually.Checked Then
            TB_Manually.Enabled = True
            RB_Destinator_PN.Checked = False
            CB_Destinator_PN.Enabled = False
            RB_Destinator_6.Checked = False
            CB_Destinator_6.Enabled = False
        ElseIf RB_Destinator_PN.Checked Then
            CB_Destinator_PN.Enabled = True
            RB_Manually.Checked = False
            TB_Manually.Enabled = False
            RB_Destinator_6.Checked = False
            CB_Destinator_6.Enabled = False
        ElseIf RB_Destinator_6.Checked Then
            CB_Destinator_6.Enabled = True
            RB_Manually.Checked = False
            TB_Manually.Enabled = False
            RB_Destinator_PN.Checked = False
            CB_Destinator_PN.Enabled = False
        Else
            Debugger.Break()
        End If
    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        DiscardChanges = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs however the form is closed, so MenuItem1 saves simply by closing.
    ''' </summary>
    Private Sub Form_Settings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DiscardChanges Then
            Return
        End If

        If RB_Manually.Checked Then
            G_Filename = TB_Manually.Text
        ElseIf RB_Destinator_PN.Checked Then
            ' For an entry whose path is "\Card", this yields "\Card\DestinatorApps\...\MY
            ' FAVORITES.DAT". The main-memory entry has an empty path, so its result starts at the
            ' root.
            G_Filename = (CType(CB_Destinator_PN.SelectedItem, StorageCard)).Path
            G_Filename += "\DestinatorApps\Destinator\Common\Favorites\MY FAVORITES.DAT"
        ElseIf RB_Destinator_6.Checked Then
            G_Filename = (CType(CB_Destinator_6.SelectedItem, StorageCard)).Path
            G_Filename += "\DestinatorApps\Destinator\UserData\Favorites\MY FAVORITES.DAT"
        Else
            Debugger.Break()
        End If
    End Sub

    Private Sub Form_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Setinstellingen tonen
        TB_Manually.Text = G_Filename
        CB_RememberCoordinates.Checked = G_RememberCoordinates

        ' Only entries directly under the root are scanned.
        Dim di As New DirectoryInfo("\") ' Start at the root directory

        'Opslagapparaten zoeken
        Dim Mask As FileAttributes = FileAttributes.Directory Or FileAttributes.Temporary
        StorageCardList = New ArrayList

        'Hoofdgeheugen
        StorageCardList.Add(New StorageCard("Destinator in main memory", ""))

        For Each d As FileSystemInfo In di.GetFileSystemInfos()
            ' Both flags must be present. An entry with Directory alone gives a masked value
            ' different from Mask, so it is skipped.
            If ((d.Attributes And Mask) = Mask) Then
                StorageCardList.Add(New StorageCard("Destinator in " & d.FullName, d.FullName))
            End If
        Next d

        ' Both combo boxes hold the same StorageCard instances in the same order.
        For Each strg As StorageCard In StorageCardList
            CB_Destinator_PN.Items.Add(strg)
            CB_Destinator_6.Items.Add(strg)
        Next strg

        CB_Destinator_PN.SelectedIndex = 0
        CB_Destinator_6.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Writes the global immediately, so discarding through MenuItem2 does not revert this setting.
    ''' </summary>
    Private Sub CB_RememberCoordinates_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_RememberCoordinates.CheckStateChanged
        G_RememberCoordinates = CB_RememberCoordinates.Checked
    End Sub
End Class
