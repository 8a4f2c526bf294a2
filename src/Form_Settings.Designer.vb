<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_Destinator_6 = New System.Windows.Forms.ComboBox()
        Me.CB_Destinator_PN = New System.Windows.Forms.ComboBox()
        Me.TB_Manually = New System.Windows.Forms.TextBox()
        Me.RB_Destinator_6 = New System.Windows.Forms.RadioButton()
        Me.RB_Destinator_PN = New System.Windows.Forms.RadioButton()
        Me.RB_Manually = New System.Windows.Forms.RadioButton()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.CB_RememberCoordinates = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CB_RememberCoordinates)
        Me.Panel1.Controls.Add(Me.CB_Destinator_6)
        Me.Panel1.Controls.Add(Me.CB_Destinator_PN)
        Me.Panel1.Controls.Add(Me.TB_Manually)
        Me.Panel1.Controls.Add(Me.RB_Destinator_6)
        Me.Panel1.Controls.Add(Me.RB_Destinator_PN)
        Me.Panel1.Controls.Add(Me.RB_Manually)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(252, 335)
        '
        'CB_Destinator_6
        '
        Me.CB_Destinator_6.Location = New System.Drawing.Point(28, 144)
        Me.CB_Destinator_6.Name = "CB_Destinator_6"
        Me.CB_Destinator_6.Size = New System.Drawing.Size(205, 23)
        Me.CB_Destinator_6.TabIndex = 5
        '
        'CB_Destinator_PN
        '
        Me.CB_Destinator_PN.Location = New System.Drawing.Point(28, 89)
        Me.CB_Destinator_PN.Name = "CB_Destinator_PN"
        Me.CB_Destinator_PN.Size = New System.Drawing.Size(205, 23)
        Me.CB_Destinator_PN.TabIndex = 4
        '
        'TB_Manually
        '
        Me.TB_Manually.Location = New System.Drawing.Point(28, 34)
        Me.TB_Manually.Name = "TB_Manually"
        Me.TB_Manually.Size = New System.Drawing.Size(205, 23)
        Me.TB_Manually.TabIndex = 3
        '
        'RB_Destinator_6
        '
        Me.RB_Destinator_6.Location = New System.Drawing.Point(8, 118)
        Me.RB_Destinator_6.Name = "RB_Destinator_6"
        Me.RB_Destinator_6.Size = New System.Drawing.Size(100, 20)
        Me.RB_Destinator_6.TabIndex = 2
        Me.RB_Destinator_6.Text = "Destinator 6"
        '
        'RB_Destinator_PN
        '
        Me.RB_Destinator_PN.Location = New System.Drawing.Point(8, 63)
        Me.RB_Destinator_PN.Name = "RB_Destinator_PN"
        Me.RB_Destinator_PN.Size = New System.Drawing.Size(225, 20)
        Me.RB_Destinator_PN.TabIndex = 1
        Me.RB_Destinator_PN.Text = "Destinator PN"
        '
        'RB_Manually
        '
        Me.RB_Manually.Checked = True
        Me.RB_Manually.Location = New System.Drawing.Point(8, 8)
        Me.RB_Manually.Name = "RB_Manually"
        Me.RB_Manually.Size = New System.Drawing.Size(225, 20)
        Me.RB_Manually.TabIndex = 0
        Me.RB_Manually.Text = "Specify path manually"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "OK"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Cancel"
        '
        'CB_RememberCoordinates
        '
        Me.CB_RememberCoordinates.Location = New System.Drawing.Point(8, 173)
        Me.CB_RememberCoordinates.Name = "CB_RememberCoordinates"
        Me.CB_RememberCoordinates.Size = New System.Drawing.Size(225, 20)
        Me.CB_RememberCoordinates.TabIndex = 6
        Me.CB_RememberCoordinates.Text = "Remember coordinates"
        '
        'Form_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(252, 335)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "Form_Settings"
        Me.Text = "Form_Settings"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RB_Destinator_PN As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Manually As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Destinator_6 As System.Windows.Forms.RadioButton
    Friend WithEvents CB_Destinator_6 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Destinator_PN As System.Windows.Forms.ComboBox
    Friend WithEvents TB_Manually As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents CB_RememberCoordinates As System.Windows.Forms.CheckBox
End Class
