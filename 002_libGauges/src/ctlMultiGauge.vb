Imports System.Math

''' <summary>
''' Panel that places a dial, an on/off control, a thermometer and five labels on a 216x170 layout
''' and drives them from one Single value, with optional timer animation toward that value.
''' </summary>
Public Class ctlMultiGauge
    Inherits Panel

    Private tmrAnim As New Timer                        'Timer used for animation
    Private fAnimVal As Single                          'Current Animated Value on Something (Dial or Thermometer)
    Private bAddSub As Boolean = False                  'Direction of Animation

#Region " Control Components and Properties "

    '///////////////////////////////////////////////////////////////////////////////////////////
    '////// MAIN CONTROL ELEMENTS
    '///////////////////////////////////////////////////////////////////////////////////////////

    ' The Dial or Brass Rod
    Private WithEvents _Dial As ctlGauge.UctGaugeDial
    Public Property Dial() As ctlGauge.UctGaugeDial
        Get
            Return _Dial
        End Get
        Set(ByVal Value As ctlGauge.UctGaugeDial)
            _Dial = Value
        End Set
    End Property

    ' The On/Off Control
    Private WithEvents _OnOff As ctlOnOff
    Public Property OnOff() As ctlOnOff
        Get
            Return _OnOff
        End Get
        Set(ByVal Value As ctlOnOff)
            _OnOff = Value
        End Set
    End Property

    ' The Thermometer
    Private WithEvents _Therm As PerpetuumSoft.Widgets.AdvancedTank
    Public Property Therm() As PerpetuumSoft.Widgets.AdvancedTank
        Get
            Return _Therm
        End Get
        Set(ByVal Value As PerpetuumSoft.Widgets.AdvancedTank)
            _Therm = Value
        End Set
    End Property


    '///////////////////////////////////////////////////////////////////////////////////////////
    '////// TEXT LABELS IN MULTIGAUGE
    '//////
    '////// NOTE: ADDING MORE TEXT BLOCKS - INCREMENT "ENUM GaugeLabels" 
    '////// ALSO NOTE WHERE THE NUMBER GOES (DIFFERS FROM MID1 TO MID2/ET AL).  
    '////// ALSO ADD CONTROL TO INSTANCE
    '///////////////////////////////////////////////////////////////////////////////////////////

    Enum GaugeLabels As Integer
        Middle = 0
        LeftMiddle = 1
        LowerMiddle = 2
        UpperLeft = 3
        UpperRight = 4
    End Enum


    Private WithEvents _GaugeLabelMid1 As Windows.Forms.Label
    Public Property GaugeLabelMid1() As Windows.Forms.Label
        Get
            Return _GaugeLabelMid1
        End Get
        Set(ByVal Value As Windows.Forms.Label)
            _GaugeLabelMid1 = Value
        End Set
    End Property

    Private WithEvents _GaugeLabelMid2 As Windows.Forms.Label
    Public Property GaugeLabelMid2() As Windows.Forms.Label
        Get
            Return _GaugeLabelMid2
        End Get
        Set(ByVal Value As Windows.Forms.Label)
            _GaugeLabelMid2 = Value
        End Set
    End Property

    Private WithEvents _GaugeLabelLeft As Windows.Forms.Label
    Public Property GaugeLabelLeft() As Windows.Forms.Label
        Get
            Return _GaugeLabelLeft
        End Get
        Set(ByVal Value As Windows.Forms.Label)
            _GaugeLabelLeft = Value
        End Set
    End Property

    Private WithEvents _GaugeLabelRight As Windows.Forms.Label
    Public Property GaugeLabelRight() As Windows.Forms.Label
        Get
            Return _GaugeLabelRight
        End Get
        Set(ByVal Value As Windows.Forms.Label)
            _GaugeLabelRight = Value
        End Set
    End Property

    Private WithEvents _GaugeLabelMidLeft As Windows.Forms.Label
    Public Property GaugeLabelMidLeft() As Windows.Forms.Label
        Get
            Return _GaugeLabelMidLeft
        End Get
        Set(ByVal Value As Windows.Forms.Label)
            _GaugeLabelMidLeft = Value
        End Set
    End Property


#End Region

    '**************************************
    '**       PROPERTIES OF CONTROL
    '**************************************

    Public Sub New()
        MyBase.New()
        Try
            'SUSPEND LAYOUT WHILE BEING CREATED TO SAVE TIME IN THREADING
            Me.SuspendLayout()

            ' Map animating timer to local handler
            AddHandler tmrAnim.Tick, AddressOf Me.AnimHandler

            '*************************************************
            '** SET PROPERTIES OF PARENT PANEL DIMENSIONS (OR ELSE)
            '** Original 216x170
            With Me
                .AutoScroll = False
                .AutoSize = False
                .BackColor = System.Drawing.Color.White
                ' 216x170 is the base size that NewLeft and NewHeight subtract when SetTankParams
                ' repositions the thermometer.
                .Size = New Size(216, 170)
            End With


            '*************************************************
            '** INSTANTIATE IN ORDER OF ZINDEX (SO TO AVOID CALLING ONTOP ALL THE TIME);
            '** SPECIFY ORDER BUT IN REVERSE.  I.E., TOP OF PANEL IS ZINDEX 0, SO WORK UP
            '** Create the dial
            _Dial = New ctlGauge.UctGaugeDial()
            With _Dial
                .Location = New Point(12, 0)
                .Visible = True
            End With

            '*************************************************
            '** CREATE THE ON/OFF CONTROL, 
            '** SINCE NOW OVERLAPPING GROUP TOP, MOVE AND RESIZE DOWNWARD
            _OnOff = New ctlOnOff
            With _OnOff
                .Location = New System.Drawing.Point(74, 50)
                .Visible = False
            End With

            '*************************************************
            '** SET THERMOMETER CONTROL PARAMETERS (HEIGHT, WIDTH, ANCHOR POSITION)
            _Therm = New PerpetuumSoft.Widgets.AdvancedTank()
            ' Layout is already suspended by this constructor, and passing True skips a second
            ' Suspend/Resume pair.
            SetThermometerParams(True)

            ' Name/In-line chart for convenience
            With _Therm
                .Name = "Therm1"
                .Text = "Therm"
                ' The hidden thermometer and on/off control never animate. SetValue writes their
                ' values directly until they are shown.
                .Visible = False
            End With

            ' Add Label Controls to Arrays and modify properties
            For iLbl As Integer = 1 To 5
                Dim Lbl As New Windows.Forms.Label
                Dim pntLocation As New Point(0, 0)
                Dim sizNew As New Size(86, 18)
                Dim alignText As ContentAlignment = ContentAlignment.MiddleCenter
                Dim clrText As Color = Color.DarkBlue

                ' Create a new label based on order defined
                Select Case iLbl
                    Case 1
                        clrText = Color.Black
                        pntLocation = New Point(76, 127)
                        sizNew = New Size(66, 17)
                        _GaugeLabelMid1 = Lbl
                    Case 2
                        pntLocation = New Point(55, 146)
                        sizNew = New Size(108, 18)
                        _GaugeLabelMid2 = Lbl
                    Case 3
                        _GaugeLabelLeft = Lbl
                    Case 4
                        pntLocation = New Point(130, 0)
                        _GaugeLabelRight = Lbl
                    Case 5
                        clrText = Color.Black
                        pntLocation = New Point(38, 127)
                        sizNew = New Size(62, 27)
                        _GaugeLabelMidLeft = Lbl

                End Select

                ' Set the label based on parameters above
                If Lbl IsNot Nothing Then
                    With Lbl
                        .AutoSize = False
                        .ForeColor = clrText
                        .Location = pntLocation
                        .Size = sizNew
                        .Text = ""
                        .TextAlign = alignText
                        .Visible = True
                    End With
                End If
            Next

            '===========================================
            '== Add controls to parent control
            '===========================================
            Me.Controls.Add(_Dial)
            Me.Controls.Add(_OnOff)
            Me.Controls.Add(_Therm)
            Me.Controls.Add(_GaugeLabelMid1)
            Me.Controls.Add(_GaugeLabelMid2)
            Me.Controls.Add(_GaugeLabelLeft)
            Me.Controls.Add(_GaugeLabelRight)
            Me.Controls.Add(_GaugeLabelMidLeft)

            '==> REARRANGE ZINDEXES OF LABELS (READD HIGHEST MEMBERS)
            _GaugeLabelMid1.BringToFront()
            _GaugeLabelMid2.BringToFront()
            _GaugeLabelLeft.BringToFront()
            _GaugeLabelRight.BringToFront()
            _GaugeLabelMidLeft.BringToFront()

            ' Hide the Left, Right and Lower Right text nodes
            'TURN ON ONLY THOSE WHO ARE USED!!
            _GaugeLabelLeft.Visible = False
            _GaugeLabelRight.Visible = False
            _GaugeLabelMidLeft.Visible = False


        Finally
            'REDISPLAY ACCESSOR TABS
            Me.ResumeLayout()
        End Try

    End Sub


    '****************************************************************************
    '** SET THERMOMETER PARAMETERS BEGINNING
    Public Sub SetThermometerParams(ByVal bDefaultValues As Boolean)
        ' Thermometer Assembly 216x170
        If Not bDefaultValues Then
            '*********************************************
            '** OPTIMIZE PERFORMANCE BY STOPPING REDRAWS UNTIL DONE
            Me.SuspendLayout()
        End If
        Try
            With _Therm
                .BackColor = Color.White
                .BarIndent = 25
                .BarWidth = 30
                .Bevel.Style = PerpetuumSoft.Widgets.BevelStyle.None
                .IndicatorOnly = True
                .IndicatorWidth = 35
                .Labels = New String() {}
                ' Blue is only forced at zero, so a color set by CheckThermColor survives a
                ' re-layout.
                If (.Value = 0) Then .LiquidColor = Color.Blue
                .Orientation = PerpetuumSoft.Widgets.Orientation.Vertical
                .ScaleColor = Color.DarkGreen
                .TabIndex = 2
                .TankWidth = 2
                .WarningColor = Color.DarkGoldenrod
                .TicksPosition = PerpetuumSoft.Widgets.SliderElementsPosition.Right
                .LabelsPosition = PerpetuumSoft.Widgets.SliderElementsPosition.Right
                If bDefaultValues Then
                    .Location = New Point(97, 0)
                    .Size = New Size(115, 174)
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
                    .DangerValue = 150
                    .Maximum = 200
                    .Minimum = -50
                    .TicksCount = 8
                    .WarningValue = 100
                End If
            End With
        Finally
            ' Resume only when this call suspended layout. With defaults the caller owns the
            ' suspend.
            If Not bDefaultValues Then
                '*********************************************
                '** RESTART REDRAWING DURING ANIMATION RESTART IF PAUSED
                Me.ResumeLayout()
            End If
        End Try
    End Sub

    '****************************************************************************
    '** MODIFY THE POSITIONS OF THE THERMOMETER IMMEDIATELY BEFORE REDRAWING CONTROLS
    Public Sub SetTankParams()
        '***************************************************
        '** OPTIMIZE PERFORMANCE BY CHECKING CHANGES ONLY ONCE
        Me.SuspendLayout()
        Try
            With _Therm
                .BackColor = Color.White
                .BarIndent = 50
                .BarWidth = 80
                .Bevel.Style = PerpetuumSoft.Widgets.BevelStyle.None
                .IndicatorOnly = True
                .IndicatorWidth = 85
                .Labels = New String() {}
                If (.Value = 0) Then .LiquidColor = Color.Blue
                .Orientation = PerpetuumSoft.Widgets.Orientation.Vertical
                .ScaleColor = Color.DarkGreen
                .TabIndex = 2
                .TankWidth = 2
                .WarningColor = Color.DarkGoldenrod
                .TicksPosition = PerpetuumSoft.Widgets.SliderElementsPosition.Left
                .LabelsPosition = PerpetuumSoft.Widgets.SliderElementsPosition.Left
                ' Keeps the thermometer's right and bottom margins fixed as the panel grows.
                ' Example: a 300x200 panel gives left 93 + 84 = 177 and height 167 + 30 = 197.
                .Location = New Point(NewLeft(93), 1)
                .Size = New Size(126, NewHeight(167))
            End With
        Finally
            Me.ResumeLayout()
        End Try
    End Sub

    '****************************************************************************
    '*  RESIZE BASED ON HEIGHT AND WIDTH OF PANEL
    Private Function NewLeft(ByVal iStart As Integer) As Integer
        NewLeft = iStart
        ' Offset by how much wider the panel is than 216. This is negative if the panel is
        ' narrower.
        NewLeft += (Me.Width - 216)
    End Function

    '****************************************************************************
    '*  RESIZE BASED ON HEIGHT AND WIDTH OF PANEL
    Private Function NewHeight(ByVal iStart As Integer) As Integer
        NewHeight = iStart
        ' Offset by how much taller the panel is than 170.
        NewHeight += (Me.Height - 170)
    End Function


    ' RETURN VALUE CONVERTED TO ZERO OR 1 FOR TRUE/FALSE
    Public Function IsOn(Optional ByVal bRethrow As Boolean = False) As Boolean
        IsOn = False
        Try
            ' An odd rounded value means on. CLng rounds halves to even, so 3 and 2.6 are on,
            ' while 2.5 and 3.5 (to 2 and 4) are off. NaN or a value outside Long range throws;
            ' that returns False unless bRethrow is set.
            If CLng(fVal) And 1 Then IsOn = True
        Catch ex As Exception
            If bRethrow Then
                Throw
            End If
        End Try
    End Function


#Region " LABEL MANIPULATION MEMBERS"

    ' Set an individual label to the given string
    Public Sub SetLabel(ByVal InLbl As GaugeLabels, ByVal sText As String)
        ' Unmapped enum values give Nothing, and the text is then ignored.
        Dim Lbl As Label = Labels(InLbl)
        If Lbl IsNot Nothing Then Lbl.Text = sText
    End Sub

    ' Return label collection
    Default Public ReadOnly Property Labels(ByVal InLbl As GaugeLabels) As Label
        Get
            Labels = Nothing
            ' The mapping is not by enum number: LeftMiddle is the fifth label created and UpperLeft
            ' the third. Keep it in step with the label creation loop.
            Select Case InLbl
                Case GaugeLabels.Middle : Labels = _GaugeLabelMid1
                Case GaugeLabels.LowerMiddle : Labels = _GaugeLabelMid2
                Case GaugeLabels.LeftMiddle : Labels = _GaugeLabelMidLeft
                Case GaugeLabels.UpperRight : Labels = _GaugeLabelRight
                Case GaugeLabels.UpperLeft : Labels = _GaugeLabelLeft
            End Select
        End Get
    End Property
#End Region

#Region " VALUE MANIPULATION MEMBERS"
    Private bAnim As Boolean                   'Animation On/Off
    ''' <summary>
    ''' Default step of 1 per tick.
    ''' </summary>
    Private fAnim As Single = 1                'Animation Increment
    Private iAnim As Integer                   'Animation Interval in ms

    Private fVal As Single ' Value of gauge


    ' Sets the value and choose view as necessary
    Private Sub SetValue()

        Dim bAnimate As Boolean = False
        Dim fTemp As Single

        ' Turn on or off depending on odd/even number
        _OnOff.ButtonOn = IsOn(False)

        ' The Dial will only animate if
        '   - It is Enabled AND it is visible
        '   - ONLY supports PW Gauge now
        If Not _Dial Is Nothing AndAlso
                Not _Dial.Gauge Is Nothing Then
            ' Animation needs the animate flag and both the dial and its gauge visible. Otherwise
            ' the dial jumps straight to the value.
            If (bAnim AndAlso _Dial.Visible AndAlso _Dial.Gauge.Visible) Then
                bAnimate = True
            Else
                _Dial.Gauge.Value = fVal
            End If
        End If

        ' The Thermometer will only animate if 
        '   - It is Enabled AND it is visible
        If Not _Therm Is Nothing Then
            If (bAnim AndAlso _Therm.Visible) Then
                bAnimate = True
            Else
                ' The thermometer holds an Integer, so the value is rounded with CInt (halves to
                ' even, 2.5 to 2).
                _Therm.Value = CInt(fVal)
            End If
        End If

        If bAnimate = True Then

            '**********************************************************
            ' We're animating - if we're already drawing then halt processing
            ' we'll catch up on the next pass
            If tmrAnim.Enabled Then tmrAnim.Enabled = False

            ' Pause in case chart was animating and new animation requires refresh
            CheckAnimation()

            Dim bAnimNext As Boolean = True
            fTemp = fVal

            '***************************************************
            '** STOP BOTH MOTION AND HANG ON DIAL IF STILL
            '** READY TO STOP HERE
            If fTemp = fAnimVal Then
                bAnimNext = False

            '***************************************************
            '** GO IN REVERSE TO REACH THE CURRENT ANIMATION SETTING
            ElseIf fTemp < fAnimVal Then
                bAddSub = False

            ElseIf fTemp > fAnimVal Then
                bAddSub = True

            End If


            If bAnimNext Then
                If iAnim > 0 Then
                    tmrAnim.Interval = iAnim
                Else
                    ' Default tick of 100 ms when AnimateInterval is zero or negative.
                    tmrAnim.Interval = 100
                End If

                ' Start the animation
                tmrAnim.Enabled = True
            End If

        Else
            '************************
            ' No animation required, just set _Dial animated value to this value
            fAnimVal = fVal

            'If thermometer change colors
            If Not _Therm Is Nothing Then
                ' Without animation, no tick will recolor the liquid, so do it here.
                CheckThermColor()

            End If

        End If
    End Sub


    '**************************************
    '**       ANIMATION MERGE
    '**************************************

    ' Handle the Animation Timer Event
    Private Sub AnimHandler(ByVal sender As Object, ByVal e As EventArgs)

        Dim fAdd As Single

        ' The sign of AnimateIncrement is ignored and a zero step becomes 1, so every tick moves
        ' and the timer always stops. Example: from 10 toward 12.5 with step 1 the values are 11,
        ' 12, then 13, which is snapped to 12.5.
        fAdd = Math.Abs(fAnim)

        If fAdd <= 0 Then
            fAdd = 1
        End If

        ' Direction was fixed in SetValue when the timer started. The snap to fVal keeps the last
        ' step from overshooting the target.
        If bAddSub = True Then
            fAnimVal += fAdd

            If fAnimVal >= fVal Then
                ' Reached the correct value so display it and exit.
                tmrAnim.Enabled = False
                fAnimVal = fVal
            End If
        Else
            fAnimVal -= fAdd

            If fAnimVal <= fVal Then
                ' Reached the correct value so display it and exit.
                tmrAnim.Enabled = False
                fAnimVal = fVal
            End If
        End If

        '*****************************************************************
        '** SET DIAL AND THERMOMETER TO CORRECT ANIMATION VALUE
        _Dial.Gauge.Value = fAnimVal

        'thermometer adjustments here
        _Therm.Value = CInt(fAnimVal)
        CheckThermColor()
    End Sub

    ' Set the thermometer liquid color from the animated value
    Public Sub CheckThermColor()
        Dim iR, iB As Integer

        ' Any exception while recoloring is swallowed, leaving the previous liquid color.
        Try
            If Not _Therm Is Nothing Then
                '***************************************************************
                '**  HERE WAS WHERE SCALE WAS INVERTED TO MAKE SURE CHANGE
                iR = GetClrVal(_Therm.Minimum, _Therm.Maximum, fAnimVal, False)
                iB = GetClrVal(_Therm.Minimum, _Therm.Maximum, fAnimVal, True)

                'MAKE SURE THAT R, B, G ARE GREATER THAN 0 OR LESS THAN 255
                ' Values outside Minimum..Maximum give shares below 0 or above 255. Those are
                ' pinned here before Color.FromArgb, which would otherwise throw.
                CheckColorRange(iR)
                CheckColorRange(iB)

                _Therm.LiquidColor = Color.FromArgb(255, iR, 0, iB)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Check colors are within range, else set to 0 or 255
    Private Sub CheckColorRange(ByRef iVal As Integer)
        Select Case iVal
            Case Is < 0 : iVal = 0
            Case 0 To 255 ' Do nothing if already within range
            Case Else : iVal = 255
        End Select
    End Sub

    ' Returns the Red Value (color) for this condition
    Private Function GetClrVal(ByVal dMin As Double, ByVal dMax As Double, ByVal dVal As Double, ByVal bInvert As Boolean) As Integer
        Dim dScale As Double
        Dim dDecimal As Double
        GetClrVal = 0
        dScale = 0

        ' Get scale (will return negative results for inverse number - use Abs
        dScale = Abs(dMax - dMin)

        ' If scale is valid
        If dScale > 0 Then
            '***************************************
            '** GET DECIMAL REPRESENTATION OF VALUE
            dScale = (dVal - dMin) / dScale
            dDecimal = dScale

            '***************************************
            '**  INVERT IF CALLED FOR
            If bInvert Then dDecimal = 1 - dDecimal

            ' Implicit conversion to Integer rounds halves to even: 127.5 becomes 128. If dMax
            ' equals dMin the result stays 0, so both shares are 0 and the liquid turns black.
            GetClrVal = 255 * dDecimal
        End If
    End Function

    ' Checks to see if the current animation requires a redraw
    ' Or if the current value is within bounds
    Public Sub CheckAnimation()

        ' Check Dial first
        Dim gDial As ctlGauge.AGauge = _Dial.Gauge

        '***************************************************************
        '** ONLY ASSIGN MINIMUM TO ANIMATED VALUE IF LESS THAN ANIMATED MINIMUM
        'Check min
        If fAnimVal < gDial.MinValue Then fAnimVal = gDial.MinValue

        'Check Max
        If fAnimVal > gDial.MaxValue Then fAnimVal = gDial.MaxValue

        'Check min
        If fVal < gDial.MinValue Then fVal = gDial.MinValue

        'Check Max
        If fVal > gDial.MaxValue Then fVal = gDial.MaxValue

        gDial = Nothing

        '****************************************
        '** THERMOMETER ANIMATED VALUE WITHIN RANGE
        'Check Thermometer Min
        If fAnimVal < _Therm.Minimum Then fAnimVal = _Therm.Minimum
        If fAnimVal > _Therm.Maximum Then fAnimVal = _Therm.Maximum

        'Check Thermometer MAX
        If fVal < _Therm.Minimum Then fVal = _Therm.Minimum
        If fVal > _Therm.Maximum Then fVal = _Therm.Maximum

    End Sub

    'Pass numeric value to the dial
    Public Property Value() As Single
        Get
            Value = fVal
        End Get
        Set(ByVal Val As Single)

            ' Make sure the animated value is set when animation STOPPED
            '   so it can jump back and forth between them
            If tmrAnim.Enabled = False Then
                ' When no animation is running, restart the animation from the value last set, so
                ' the dial moves from old to new. While the timer runs, fAnimVal keeps its
                ' mid-flight position and the new target is approached from there.
                fAnimVal = fVal
            End If

            fVal = Val

            SetValue()

        End Set
    End Property

    ' Animate the dials
    Public Property Animate() As Boolean
        Get
            Animate = bAnim
        End Get
        Set(ByVal bNewAnim As Boolean)
            bAnim = bNewAnim
        End Set
    End Property

    ' Animation increment
    Public Property AnimateIncrement() As Single
        Get
            AnimateIncrement = fAnim
        End Get
        Set(ByVal fNewAnim As Single)
            fAnim = fNewAnim
        End Set
    End Property

    ' Animation interval in milliseconds
    Public Property AnimateInterval() As Integer
        Get
            AnimateInterval = iAnim
        End Get
        Set(ByVal iNewAnim As Integer)
            iAnim = iNewAnim
        End Set
    End Property

#End Region

    '*****************************
    '**  DESTRUCTOR
    '*****************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
        ' The timer is stopped and unhooked so no later tick writes to disposed gauges. Exceptions
        ' during cleanup are ignored.
        Try
            'First, shut off animation
            If Not tmrAnim Is Nothing Then
                If tmrAnim.Enabled = True Then
                    tmrAnim.Enabled = False
                End If
                RemoveHandler tmrAnim.Tick, AddressOf Me.AnimHandler
                tmrAnim.Dispose()
            End If

            ' Dispose objects 
            If Not _Dial Is Nothing Then _Dial.Dispose()
            If Not _OnOff Is Nothing Then _OnOff.Dispose()
            If Not _Therm Is Nothing Then _Therm.Dispose()

            If Not _GaugeLabelMid1 Is Nothing Then _GaugeLabelMid1.Dispose()
            If Not _GaugeLabelMid2 Is Nothing Then _GaugeLabelMid2.Dispose()
            If Not _GaugeLabelLeft Is Nothing Then _GaugeLabelLeft.Dispose()
            If Not _GaugeLabelRight Is Nothing Then _GaugeLabelRight.Dispose()
            If Not _GaugeLabelMidLeft Is Nothing Then _GaugeLabelMidLeft.Dispose()

        Catch
        End Try
    End Sub


    '***************************************************************************
    '***************************************************************************
    '**   HARD-CODED GAUGE DEFAULTS - ASSUME ONLY ONE 216x170 DIAL PER FORM
    '**   NOTES 11/08/2006
    '***************************************************************************
    '***************************************************************************

    Public Class GaugeDefaults
        Public Const Left As Integer = 12
        Public Const Top As Integer = 0
        Public Const Width As Integer = 203
        Public Const Height As Integer = 165

        ' Base Arc Specifiers
        Public Const BaseArcRadius As Integer = 80       ' Radius of the BaseArc.  This defualt value is computed
        Public Const BaseArcStart As Integer = 145        ' Start angle for the arc
        Public Const BaseArcSweep As Integer = 250        ' Sweep of the arc.  Must be positive
        Public Const BaseArcWidth As Integer = 1          ' Stroke width of the arc
        ' Arc Center (in the local coordinate system)
        Public Const CenterX As Integer = 100
        Public Const CenterY As Integer = 100
        ' Radius of the needle ends in the local coordinate system of the indicator line of the UctGaugeDial control
        Public Const NeedleRadius As Integer = 80        ' This will be zero for a const value
        Public Const NeedleWidth As Integer = 2
        ' Overlay ranges in the local coordinate system of the RangeSet of the UctGaugeDial control
        Public Const RangeInnerRadius1 As Integer = 70      ' This will be zero for a const value
        Public Const RangeOuterRadius1 As Integer = 75      ' This will be zero for a const value
        Public Const RangeInnerRadius2 As Integer = 1  ' This will be zero for a const value
        Public Const RangeOuterRadius2 As Integer = 75      ' This will be zero for a const value
        ' Scale Line Characteristics
        Public Const ScaleLinesMajorRadiusInner As Integer = 70
        Public Const ScaleLinesMajorRadiusOuter As Integer = 80
        Public Const ScaleLinesMajorWidth As Integer = 2
        Public Const ScaleLinesMinorRadiusInner As Integer = 76
        Public Const ScaleLinesMinorRadiusOuter As Integer = 80
        Public Const ScaleLinesMinorWidth As Integer = 1

        ' Scale Number Radius
        Public Const ScaleNumbersRadius As Integer = 95
    End Class

End Class
