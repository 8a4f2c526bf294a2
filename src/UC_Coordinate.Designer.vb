<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Coordinate
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Button_Seconds = New System.Windows.Forms.Button
        Me.Button_Minutes = New System.Windows.Forms.Button
        Me.Button_Degrees = New System.Windows.Forms.Button
        Me.TB_Seconds = New DestiPatcher.MyTextBox
        Me.TB_Minutes = New DestiPatcher.MyTextBox
        Me.TB_Degrees = New DestiPatcher.MyTextBox
        Me.SuspendLayout()
        '
        'Button_Seconds
        '
        Me.Button_Seconds.BackColor = System.Drawing.SystemColors.Window
        Me.Button_Seconds.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Seconds.Location = New System.Drawing.Point(219, 0)
        Me.Button_Seconds.Name = "Button_Seconds"
        Me.Button_Seconds.Size = New System.Drawing.Size(11, 21)
        Me.Button_Seconds.TabIndex = 15
        Me.Button_Seconds.Text = """"
        '
        'Button_Minutes
        '
        Me.Button_Minutes.BackColor = System.Drawing.SystemColors.Window
        Me.Button_Minutes.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Minutes.Location = New System.Drawing.Point(168, 0)
        Me.Button_Minutes.Name = "Button_Minutes"
        Me.Button_Minutes.Size = New System.Drawing.Size(11, 21)
        Me.Button_Minutes.TabIndex = 16
        Me.Button_Minutes.Text = "'"
        '
        'Button_Degrees
        '
        Me.Button_Degrees.BackColor = System.Drawing.SystemColors.Window
        Me.Button_Degrees.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Degrees.Location = New System.Drawing.Point(92, 0)
        Me.Button_Degrees.Name = "Button_Degrees"
        Me.Button_Degrees.Size = New System.Drawing.Size(11, 21)
        Me.Button_Degrees.TabIndex = 17
        Me.Button_Degrees.Text = "°"
        '
        'TB_Seconds
        '
        Me.TB_Seconds.DefaultText = "0,0"
        Me.TB_Seconds.Dock = System.Windows.Forms.DockStyle.Left
        Me.TB_Seconds.Location = New System.Drawing.Point(179, 0)
        Me.TB_Seconds.Name = "TB_Seconds"
        Me.TB_Seconds.Size = New System.Drawing.Size(40, 21)
        Me.TB_Seconds.TabIndex = 12
        Me.TB_Seconds.Text = "0"
        '
        'TB_Minutes
        '
        Me.TB_Minutes.DefaultText = "0,0"
        Me.TB_Minutes.Dock = System.Windows.Forms.DockStyle.Left
        Me.TB_Minutes.Location = New System.Drawing.Point(103, 0)
        Me.TB_Minutes.Name = "TB_Minutes"
        Me.TB_Minutes.Size = New System.Drawing.Size(65, 21)
        Me.TB_Minutes.TabIndex = 10
        Me.TB_Minutes.Text = "0"
        '
        'TB_Degrees
        '
        Me.TB_Degrees.DefaultText = "0,0"
        Me.TB_Degrees.Dock = System.Windows.Forms.DockStyle.Left
        Me.TB_Degrees.Location = New System.Drawing.Point(0, 0)
        Me.TB_Degrees.Name = "TB_Degrees"
        Me.TB_Degrees.Size = New System.Drawing.Size(92, 21)
        Me.TB_Degrees.TabIndex = 8
        Me.TB_Degrees.Text = "0"
        '
        'UC_Coordinate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.Button_Seconds)
        Me.Controls.Add(Me.TB_Seconds)
        Me.Controls.Add(Me.Button_Minutes)
        Me.Controls.Add(Me.TB_Minutes)
        Me.Controls.Add(Me.Button_Degrees)
        Me.Controls.Add(Me.TB_Degrees)
        Me.Name = "UC_Coordinate"
        Me.Size = New System.Drawing.Size(230, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_Degrees As MyTextBox
    Friend WithEvents TB_Minutes As MyTextBox
    Friend WithEvents TB_Seconds As MyTextBox
    Friend WithEvents Button_Seconds As System.Windows.Forms.Button
    Friend WithEvents Button_Minutes As System.Windows.Forms.Button
    Friend WithEvents Button_Degrees As System.Windows.Forms.Button

End Class
