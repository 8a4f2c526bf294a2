' Stand-in for the Compact Framework's InputPanel, the handheld's on-screen keyboard (a device).
' It only keeps whether the keyboard is switched on; nothing is shown.
Namespace Global.Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Property Enabled As Boolean
    End Class
End Namespace
