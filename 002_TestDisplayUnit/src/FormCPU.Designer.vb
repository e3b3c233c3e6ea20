<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCPU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list and the performance counter.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                m_PerformanceCounter.Dispose()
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
        Me.components = New System.ComponentModel.Container
        Me.Unit1 = New CyneRa.DisplayUnit.Unit
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Unit2 = New CyneRa.DisplayUnit.Unit
        Me.Unit3 = New CyneRa.DisplayUnit.Unit
        Me.SuspendLayout()
        '
        'Unit1
        '
        Me.Unit1.Acceleration = 0.0!
        Me.Unit1.AccelerationMethod = CyneRa.DisplayUnit.MotionType.SteadyAndAverage
        Me.Unit1.AlertLight = CyneRa.DisplayUnit.AlertLightStyle.AlertLightOff
        Me.Unit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Unit1.FaceType = CyneRa.DisplayUnit.GaugeFaceType.White
        Me.Unit1.Location = New System.Drawing.Point(12, 12)
        Me.Unit1.Maximum = 100.0R
        Me.Unit1.Minimum = 0.0R
        Me.Unit1.Name = "Unit1"
        Me.Unit1.ShowValue = False
        Me.Unit1.Size = New System.Drawing.Size(82, 82)
        Me.Unit1.TabIndex = 0
        Me.Unit1.Value = 0.0R
        Me.Unit1.Velocity = 1.0R
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2500
        '
        'Unit2
        '
        Me.Unit2.Acceleration = -0.66R
        Me.Unit2.AccelerationMethod = CyneRa.DisplayUnit.MotionType.Decreasing
        Me.Unit2.AlertLight = CyneRa.DisplayUnit.AlertLightStyle.AlertLightOff
        Me.Unit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Unit2.FaceType = CyneRa.DisplayUnit.GaugeFaceType.White
        Me.Unit2.Location = New System.Drawing.Point(125, 12)
        Me.Unit2.Maximum = 100.0R
        Me.Unit2.Minimum = 0.0R
        Me.Unit2.Name = "Unit2"
        Me.Unit2.ShowValue = False
        Me.Unit2.Size = New System.Drawing.Size(82, 82)
        Me.Unit2.TabIndex = 1
        Me.Unit2.Value = 0.0R
        Me.Unit2.Velocity = 14.0R
        '
        'Unit3
        '
        Me.Unit3.Acceleration = -0.66R
        Me.Unit3.AccelerationMethod = CyneRa.DisplayUnit.MotionType.Decreasing
        Me.Unit3.AlertLight = CyneRa.DisplayUnit.AlertLightStyle.AlertLightOff
        Me.Unit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Unit3.FaceType = CyneRa.DisplayUnit.GaugeFaceType.White
        Me.Unit3.Location = New System.Drawing.Point(236, 12)
        Me.Unit3.Maximum = 100.0R
        Me.Unit3.Minimum = 0.0R
        Me.Unit3.Name = "Unit3"
        Me.Unit3.ShowValue = False
        Me.Unit3.Size = New System.Drawing.Size(82, 82)
        Me.Unit3.TabIndex = 2
        Me.Unit3.Value = 0.0R
        Me.Unit3.Velocity = 14.0R
        '
        'FormCPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 108)
        Me.Controls.Add(Me.Unit3)
        Me.Controls.Add(Me.Unit2)
        Me.Controls.Add(Me.Unit1)
        Me.Name = "FormCPU"
        Me.Text = "FormCPU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Unit1 As CyneRa.DisplayUnit.Unit
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Unit2 As CyneRa.DisplayUnit.Unit
    Friend WithEvents Unit3 As CyneRa.DisplayUnit.Unit
End Class
