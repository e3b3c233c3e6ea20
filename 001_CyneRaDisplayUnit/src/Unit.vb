' Implements an 80-by-80 pixel analog gauge control whose needle sweeps 140 degrees, from -20 at
' Minimum to 120 at Maximum, over a face image chosen by FaceType and the alert-light state.
' Values reach the dial in two ways. Setting the Value property directly checks the range and
' fires ValueChanged and RedLined. AccelerateTo instead records a target and direction, loads
' speed presets through AccelControl and starts Timer1, whose ticks call MoveDial to step Value
' toward the target. Minimum, Maximum, Value and RedlineValue limit one another, so the order they
' are set in matters, and every change ends in Invalidate so Paint redraws from the shared fields.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Speed profiles for AccelerateTo. AccelControl loads a starting velocity and acceleration for
''' each member except Custom, which keeps whatever Velocity and Acceleration already hold. MoveDial
''' also rescales the acceleration on each tick for BellCurve and the Increasing and Decreasing
''' variants.
''' </summary>
Public Enum MotionType
    SteadyAndAverage
    SteadyAndSlow
    SteadyAndFast
    BellCurve
    SlowlyIncreasing
    SlowlyDecreasing
    Increasing
    Decreasing
    Custom
End Enum
''' <summary>
''' Paint uses these numeric values arithmetically. Odd members (1, 3) draw 6 pixels wide and even
''' ones 2, members above ThinRedLine are widened four times and drawn as a short tick instead of an
''' arc, and None (0) draws nothing, so reordering the members changes the drawing.
''' </summary>
Public Enum RedlineStyle
    None
    ThickRedLine
    ThinRedLine
    ThickVerticalLine
    ThinVerticalLine
End Enum
''' <summary>
''' Each face selects a pair of bitmap resources in Paint, one with the alert light lit and one
''' without; NewAge also switches the focus rectangle from white to blue.
''' </summary>
Public Enum GaugeFaceType
    White
    Black
    NewAge
End Enum
''' <summary>
''' On and Off fix the lit state directly, while Blinking makes MoveDial flip it on every Timer1
''' tick.
''' </summary>
Public Enum AlertLightStyle
    AlertLightOff
    AlertLightOn
    AlertLightBlinking
End Enum
''' <summary>
''' DefaultEvent makes ValueChanged the event the designer wires up when the control is
''' double-clicked.
''' </summary>
<DefaultEvent("ValueChanged")> _
<ToolboxBitmap(GetType(Unit), "toolbox1")> _
Public Class Unit
    ''' <summary>
    ''' Reset to 0 by MoveDial when the target is reached or the needle hits either end, and set
    ''' again only by AccelerateTo.
    ''' </summary>
    Dim direction As Double
    ''' <summary>
    ''' Set and cleared by the inherited focus events; Paint draws the one-pixel focus rectangle
    ''' only while this is True.
    ''' </summary>
    Dim _hasfocus As Boolean = False
    ''' <summary>
    ''' Target of the current AccelerateTo move; MoveDial snaps Value to it on the final step.
    ''' </summary>
    Dim dblTarget As Double = 1
    ''' <summary>
    ''' Midpoint between start and target, computed by AccelerateTo only for BellCurve; moving from
    ''' 20 to 100 gives 60.
    ''' </summary>
    Dim dblHalfWay As Double
    ''' <summary>
    ''' Chooses between the lit ("a") and dark face image in Paint; MoveDial toggles it per tick
    ''' while the light is blinking.
    ''' </summary>
    Dim alertLightLastState As Boolean = False
    Dim _AlertLight As AlertLightStyle
    Dim _acceleration As Double
    Dim _velocity As Double
    Dim _value As Double
    Dim _minimum As Double
    Dim _maximum As Double
    Dim _accelerationMethod As MotionType
    Dim _faceType As GaugeFaceType
    Dim _showValue As Boolean = True
    Dim _redline As RedlineStyle
    Dim _redlineValue As Double
    ''' <summary>
    ''' Set by OnRedLined and cleared when Value or RedlineValue leaves the value below the redline;
    ''' read through IsRedlined.
    ''' </summary>
    Dim _isRedlined As Boolean
    ''' <summary>
    ''' Optional delegates that each On* method invokes before raising the matching public event.
    ''' </summary>
    Dim mOnValueChanged As EventHandler
    Dim mOnMaximumChanged As EventHandler
    Dim mOnMinimumChanged As EventHandler
    Dim mOnFaceTypeChanged As EventHandler
    Dim mOnRedLined As EventHandler
    Dim mOnLostFocus As EventHandler
    Dim mOnGotFocus As EventHandler
    <Browsable(False)> _
    Public Shared ReadOnly Property Version As String
        Get
            ' Reports the version of the assembly this code is built into through
            ' My.Application.Info; it is shared, so no instance is needed.
            Return My.Application.Info.Version.ToString
        End Get
    End Property
    <DefaultValue(0)> _
    <Description("Indicates the state of the Red Alert Light")> _
    <Category("Behavior")> _
    Public Property AlertLight As AlertLightStyle
        Get
            Return _AlertLight
        End Get
        Set(value As AlertLightStyle)
            ' Blinking starts dark, and MoveDial then flips alertLightLastState on each tick, so
            ' one on-off cycle takes two ticks.
            If value <> _AlertLight Then
                Select Case value
                    Case AlertLightStyle.AlertLightOn
                        alertLightLastState = True
                    Case AlertLightStyle.AlertLightOff
                        alertLightLastState = False
                    Case AlertLightStyle.AlertLightBlinking
                        alertLightLastState = False
                End Select
                _AlertLight = value
                Me.Invalidate()
            End If
        End Set
    End Property
    <Description("The Acceleration, or change in dial's velocity when moving")> _
    <DefaultValue(0)> _
    <Category("Behavior")> _
    Public Property Acceleration As Double
        Get
            Return _acceleration
        End Get
        Set(value As Double)
            ' There is no range check here. Under Custom this value is added to the velocity on
            ' every tick, while the other profiles overwrite it in AccelControl when a move
            ' starts.
            _acceleration = value
        End Set
    End Property
    <DefaultValue(0)> _
    <Description("The rate of change in the dials position")> _
    <Category("Behavior")> _
    Public Property Velocity As Double
        Get
            Return _velocity
        End Get
        Set(value As Double)
            ' The limit depends on the current range, so set Minimum and Maximum first. While both
            ' are still 0, any velocity, even 0, is rejected because 0 >= 0.
            If value >= (_maximum - _minimum) Then
                Err.Raise(vbObjectError + 120, "Velocity", "Velocity cannot be set higher than the difference between the Maximum Property and the Minimum Property")
            ElseIf value <= -(_maximum - _minimum) Then
                Err.Raise(vbObjectError + 121, "Velocity", "Velocity cannot be set lower than the negative difference between the Maximum Property and the Minimum Property")
            Else
                _velocity = value
            End If
        End Set
    End Property
    <DefaultValue(0)> _
    <Description("The value or position of the dial")> _
    <Category("Behavior")> _
    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(value As Double)
            ' Assigning the current value does nothing and fires no events. A value inside the
            ' range (ends included) is stored, ValueChanged fires and repaints, and RedLined fires
            ' on every change that lands at or above RedlineValue, not only on the crossing; with
            ' a redline of 90, moving from 95 to 96 fires it again.
            If value <> _value Then
                If value <= _maximum And value >= _minimum Then
                    _value = value
                    OnValueChanged(EventArgs.Empty)
                    If value >= _redlineValue Then
                        OnRedLined(EventArgs.Empty)
                    Else
                        _isRedlined = False
                    End If
                Else
                    'Now, if the setting value fails and the property is bound to something then
                    'it won't really care if we throw out the exception, it won't catch it.
                    'So instead of throwing an exception, in order to prevent problems with VS
                    'or windows, we will check to see if we are bound and throw out the exception
                    'if we are not bound. Since if we are not bound at design time, a person can
                    'catch the exception in a try catch block.
                    If Not Me.DataBindings.Count > 0 Then
                        Err.Raise(vbObjectError + 130, "Value", "Value must fall between Maximum and Minimum or it can either equal the minimum or the maximum (but not both)")
                    End If
                End If
            End If
        End Set
    End Property
    <Description("The lowest value of the dial. When the dial is at its lowest position its value will be this number.")> _
    <Category("Behavior")> _
    <DefaultValue(0)> _
    Public Property Minimum As Double
        Get
            Return _minimum
        End Get
        Set(value As Double)
            ' Minimum may not exceed the current Value and may not reach Maximum. Starting from a
            ' 0..0 range with Value 0, set Maximum first, then Value, then Minimum; setting
            ' Minimum to 10 first is rejected because 10 > 0.
            If value <> _minimum Then
                If value > _value Then
                    Err.Raise(vbObjectError + 100, "Minimum", "Minimum is too high. It must be less than or equal to the control's value.")
                ElseIf value >= _maximum Then
                    Err.Raise(vbObjectError + 101, "Minimum", "Minimum must be less than Maximum")
                Else
                    _minimum = value
                    OnMinimumChanged(EventArgs.Empty)
                    ' Keeps RedlineValue inside the range. Raising Minimum from 0 to 50 with the
                    ' redline at 40 moves the redline to 50, and the RedlineValue setter may then
                    ' fire RedLined.
                    If _minimum > _redlineValue Then
                        RedlineValue = value
                    End If
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue only tells the designer which value to leave out of generated code and to
    ''' restore on reset; it does not assign _maximum. Maximum must stay above Minimum and at or
    ''' above Value.
    ''' </summary>
    <Description("The highest value of the dial. When the dial is at its highest position its value will be this number.")> _
    <Category("Behavior")> _
    <DefaultValue(200)> _
    Public Property Maximum As Double
        Get
            Return _maximum
        End Get
        Set(value As Double)
            If _maximum <> value Then
                If value <= _minimum Then
                    Err.Raise(vbObjectError + 102, "Maximum", "Maximum must be higher than the Minimum")
                ElseIf value < _value Then
                    Err.Raise(vbObjectError + 103, "Maximum", "Maximum must be higher than the Control's Value")
                Else
                    _maximum = value
                    OnMaximumChanged(EventArgs.Empty)
                    ' Pulls a redline that is above the new maximum down onto it; lowering Maximum
                    ' from 200 to 80 with the redline at 90 leaves the redline at 80.
                    If _maximum < _redlineValue Then
                        RedlineValue = value
                    End If
                End If
            End If
        End Set
    End Property
    <Description("The method, if any, the dials acceleration changes")> _
    <Category("Behavior")> _
    <DefaultValue(0)> _
    Public Property AccelerationMethod As MotionType
        Get
            Return _accelerationMethod
        End Get
        Set(value As MotionType)
            ' Changing the profile reloads the preset velocity and acceleration at once, even in
            ' the middle of a move; switching to Custom leaves them as they were.
            If value <> _accelerationMethod Then
                _accelerationMethod = value
                AccelControl()
            End If
        End Set
    End Property
    <DefaultValue(1)> _
    <Description("How the background of the Guage appears")> _
    <Category("Appearance")> _
    Public Property FaceType As GaugeFaceType
        Get
            Return _faceType
        End Get
        Set(value As GaugeFaceType)
            If value <> _faceType Then
                _faceType = value
                OnFaceTypeChanged(EventArgs.Empty)
            End If
        End Set
    End Property
    <DefaultValue(True)> _
    <Category("Behavior")> _
    Public Property ShowValue As Boolean
        Get
            Return _showValue
        End Get
        Set(value As Boolean)
            If value <> _showValue Then
                _showValue = value
                ' Only hides or shows the label; Paint keeps updating its text either way.
                If value = True Then
                    lblValue.Visible = True
                Else
                    lblValue.Visible = False
                End If
                Me.Invalidate()
            End If
        End Set
    End Property
    <Category("Appearance")> _
    <DefaultValue(0)> _
    Public Property RedLineStyle As RedlineStyle
        Get
            Return _redline
        End Get
        Set(value As RedlineStyle)
            If value <> _redline Then
                _redline = value
                Me.Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(90)> _
    <Category("Behavior")> _
    Public Property RedlineValue As Double
        Get
            Return _redlineValue
        End Get
        Set(value As Double)
            ' A value outside Minimum..Maximum is ignored without an error. An accepted value
            ' immediately rechecks the current Value, firing RedLined if Value is at or above it
            ' and clearing IsRedlined otherwise.
            If value <> _redlineValue Then
                If value <= _maximum Then
                    If value >= _minimum Then
                        _redlineValue = value
                        If _value >= value Then
                            OnRedLined(EventArgs.Empty)
                        Else
                            _isRedlined = False
                        End If
                    End If
                End If
            End If
        End Set
    End Property
    <Browsable(False)> _
    <DefaultValue(False)> _
    Public ReadOnly Property IsRedlined As Boolean
        Get
            Return _isRedlined
        End Get
    End Property

    Public Event ValueChanged(sender As Object, e As EventArgs)
    Public Event MaximumChanged(sender As Object, e As EventArgs)
    Public Event MinimumChanged(sender As Object, e As EventArgs)
    Public Event FaceTypeChanged(sender As Object, e As EventArgs)
    Public Event RedLined(sender As Object, e As EventArgs)
    Public Event LostFocus(sender As Object, e As EventArgs)
    Public Event GotFocus(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Each On* method runs the optional delegate, raises the public event and then invalidates, so
    ''' the gauge repaints after listeners have run.
    ''' </summary>
    Protected Overridable Sub OnValueChanged(e As EventArgs)
        If mOnValueChanged IsNot Nothing Then
            mOnValueChanged.Invoke(Me, e)
        End If
        RaiseEvent ValueChanged(Me, e)
        Me.Invalidate()
    End Sub
    Protected Overridable Sub OnMaximumChanged(e As EventArgs)
        If mOnMaximumChanged IsNot Nothing Then
            mOnMaximumChanged.Invoke(Me, e)
        End If
        RaiseEvent MaximumChanged(Me, e)
        Me.Invalidate()
    End Sub
    Protected Overridable Sub OnMinimumChanged(e As EventArgs)
        If mOnMinimumChanged IsNot Nothing Then
            mOnMinimumChanged.Invoke(Me, e)
        End If
        RaiseEvent MinimumChanged(Me, e)
        Me.Invalidate()
    End Sub
    Protected Overridable Sub OnFaceTypeChanged(e As EventArgs)
        If mOnFaceTypeChanged IsNot Nothing Then
            mOnFaceTypeChanged.Invoke(Me, e)
        End If
        RaiseEvent FaceTypeChanged(Me, e)
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' _isRedlined becomes True only after the handlers return, so a RedLined handler still sees
    ''' the previous IsRedlined state; on the first crossing it reads False.
    ''' </summary>
    Protected Overridable Sub OnRedLined(e As EventArgs)
        If mOnRedLined IsNot Nothing Then
            mOnRedLined.Invoke(Me, e)
        End If
        RaiseEvent RedLined(Me, e)
        _isRedlined = True
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' These take sender and e, so they are not overrides of the inherited focus methods. They
    ''' raise this class's own focus events and repaint so that the focus rectangle appears or
    ''' disappears.
    ''' </summary>
    Protected Sub OnLostFocus(sender As Object, e As EventArgs)
        If mOnLostFocus IsNot Nothing Then
            mOnLostFocus.Invoke(Me, e)
        End If
        RaiseEvent LostFocus(Me, e)
        Me.Invalidate()
    End Sub
    Protected Sub OnGotFocus(sender As Object, e As EventArgs)
        If mOnGotFocus IsNot Nothing Then
            mOnGotFocus.Invoke(Me, e)
        End If
        RaiseEvent GotFocus(Me, e)
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Handles the inherited focus event, records focus for Paint and forwards it to this class's
    ''' GotFocus event.
    ''' </summary>
    Private Sub Unit_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        _hasfocus = True
        OnGotFocus(Me, EventArgs.Empty)
    End Sub
    Private Sub Unit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
    End Sub
    Private Sub Unit_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
        _hasfocus = False
        OnLostFocus(Me, EventArgs.Empty)
    End Sub
    Private Sub Unit_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim degree As Double
        ' Needle angle for the current value, ranging from -20 at Minimum to 120 at Maximum.
        degree = ConvertValues2Degrees(_value)
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        ' The face is drawn first at the origin so that the redline, needle and focus rectangle
        ' paint over it.
        Select Case _faceType
            Case GaugeFaceType.White
                If alertLightLastState = True Then
                    e.Graphics.DrawImageUnscaled(My.Resources.map1a, 0, 0, 80, 80)
                Else
                    e.Graphics.DrawImageUnscaled(My.Resources.map1, 0, 0, 80, 80)
                End If
            Case GaugeFaceType.Black
                If alertLightLastState = True Then
                    e.Graphics.DrawImageUnscaled(My.Resources.map4a, 0, 0, 80, 80)
                Else
                    e.Graphics.DrawImageUnscaled(My.Resources.map4, 0, 0, 80, 80)
                End If
            Case GaugeFaceType.NewAge
                If alertLightLastState = True Then
                    e.Graphics.DrawImageUnscaled(My.Resources.map3a, 0, 0, 80, 80)
                Else
                    e.Graphics.DrawImageUnscaled(My.Resources.map3, 0, 0, 80, 80)
                End If
        End Select
        Dim Path As New GraphicsPath
        ' The needle is the segment from (20,20) to (40,40). The matrix starts as a one-pixel
        ' translation, and RotateAt turns the needle about (39,39) by the value's angle; positive
        ' angles turn it clockwise on screen.
        Path.AddLine(20, 20, 40, 40)

        Dim PathMatrix As New System.Drawing.Drawing2D.Matrix(1, 0, 0, 1, 1, 1)
        Dim Center As New PointF(39, 39)
        PathMatrix.RotateAt(degree, Center)
        Path.Transform(PathMatrix)
        PathMatrix.Dispose()

        Dim redLineThickness As Integer
        Dim redPen As Pen
        ' None is 0 and tests False. The other styles take their width from their numeric value: 1
        ' gives 6, 2 gives 2, 3 gives 24 and 4 gives 8.
        If _redline Then
            If _redline Mod 2 = 1 Then
                redLineThickness = 6
            Else
                redLineThickness = 2
            End If
            If _redline > RedlineStyle.ThinRedLine Then
                redLineThickness = redLineThickness * 4
            End If
            redPen = New Pen(Color.Red, redLineThickness)

            ' The arc angle is the needle degree less 140. For the arc styles the sweep of -20 -
            ' startAngle always ends at -20, the arc angle of Maximum; with a 0..200 range and the
            ' redline at 90, the needle degree is 43, startAngle is -97 and the sweep is 77. The
            ' vertical styles draw only a 10-degree stroke starting at the redline.
            Dim startAngle As Integer = CInt(ConvertValues2Degrees(_redlineValue) - 140)
            If _redline < RedlineStyle.ThickVerticalLine Then
                e.Graphics.DrawArc(redPen, 18, 18, 44, 44, startAngle, -20 - startAngle)
            Else
                e.Graphics.DrawArc(redPen, 22, 22, 40, 40, startAngle, 10)
            End If
            redPen.Dispose()
        End If

        Dim NeedlePen As New Pen(Color.Blue, 3)
        e.Graphics.DrawPath(NeedlePen, Path)
        NeedlePen.Dispose()
        Path.Dispose()
        ' The focus outline runs along the edge of the 80-pixel face: blue on NewAge, white on the
        ' other faces.
        If _hasfocus = True Then
            If _faceType = GaugeFaceType.NewAge Then
                Dim BlueDot As New Pen(Color.Blue, 1)
                e.Graphics.DrawRectangle(BlueDot, 0, 0, 79, 79)
                BlueDot.Dispose()
            Else
                Dim WhiteDot As New Pen(Color.White, 1)
                e.Graphics.DrawRectangle(WhiteDot, 0, 0, 79, 79)
                WhiteDot.Dispose()
            End If
        End If
        ' Convert.ToInt32 rounds to the nearest integer and sends halves to the even one, so 2.5
        ' shows as 2 and 3.5 as 4. Setting the text inside Paint keeps the label in step with the
        ' current Value.
        lblValue.Text = Convert.ToInt32(_value).ToString
    End Sub
    'Moves dial to target
    Private Sub MoveDial()
        Dim degrees As Double

        Dim newvalue As Double = _value
        ' In design mode the method does nothing, so neither the needle nor a blinking light
        ' animates in the designer.
        If Not Me.DesignMode Then
            ' The direction of the current move: 1 up, -1 down, 0 idle.
            If direction = 0 Then

            Else
                ' Only BellCurve and the Increasing and Decreasing variants rescale the
                ' acceleration. The Steady profiles keep 0, and Custom keeps its own value
                ' unchanged on each tick.
                Select Case _accelerationMethod
                    Case MotionType.BellCurve
                        ' Before the midpoint in the direction of travel the acceleration grows by
                        ' half each tick, and after it the acceleration halves. The velocity
                        ' therefore keeps rising, but by ever smaller steps past the midpoint;
                        ' moving down, "before" means above dblHalfWay.
                        If direction > 0 Then
                            If _value > dblHalfWay Then
                                _acceleration *= 0.5
                            Else
                                _acceleration *= 1.5
                            End If
                        Else
                            If _value > dblHalfWay Then
                                _acceleration *= 1.5
                            Else
                                _acceleration *= 0.5
                            End If
                        End If

                    Case MotionType.Decreasing
                        _acceleration *= 0.5
                    Case MotionType.Increasing
                        _acceleration *= 1.5
                    Case MotionType.SlowlyDecreasing
                        _acceleration *= 0.9
                    Case MotionType.SlowlyIncreasing
                        _acceleration *= 1.1
                End Select

                ' With SteadyAndAverage (velocity 1, acceleration 0) moving from 10 to 13, the
                ' ticks give 11 and then 12. On the next tick 12 + 1 is not below 13, so the
                ' needle snaps to 13 and the move ends.
                _velocity += _acceleration
                Select Case direction
                    Case Is > 0
                        ' The arrival test adds the speed without the direction sign. On the step
                        ' that would reach or pass the target, the needle snaps to dblTarget and
                        ' direction returns to 0, which ends the move.
                        If _value + _velocity < dblTarget Then
                            newvalue = _value + (_velocity * direction)
                        Else
                            direction = 0
                            newvalue = dblTarget
                        End If
                    Case 0
                    Case Is < 0
                        If _value - _velocity > dblTarget Then
                            newvalue = _value + (direction * _velocity)
                        Else
                            direction = 0
                            newvalue = dblTarget
                        End If
                End Select

                ' A needle angle outside -20..120 means newvalue has left Minimum..Maximum, so it
                ' is clamped to the nearer end and the move ends.
                degrees = ConvertValues2Degrees(newvalue)
                If degrees > 120 Then
                    newvalue = _maximum
                    direction = 0
                End If
                If degrees < -20 Then
                    newvalue = _minimum
                    direction = 0
                End If

                ' This goes through the Value property, so each step fires ValueChanged and the
                ' redline checks; a step that leaves the value unchanged fires nothing.
                Value = newvalue
            End If
            ' This runs on every tick even when no move is active, so blinking continues while
            ' Timer1 runs; AccelerateTo turns the timer on and MoveDial never turns it off.
            If _AlertLight = AlertLightStyle.AlertLightBlinking Then
                alertLightLastState = Not alertLightLastState
            End If
            Me.Invalidate()
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        MoveDial()
    End Sub
    Private Sub Unit_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Locks the control to the 80-pixel face plus its border: two pixels per side for Fixed3D
        ' and one for FixedSingle. Assigning Width and Height raises Resize again, but it settles
        ' once the sizes match.
        Select Case Me.BorderStyle
            Case Windows.Forms.BorderStyle.Fixed3D
                Me.Width = 84
                Me.Height = 84
            Case Windows.Forms.BorderStyle.FixedSingle
                Me.Width = 82
                Me.Height = 82
            Case Windows.Forms.BorderStyle.None
                Me.Width = 80
                Me.Height = 80
        End Select
        Me.Invalidate()
    End Sub
    'Convert the position of the dial into a value
    Private Function ConvertDegrees2values(oldValue As Double) As Double
        If _maximum - _minimum <> 0 Then
            Return (oldValue - _minimum) * (140 / _maximum - _minimum) + 20
        End If
    End Function
    ''' <summary>
    ''' Maps a value linearly onto the needle's 140-degree sweep, from -20 at Minimum to 120 at
    ''' Maximum. With a 0..200 range, 100 gives 0.7 × 100 - 20 = 50. When Maximum equals Minimum the
    ''' scale stays 0, which avoids dividing by zero, and every value maps to -20.
    ''' </summary>
    Private Function ConvertValues2Degrees(Value2Convert As Double) As Double
        Dim degrees As Double
        degrees = _maximum - _minimum
        If degrees <> 0 Then
            degrees = 140 / degrees
        End If
        degrees = degrees * (Value2Convert - _minimum) - 20

        Return degrees
    End Function
    Public Sub AccelerateTo(NewValue As Double)
        ' Asking for the current value does nothing at all, and a move in progress is not stopped.
        If NewValue <> _value Then
            ' Stopping the timer first keeps a tick from running while direction, dblTarget and
            ' the profile speeds are being reset.
            Timer1.Enabled = False
            ' A target outside the range leaves Timer1 stopped and raises no error, so any move in
            ' progress halts where it is and blinking pauses.
            If NewValue < _minimum Or NewValue > _maximum Then

            Else
                If NewValue < _value Then
                    direction = -1
                    If _accelerationMethod = MotionType.BellCurve Then
                        ' For BellCurve, the point halfway between start and target; moving from
                        ' 100 down to 20 gives 100 - 40 = 60.
                        dblHalfWay = _value - ((_value - NewValue) / 2)
                    End If
                Else
                    direction = 1
                    If _accelerationMethod = MotionType.BellCurve Then
                        dblHalfWay = _value + ((NewValue - _value) / 2)
                    End If
                End If
                dblTarget = NewValue
                ' Loads the profile's starting speeds, discarding any velocity left from the
                ' previous move, except under Custom.
                AccelControl()
                Timer1.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the starting velocity and acceleration for each profile. Custom has no case, so the
    ''' Velocity and Acceleration values set by the caller are used as they stand.
    ''' </summary>
    Private Sub AccelControl()
        Select Case _accelerationMethod
            Case MotionType.SteadyAndAverage
                _velocity = 1
                _acceleration = 0
            Case MotionType.SteadyAndSlow
                _velocity = 0.2
                _acceleration = 0
            Case MotionType.SteadyAndFast
                _velocity = 5
                _acceleration = 0
            Case MotionType.BellCurve
                _velocity = 2
                _acceleration = 0.1
            Case MotionType.SlowlyIncreasing
                _velocity = 3
                _acceleration = 0.2
            Case MotionType.SlowlyDecreasing
                _velocity = 6
                _acceleration = -0.1
            Case MotionType.Increasing
                _velocity = 1
                _acceleration = 2
            Case MotionType.Decreasing
                _velocity = 14
                _acceleration = -0.66
        End Select
    End Sub
    ''' <summary>
    ''' Clicks on the value label take focus and are passed on as the control's own Click and
    ''' DoubleClick, so the label does not swallow them.
    ''' </summary>
    Private Sub lblValue_Click(sender As Object, e As EventArgs) Handles lblValue.Click
        Me.Focus()
        Me.OnClick(e)
    End Sub

    Private Sub lblValue_DoubleClick(sender As Object, e As EventArgs) Handles lblValue.DoubleClick
        Me.Focus()
        Me.OnDoubleClick(e)
    End Sub
End Class
