<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.DoIt = New System.Windows.Forms.Button
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TB_Name = New DestiPatcher.MyTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelLongitude = New System.Windows.Forms.Label
        Me.LabelLatitude = New System.Windows.Forms.Label
        Me.Longitude = New DestiPatcher.UC_Coordinate
        Me.Latitude = New DestiPatcher.UC_Coordinate
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Settings"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "About"
        '
        'DoIt
        '
        Me.DoIt.Location = New System.Drawing.Point(161, 111)
        Me.DoIt.Name = "DoIt"
        Me.DoIt.Size = New System.Drawing.Size(72, 20)
        Me.DoIt.TabIndex = 0
        Me.DoIt.Text = "Create"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TB_Name)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LabelLongitude)
        Me.Panel1.Controls.Add(Me.LabelLatitude)
        Me.Panel1.Controls.Add(Me.Longitude)
        Me.Panel1.Controls.Add(Me.Latitude)
        Me.Panel1.Controls.Add(Me.DoIt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(238, 295)
        '
        'TB_Name
        '
        Me.TB_Name.DefaultText = "DestiPatcher Favorite"
        Me.TB_Name.Location = New System.Drawing.Point(50, 3)
        Me.TB_Name.Name = "TB_Name"
        Me.TB_Name.Size = New System.Drawing.Size(183, 20)
        Me.TB_Name.TabIndex = 6
        Me.TB_Name.Text = "DestiPatcher Favorite"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.Text = "Name:"
        '
        'LabelLongitude
        '
        Me.LabelLongitude.Location = New System.Drawing.Point(3, 67)
        Me.LabelLongitude.Name = "LabelLongitude"
        Me.LabelLongitude.Size = New System.Drawing.Size(194, 17)
        Me.LabelLongitude.Text = "Longitude (negative = west)"
        '
        'LabelLatitude
        '
        Me.LabelLatitude.Location = New System.Drawing.Point(3, 23)
        Me.LabelLatitude.Name = "LabelLatitude"
        Me.LabelLatitude.Size = New System.Drawing.Size(194, 17)
        Me.LabelLatitude.Text = "Latitude (negative = south)"
        '
        'Longitude
        '
        Me.Longitude.Location = New System.Drawing.Point(3, 87)
        Me.Longitude.Name = "Longitude"
        Me.Longitude.Size = New System.Drawing.Size(230, 21)
        Me.Longitude.TabIndex = 2
        '
        'Latitude
        '
        Me.Latitude.Location = New System.Drawing.Point(3, 43)
        Me.Latitude.Name = "Latitude"
        Me.Latitude.Size = New System.Drawing.Size(230, 21)
        Me.Latitude.TabIndex = 1
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 295)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "Form_Main"
        Me.Text = "DestiPatcher"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DoIt As System.Windows.Forms.Button
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Latitude As DestiPatcher.UC_Coordinate
    Friend WithEvents Longitude As DestiPatcher.UC_Coordinate
    Friend WithEvents LabelLongitude As System.Windows.Forms.Label
    Friend WithEvents LabelLatitude As System.Windows.Forms.Label
    Friend WithEvents TB_Name As DestiPatcher.MyTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

End Class
