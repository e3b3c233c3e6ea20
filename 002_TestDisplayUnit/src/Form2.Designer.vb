<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CPUUsageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
    Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
    Me.Unit1 = New CyneRa.DisplayUnit.Unit()
    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(149, 38)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(46, 13)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "Accel 2:"
    '
    'NumericUpDown1
    '
    Me.NumericUpDown1.Location = New System.Drawing.Point(280, 38)
    Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
    Me.NumericUpDown1.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
    Me.NumericUpDown1.Name = "NumericUpDown1"
    Me.NumericUpDown1.Size = New System.Drawing.Size(111, 20)
    Me.NumericUpDown1.TabIndex = 3
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(287, 75)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(39, 13)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Label2"
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(415, 24)
    Me.MenuStrip1.TabIndex = 5
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'FileToolStripMenuItem
    '
    Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CPUUsageToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
    Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
    Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
    Me.FileToolStripMenuItem.Text = "&File"
    '
    'CPUUsageToolStripMenuItem
    '
    Me.CPUUsageToolStripMenuItem.Name = "CPUUsageToolStripMenuItem"
    Me.CPUUsageToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
    Me.CPUUsageToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
    Me.CPUUsageToolStripMenuItem.Text = "&CPU Usage"
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 6)
    '
    'ExitToolStripMenuItem
    '
    Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
    Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
    Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
    Me.ExitToolStripMenuItem.Text = "E&xit"
    '
    'HelpToolStripMenuItem
    '
    Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
    Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
    Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
    Me.HelpToolStripMenuItem.Text = "&Help"
    '
    'AboutToolStripMenuItem
    '
    Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
    Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
    Me.AboutToolStripMenuItem.Text = "&About..."
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(251, 115)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(75, 23)
    Me.Button1.TabIndex = 7
    Me.Button1.Text = "Button1"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'PropertyGrid1
    '
    Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PropertyGrid1.LineColor = System.Drawing.SystemColors.ControlDark
    Me.PropertyGrid1.Location = New System.Drawing.Point(0, 144)
    Me.PropertyGrid1.Name = "PropertyGrid1"
    Me.PropertyGrid1.SelectedObject = Me.Unit1
    Me.PropertyGrid1.Size = New System.Drawing.Size(415, 292)
    Me.PropertyGrid1.TabIndex = 1
    '
    'Unit1
    '
    Me.Unit1.Acceleration = 2.0R
    Me.Unit1.AccelerationMethod = CyneRa.DisplayUnit.MotionType.Increasing
    Me.Unit1.AlertLight = CyneRa.DisplayUnit.AlertLightStyle.AlertLightOn
    Me.Unit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Unit1.FaceType = CyneRa.DisplayUnit.GaugeFaceType.Black
    Me.Unit1.Location = New System.Drawing.Point(12, 38)
    Me.Unit1.Maximum = 219.0R
    Me.Unit1.Minimum = 0.0R
    Me.Unit1.Name = "Unit1"
    Me.Unit1.Size = New System.Drawing.Size(82, 82)
    Me.Unit1.TabIndex = 0
    Me.Unit1.Value = 0.0R
    Me.Unit1.Velocity = 1.0R
    '
    'Form2
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(415, 436)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.NumericUpDown1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.PropertyGrid1)
    Me.Controls.Add(Me.Unit1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.Name = "Form2"
    Me.Text = "Form2"
    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Unit1 As CyneRa.DisplayUnit.Unit
  Friend WithEvents CPUUsageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
End Class
