''' <summary>
''' Settings and input panel shared across forms and controls.
''' </summary>
Module Globals
    Public G_InputPanel As Microsoft.WindowsCE.Forms.InputPanel
    Public G_Filename As String
    Public G_RememberCoordinates As Boolean = False
End Module
