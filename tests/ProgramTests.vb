Imports CyneRa.DisplayUnit
Imports TestDisplayUnit
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test opens Form2 through ShownForm2 and drives it with menu clicks, raised events and
''' pumped messages. The assembly attribute turns off parallel runs because the tests call Single()
''' on Application.OpenForms, so two tests running at once would see each other's windows.
''' </summary>
Public Class ProgramTests
    <Fact>
    Public Sub StartShowsTheGaugeAsDesigned()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Assert.Equal(0.0, gauge.Minimum)
            Assert.Equal(219.0, gauge.Maximum)
            Assert.Equal(MotionType.Increasing, gauge.AccelerationMethod)
            Assert.Equal(AlertLightStyle.AlertLightOn, gauge.AlertLight)
            Assert.Equal(GaugeFaceType.Black, gauge.FaceType)
            Assert.Same(gauge, Find(Of PropertyGrid)(form, "PropertyGrid1").SelectedObject)
            ' NumericUpDown1 mirrors the gauge's Value. The gauge value is converted to Decimal
            ' because NumericUpDown.Value is a Decimal.
            Assert.Equal(CDec(gauge.Value), Find(Of NumericUpDown)(form, "NumericUpDown1").Value)
            ' The lit Black face placeholder is plain red.
            Assert.Equal(Color.Red.ToArgb, PixelAt(gauge, 10, 70))
        End Using
    End Sub

    <Fact>
    Public Sub ClickAcceleratesToARandomTargetShownInLabel1()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Dim numeric = Find(Of NumericUpDown)(form, "NumericUpDown1")
            Dim missed = 0
            ' Counts every ValueChanged step at which the numeric box differs from the gauge. The
            ' box is therefore checked on each step of the motion, not only at the end.
            AddHandler gauge.ValueChanged, Sub() If numeric.Value <> CDec(gauge.Value) Then missed += 1
            Raise(gauge, "OnClick")
            Dim text = Find(Of Label)(form, "Label1").Text
            Assert.StartsWith("Accel 2: ", text)
            ' "Accel 2: " is nine characters long, so Substring(9) leaves only the number. For
            ' example, "Accel 2: 57" gives a target of 57.
            Dim target = CDbl(text.Substring(9))
            ' The random target must lie strictly inside the designed range 0..219, with both ends
            ' excluded.
            Assert.InRange(target, 1.0, 218.0)
            ' The motion advances on the form's timers, so Pump keeps messages flowing for up to
            ' 10 seconds. It succeeds only if the value lands exactly on the target.
            Assert.True(Pump(Function() gauge.Value = target))
            Assert.Equal(CDec(target), numeric.Value)
            Assert.Equal(0, missed)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickAcceleratesTo10()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            ' Raising OnDoubleClick directly skips the pair of clicks that a real double click
            ' would also deliver.
            Raise(gauge, "OnDoubleClick")
            Assert.True(Pump(Function() gauge.Value = 10))
        End Using
    End Sub

    <Fact>
    Public Sub RangeEditsReachNumericUpDownAndABadValueIsRefused()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Dim numeric = Find(Of NumericUpDown)(form, "NumericUpDown1")
            ' Maximum is widened before Minimum is lowered. The new range -10..300 must reach the
            ' numeric box's limits.
            gauge.Maximum = 300
            gauge.Minimum = -10
            Assert.Equal(300D, numeric.Maximum)
            Assert.Equal(-10D, numeric.Minimum)
            ' 301 is above the new Maximum of 300, so the setter raises an error, and ErrorNumber
            ' returns its Err.Number. The refused value leaves Value at 0.
            Assert.Equal(vbObjectError + 130, ErrorNumber(Sub() gauge.Value = 301))
            Assert.Equal(0.0, gauge.Value)
        End Using
    End Sub

    <Fact>
    Public Sub CpuUsageOpensTopMostGaugesReadingTheCpuCounter()
        Using form = ShownForm2()
            MenuItem(form, "FileToolStripMenuItem", "CPUUsageToolStripMenuItem").PerformClick()
            ' Single() fails if there is no FormCPU or more than one. A CPU window left open by
            ' another test would therefore break this check.
            Dim cpu = Application.OpenForms.OfType(Of FormCPU).Single()
            Assert.True(cpu.TopMost)
            Dim unit1 = Find(Of Unit)(cpu, "Unit1"), unit2 = Find(Of Unit)(cpu, "Unit2"), unit3 = Find(Of Unit)(cpu, "Unit3")
            Assert.False(Find(Of Label)(unit3, "lblValue").Visible)
            ' A busy thread keeps the machine's load, and so the reading, above zero.
            Dim busy = True
            ' A background thread spins until busy is cleared. Being a background thread, it
            ' cannot keep the process alive.
            Dim load As New Threading.Thread(Sub()
                                                 While busy
                                                 End While
                                             End Sub) With {.IsBackground = True}
            load.Start()
            Try
                ' Waits up to 30 seconds until unit3 reads above zero and the other two gauges
                ' show the same reading.
                Assert.True(Pump(Function() unit3.Value > 0 AndAlso unit1.Value = unit3.Value AndAlso unit2.Value = unit3.Value, 30))
                Assert.InRange(unit3.Value, 1.0, 100.0)
            Finally
                ' Runs even when an assertion fails, so the spinning stops and no FormCPU is left
                ' behind for later tests.
                busy = False
                cpu.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheApplicationsDetailsAndOkClosesIt()
        Using form = ShownForm2()
            Dim title = "", version = "", closed = False
            ' The timer is armed before the menu click. After 200 ms its tick finds the open
            ' AboutBox, records the caption and version label, and presses OK. The assertions run
            ' only after PerformClick has returned.
            Dim timer As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       Dim box = Application.OpenForms.OfType(Of AboutBox).Single()
                                       title = box.Text
                                       version = Find(Of Label)(box, "LabelVersion").Text
                                       Find(Of Button)(box, "OKButton").PerformClick()
                                       closed = box.IsDisposed OrElse Not box.Visible
                                   End Sub
            MenuItem(form, "HelpToolStripMenuItem", "AboutToolStripMenuItem").PerformClick()
            timer.Dispose()
            ' Uses the entry assembly, or the library's own assembly when the host has no entry
            ' assembly.
            Dim info = RunningAssembly()
            Dim expectedTitle = CType(Attribute.GetCustomAttribute(info, GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute).Title
            Dim v = info.GetName().Version
            Assert.Equal("About " & expectedTitle, title)
            Assert.Equal(String.Format("Version {0}.{1}.{2} Build {3}", v.Major, v.Minor, v.Build, v.Revision), version)
            Assert.True(closed)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesForm2AndTheCpuWindow()
        ' The form is not wrapped in Using because Exit is expected to dispose it.
        Dim form = ShownForm2()
        MenuItem(form, "FileToolStripMenuItem", "CPUUsageToolStripMenuItem").PerformClick()
        Dim cpu = Application.OpenForms.OfType(Of FormCPU).Single()
        MenuItem(form, "FileToolStripMenuItem", "ExitToolStripMenuItem").PerformClick()
        Application.DoEvents()
        Assert.True(form.IsDisposed)
        Assert.True(cpu.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of FormCPU))
    End Sub
End Class
