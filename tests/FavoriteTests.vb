Imports System.IO
Imports System.Text

''' <summary>
''' Checks how a favourite is written. Creating one from the main window appends a record whose
''' bytes must match the layout built here. A path that cannot be written is reported in a message
''' box.
''' </summary>
Public Class FavoriteTests
    ''' <summary>
    ''' Each test instance gets its own new random folder under the temp path, so tests do not share
    ''' files.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>
    ''' One record as the file layout gives it: UTF-16 strings ended by two zero bytes, fixed bytes,
    ''' longitude then latitude twice, closing fixed bytes.
    ''' </summary>
    Private Shared Function Record(ByVal name As String, ByVal longitude As Double, ByVal latitude As Double) As Byte()
        Dim r As New List(Of Byte)
        ' A string is written as UTF-16 plus one null character, which encodes as the two closing
        ' zero bytes.
        Dim text = Sub(s As String) r.AddRange(Encoding.Unicode.GetBytes(s & vbNullChar))
        text("Dynamic POI") : text(name) : r.AddRange({0, 0})
        text("") : text("") : text("Created by DestiPatcher") : r.AddRange({0, 0})
        text("") : r.AddRange({0, 0, 1, 205, 14, 1, 56, 238, 17, 14})
        ' The same longitude and latitude pair appears twice, each as an 8-byte double in the
        ' machine's byte order.
        For i = 1 To 2
            r.AddRange(BitConverter.GetBytes(longitude)) : r.AddRange(BitConverter.GetBytes(latitude))
        Next
        r.AddRange({172, 117, 54, 0, 2, 0, 0, 0, 47, 0, 0, 0, 52, 238, 17, 14})
        Return r.ToArray()
    End Function

    <Fact>
    Sub CreateAppendsOneRecordForTheNameAndCoordinates()
        Dim file = Path.Combine(Folder, "MY FAVORITES.DAT")
        Using main = OpenMain(file)
            main.TB_Name.Text = "Home"
            main.Latitude.Degrees = "52" : main.Latitude.Minutes = "15"
            ' 52° 15' is 52.25 and 4° 30' is 4.5, the values the expected record is built from.
            main.Longitude.Degrees = "4" : main.Longitude.Minutes = "30"
            Dim shown = Modals.Run(Sub()
                                       main.DoIt.PerformClick()
                                       main.DoIt.PerformClick()
                                   End Sub)
            Assert.Equal({"Favorite created.", "Favorite created."}, shown)
        End Using
        Dim one = Record("Home", 4.5, 52.25)
        ' Two clicks must leave two identical records back to back, so each click appends rather
        ' than replaces.
        Assert.Equal(one.Concat(one), IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Sub UnwritablePathIsReportedAndNothingIsWritten()
        Dim file = Path.Combine(Folder, "missing", "MY FAVORITES.DAT")
        Dim shown = Modals.Run(Sub()
                                   Call New Favorite("Home", 4.5, 52.25).Append(file)
                                   Call New Favorite("Home", 4.5, 52.25).Append(Folder)
                               End Sub)
        Assert.Equal({"Error writing """ & file & """: Directory not found",
                      "Error writing """ & Folder & """: Access denied"}, shown)
        ' The failed write must not have created the missing directory.
        Assert.False(Directory.Exists(Path.GetDirectoryName(file)))
    End Sub
End Class
