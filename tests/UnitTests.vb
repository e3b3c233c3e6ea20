Imports CyneRa.DisplayUnit
Imports Xunit

''' <summary>The library's gauge, as Form2 holds it: range 0..219, Increasing, alert light on, Black face.</summary>
Public Class UnitTests
    ''' <summary>
    ''' A colour counts as blue when its blue channel is above 200 and its red channel is below 80.
    ''' Green is not checked, so ARGB (0,100,255) also counts.
    ''' </summary>
    Private Shared Function IsBlue(argb As Integer) As Boolean
        Dim c = Color.FromArgb(argb)
        Return c.B > 200 AndAlso c.R < 80
    End Function

    ''' <summary>
    ''' Samples pixel (10,70) repeatedly. The callback always returns False, so Pump runs for the
    ''' full time. The set collects every distinct colour seen, which lets a blinking face show both
    ''' of its states.
    ''' </summary>
    Private Shared Function FacesSeen(gauge As Unit, seconds As Double) As HashSet(Of Integer)
        Dim seen As New HashSet(Of Integer)
        Pump(Function()
                 seen.Add(PixelAt(gauge, 10, 70))
                 Return False
             End Function, seconds)
        Return seen
    End Function

    <Fact>
    Public Sub NeedleAngleFollowsTheValueAndTheReadoutRoundsIt()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            ' Halfway along the needle: at -20 degrees (Minimum) and at 120 degrees (Maximum).
            Assert.True(IsBlue(PixelAt(gauge, 28, 34)))
            ' At Minimum, the halfway point of the 120-degree needle position is not blue.
            Assert.False(IsBlue(PixelAt(gauge, 53, 37)))
            ' 219 is the Maximum, which moves the needle to 120 degrees.
            gauge.Value = 219
            Assert.True(IsBlue(PixelAt(gauge, 53, 37)))
            Assert.False(IsBlue(PixelAt(gauge, 28, 34)))
            ' Render draws the gauge once before the readout is read. The readout shows the value
            ' rounded, so 123.6 gives "124".
            gauge.Value = 123.6
            Render(gauge).Dispose()
            Assert.Equal("124", Find(Of Label)(gauge, "lblValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RangeSettersRaiseTheirErrors()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            ' With Value at 50 and range 0..219, each assignment below hits a different case.
            ' Minimum 60 lies above the value, Maximum -5 lies below Minimum, Maximum 40 lies
            ' below the value, and Velocity is set to plus and minus the full span.
            gauge.Value = 50
            Assert.Equal(vbObjectError + 100, ErrorNumber(Sub() gauge.Minimum = 60))
            Assert.Equal(vbObjectError + 102, ErrorNumber(Sub() gauge.Maximum = -5))
            Assert.Equal(vbObjectError + 103, ErrorNumber(Sub() gauge.Maximum = 40))
            Assert.Equal(vbObjectError + 120, ErrorNumber(Sub() gauge.Velocity = 219))
            Assert.Equal(vbObjectError + 121, ErrorNumber(Sub() gauge.Velocity = -219))
            gauge.Value = 219
            ' With Value raised to 219, a Minimum of 219 equals both the value and the Maximum.
            Assert.Equal(vbObjectError + 101, ErrorNumber(Sub() gauge.Minimum = 219))
            ' None of the refused assignments changed the range.
            Assert.Equal(0.0, gauge.Minimum)
            Assert.Equal(219.0, gauge.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub RedlineValueIsPulledIntoANarrowedRange()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            gauge.Value = 50
            ' A redline of 200 lies outside the narrowed range once Maximum drops to 150, so it is
            ' clamped to 150. In the same way, a redline of 10 is raised to 20 when Minimum
            ' becomes 20.
            gauge.RedlineValue = 200
            gauge.Maximum = 150
            Assert.Equal(150.0, gauge.RedlineValue)
            gauge.RedlineValue = 10
            gauge.Minimum = 20
            Assert.Equal(20.0, gauge.RedlineValue)
        End Using
    End Sub

    <Fact>
    Public Sub RedLinedAtOrAboveRedlineValueOnly()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Dim raised = 0
            AddHandler gauge.RedLined, Sub() raised += 1
            gauge.Value = 50
            ' Cleared after setting Value to 50, so any event raised by that setting is not
            ' counted.
            raised = 0
            gauge.RedlineValue = 100
            Assert.False(gauge.IsRedlined)
            Assert.Equal(0, raised)
            ' A value exactly at the redline counts as redlined and raises the event once. A value
            ' of 99 clears it again.
            gauge.Value = 100
            Assert.True(gauge.IsRedlined)
            Assert.Equal(1, raised)
            gauge.Value = 99
            Assert.False(gauge.IsRedlined)
        End Using
    End Sub

    <Fact>
    Public Sub AccelerateToEndsOnTheTargetAndIgnoresOneOutOfRange()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            gauge.AccelerateTo(150)
            Assert.True(Pump(Function() gauge.Value = 150))
            gauge.AccelerateTo(30)
            Assert.True(Pump(Function() gauge.Value = 30))
            ' 220 is above Maximum 219. Pump is expected to time out after half a second with
            ' Value still at 30, showing the call was ignored.
            gauge.AccelerateTo(220)
            Assert.False(Pump(Function() gauge.Value <> 30, 0.5))
            ' BellCurve: the acceleration grows up to the midpoint of a move, then shrinks, either way.
            gauge.AccelerationMethod = MotionType.BellCurve
            Dim seen As New List(Of Double)
            ' Records the Acceleration at every step of the move.
            AddHandler gauge.ValueChanged, Sub(s, e) seen.Add(gauge.Acceleration)
            For Each target In {200.0, 20.0}
                seen.Clear()
                gauge.AccelerateTo(target)
                Assert.True(Pump(Function() gauge.Value = target))
                ' The first sample must exceed 0.1 and the last must be below the peak, so the
                ' acceleration shrinks before the move ends. On failure, the message lists all
                ' samples.
                Assert.True(seen.First() > 0.1 AndAlso seen.Last() < seen.Max(), String.Join(" ", seen))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CustomKeepsItsSpeedsWhileAPresetResetsThem()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            ' Under Custom, AccelerateTo keeps the Velocity of 7 and Acceleration of 0.5 set by
            ' the caller. Under SteadyAndFast, the Velocity of 7 is replaced with 5.
            gauge.AccelerationMethod = MotionType.Custom
            gauge.Velocity = 7
            gauge.Acceleration = 0.5
            gauge.AccelerateTo(100)
            Assert.Equal(7.0, gauge.Velocity)
            Assert.Equal(0.5, gauge.Acceleration)
            Assert.True(Pump(Function() gauge.Value = 100))
            gauge.AccelerationMethod = MotionType.SteadyAndFast
            gauge.Velocity = 7
            gauge.AccelerateTo(0)
            Assert.Equal(5.0, gauge.Velocity)
        End Using
    End Sub

    <Fact>
    Public Sub BlinkingAlternatesTheLitAndUnlitFace()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            ' With the light on, only red appears. While blinking, both black and red appear
            ' within one second, sorted so the order is fixed. With the light off, only black
            ' appears.
            Assert.Equal({Color.Red.ToArgb}, FacesSeen(gauge, 0.5))
            gauge.AlertLight = AlertLightStyle.AlertLightBlinking
            Assert.Equal({Color.Black.ToArgb, Color.Red.ToArgb}, FacesSeen(gauge, 1).OrderBy(Function(c) c))
            gauge.AlertLight = AlertLightStyle.AlertLightOff
            Assert.Equal({Color.Black.ToArgb}, FacesSeen(gauge, 0.5))
        End Using
    End Sub

    <Fact>
    Public Sub FocusReachesCallersAndDrivesTheOutline()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Dim numeric = Find(Of NumericUpDown)(form, "NumericUpDown1")
            Dim got = 0, lost = 0
            AddHandler gauge.GotFocus, Sub() got += 1
            AddHandler gauge.LostFocus, Sub() lost += 1
            ' The numeric box takes focus first, so that focusing the gauge is a real change and
            ' GotFocus fires exactly once.
            numeric.Focus()
            gauge.Focus()
            Application.DoEvents()
            Assert.Equal(1, got)
            ' Pixel (0,40) on the gauge's edge is white while the gauge has focus and red after it
            ' loses focus.
            Assert.Equal(Color.White.ToArgb, PixelAt(gauge, 0, 40))
            numeric.Focus()
            Application.DoEvents()
            Assert.True(lost >= 1)
            Assert.Equal(Color.Red.ToArgb, PixelAt(gauge, 0, 40))
        End Using
    End Sub

    <Fact>
    Public Sub ClicksOnTheReadoutActAsClicksOnTheGauge()
        Using form = ShownForm2()
            Dim gauge = Find(Of Unit)(form, "Unit1")
            Dim clicks = 0, doubleClicks = 0
            AddHandler gauge.Click, Sub() clicks += 1
            AddHandler gauge.DoubleClick, Sub() doubleClicks += 1
            ' lblValue sits inside the gauge. Clicks raised on it must reach the gauge's own Click
            ' and DoubleClick handlers, once each.
            Dim readout = Find(Of Label)(gauge, "lblValue")
            Raise(readout, "OnClick")
            Raise(readout, "OnDoubleClick")
            Assert.Equal(1, clicks)
            Assert.Equal(1, doubleClicks)
        End Using
    End Sub

    <Fact>
    Public Sub VersionIsTheApplicationsVersion()
        ' Unit.Version must match the version string of the assembly that My.Application.Info
        ' reports.
        Assert.Equal(RunningAssembly().GetName().Version.ToString, Unit.Version)
    End Sub
End Class
