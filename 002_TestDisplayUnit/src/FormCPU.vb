''' <summary>
''' On each timer tick, reads total processor time from a performance counter and sends it to three
''' display units: two are animated, one is set directly.
''' </summary>
Public Class FormCPU
  Dim m_PerformanceCounter As New System.Diagnostics.PerformanceCounter("Processor", "% Processor Time", "_Total")

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Dim cpuLoad As Int32
    ' NextValue returns a Single, which is rounded to a whole percentage here.
    cpuLoad = m_PerformanceCounter.NextValue()
    Unit1.AccelerateTo(cpuLoad)
    Unit2.AccelerateTo(cpuLoad)
    Unit3.Value = cpuLoad
  End Sub

  Private Sub FormCPU_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Me.TopMost = False
  End Sub

  Private Sub FormCPU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.TopMost = True
  End Sub
End Class
