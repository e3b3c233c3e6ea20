''' <summary>
''' Test form for a display unit control. Clicking the control accelerates it to a random value
''' inside its range and shows that value in a label, and double-clicking sends it to 10. Changes to
''' its range and value are copied into NumericUpDown1. Menu items exit, show an about box, or open
''' FormCPU, which is closed along with this form.
''' </summary>
Public Class Form2
  Private Sub Unit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Unit1.Click
    Dim r As Random
    r = New Random
    Dim value As Double
    ' Next(1, span) returns 1 to span-1, so with Minimum 0 and Maximum 100 the target falls
    ' between 1 and 99 and never reaches either end; a span below 1 makes Next throw.
    value = r.Next(1, Convert.ToInt32(Unit1.Maximum - Unit1.Minimum)) + Unit1.Minimum
    Unit1.AccelerateTo(value)
    Label1.Text = "Accel 2: " & value.ToString()

  End Sub

  Private Sub Unit1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Unit1.DoubleClick
    Unit1.AccelerateTo(10)
  End Sub

  Private Sub Form2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick

  End Sub

  Private Sub Unit1_MaximumChanged(ByVal obj As Object, ByVal evt As System.EventArgs) Handles Unit1.MaximumChanged
    NumericUpDown1.Maximum = Unit1.Maximum
  End Sub

  Private Sub Unit1_MinimumChanged(ByVal obj As Object, ByVal evt As System.EventArgs) Handles Unit1.MinimumChanged
    NumericUpDown1.Minimum = Unit1.Minimum
  End Sub

  Private Sub Unit1_ValueChanged(ByVal obj As Object, ByVal evt As System.EventArgs) Handles Unit1.ValueChanged
    ' NumericUpDown rejects a Value outside its own Minimum and Maximum, so this copy depends on
    ' the two handlers above keeping the ranges in step.
    NumericUpDown1.Value = Unit1.Value
  End Sub

  Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
    Me.Close()
  End Sub

  Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
    Dim box As New CyneRa.DisplayUnit.AboutBox
    box.ShowDialog(Me)
  End Sub

  Private Sub CPUUsageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPUUsageToolStripMenuItem.Click
    FormCPU.Show(Me)
  End Sub

  Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' FormCPU is closed only while some other form besides this one is still open.
    If My.Application.OpenForms.Count > 1 Then
      FormCPU.Close()
    End If
  End Sub
End Class
