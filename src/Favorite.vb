' Appends one favourite point to a binary file as a fixed-layout record. Strings are written as
' zero-terminated UTF-16, coordinates as 8-byte doubles, and constant byte runs sit between them.
' The constructor captures the name and both coordinates. Append then writes the whole record in
' one pass through the two private helpers and reports the outcome in a message box.
Imports System.IO
Imports System.Text
Imports System 
Public Class Favorite

    Private Name as String
    Private Longitude as Double
    Private Latitude as Double


    Public Sub New(ByVal pName As String, ByVal pLongitude As Double, ByVal pLatitude as Double)
        Name = pName
        Longitude = pLongitude
        Latitude = pLatitude
    End Sub

    ''' <summary>
    ''' Writes S as UTF-16 little-endian bytes followed by a two-byte zero terminator; for example
    ''' "AB" becomes 4 bytes plus 2, and an empty string writes only the 2 zero bytes.
    ''' </summary>
    Private Sub WriteString(ByVal S As String, ByVal F As FileStream)
        Dim E As UnicodeEncoding
        E = new UnicodeEncoding()

        F.Write(E.GetBytes(S),0,E.GetByteCount(S))
        F.WriteByte(0)
        F.WriteByte(0)
    End Sub

    ''' <summary>
    ''' Writes the raw 8-byte representation of D in the platform's byte order, with no terminator
    ''' or length prefix.
    ''' </summary>
    Private Sub WriteDouble(ByVal D As Double,ByVal F As FileStream)
        Dim B() As Byte
        B = BitConverter.GetBytes(D)

        F.Write(B, 0, B.Length)
    End Sub

    ''' <summary>
    ''' FileMode.Append creates the file if it does not exist, so each call adds one record after
    ''' any existing ones. The message s starts as the success text and is replaced only by a caught
    ''' exception, so exactly one message is shown either way.
    ''' </summary>
    Public Sub Append(ByVal pFilename As String)
        Dim s As String = "Favorite created."
        Dim F As FileStream = Nothing
        ' Catch clauses are tried in order, so the derived types (file not found, directory not
        ' found, path too long, argument null, argument out of range) must stay ahead of
        ' IOException and ArgumentException or they would never be reached.
        Try
            F = new FileStream(pFilename,FileMode.Append)

            WriteString("Dynamic POI", F)
            WriteString(Name, F)
            ' These two zero bytes form an extra empty field, the same bytes that WriteString("")
            ' produces.
            F.WriteByte(0)
            F.WriteByte(0)
            WriteString("", F)
            WriteString("", F)
            WriteString("Created by DestiPatcher", F)
            F.WriteByte(0)
            F.WriteByte(0)
            WriteString("", F)
            F.WriteByte(0)
            F.WriteByte(0)
            F.WriteByte(1)
            F.WriteByte(205)
            F.WriteByte(14)
            F.WriteByte(1)
            F.WriteByte(56)
            F.WriteByte(238)
            F.WriteByte(17)
            F.WriteByte(14)
            ' Longitude and latitude are each written twice, longitude first, giving 32 bytes of
            ' coordinates.
            WriteDouble(Longitude, F)
            WriteDouble(Latitude, F)
            WriteDouble(Longitude, F)
            WriteDouble(Latitude, F)
            F.WriteByte(172)
            F.WriteByte(117)
            F.WriteByte(54)
            F.WriteByte(0)

            F.WriteByte(2)
            F.WriteByte(0)
            F.WriteByte(0)
            F.WriteByte(0)

            F.WriteByte(47)
            F.WriteByte(0)
            F.WriteByte(0)
            F.WriteByte(0)

            F.WriteByte(52)
            F.WriteByte(238)
            F.WriteByte(17)
            F.WriteByte(14)
            F.Close()
        Catch E as System.ObjectDisposedException
            s = "Error writing """ & pFilename & """: Object Disposed Exception"
        Catch E as System.NotSupportedException
            s = "Error writing """ & pFilename & """: Not Supported Exception"
        Catch E as System.ArgumentNullException
            s = "Error writing """ & pFilename & """: Argument Null Exception"
        Catch E as System.Security.SecurityException
            s = "Error writing """ & pFilename & """: Security Exception"
        Catch E as System.UnauthorizedAccessException
            s = "Error writing """ & pFilename & """: Access denied"
        Catch E as System.IO.FileNotFoundException
            s = "Error writing """ & pFilename & """: File not found"
        Catch E as System.IO.DirectoryNotFoundException
            s = "Error writing """ & pFilename & """: Directory not found"
        Catch E as System.IO.PathTooLongException
            s = "Error writing """ & pFilename & """: Path too long"
        Catch E as System.IO.IOException
            s = "Error writing """ & pFilename & """: IO Exception"
        Catch E as System.ArgumentOutOfRangeException
            s = "Error writing """ & pFilename & """: Argument out of Range"
        Catch E as System.ArgumentException
            s = "Error writing """ & pFilename & """: Argument Exception"
        Finally
            ' A write that fails part-way still releases the file.
            If F IsNot Nothing Then F.Close()
        End Try
        ' Runs after the Finally block for success and for every caught exception, but not when an
        ' exception type not listed above escapes to the caller.
        MessageBox.Show(s)
    End Sub
End Class
