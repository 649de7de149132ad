Imports libGauges
Imports Microsoft.VisualBasic.PowerPacks

' Jobs 26-28: the gauge library's controls show the values a caller gives them.
Public Class GaugeTests

    ''' <summary>
    ''' Polls done on this thread and runs the message loop through Application.DoEvents between
    ''' checks, so timers owned by this thread can tick. It gives up after five seconds without
    ''' failing, so each caller asserts afterwards and a timeout shows up as a wrong value.
    ''' </summary>
    Private Shared Sub Pump(done As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(5)
        While Not done() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    <Fact>
    Public Sub MultiGauge_value_reaches_dial_and_tank_and_colours_it()
        Using g As New ctlMultiGauge()
            ' Both the dial and the tank are set to the same 0 to 200 scale before Value is set,
            ' so 150 sits three quarters up each.
            g.Dial.Gauge.MaxValue = 200
            g.Therm.Minimum = 0 : g.Therm.Maximum = 200
            g.Value = 150
            Assert.Equal(150.0F, g.Dial.Gauge.Value)
            Assert.Equal(150, g.Therm.Value)
            ' Level is compared to three decimal places: 150 on a 0 to 200 scale is 150 / 200 =
            ' 0.75.
            Assert.Equal(0.75, g.Therm.Level, 3)
            ' three quarters up the scale: red 191, blue 64
            Assert.Equal(Color.FromArgb(255, 191, 0, 64), g.Therm.LiquidColor)
            Assert.Equal("150", g.Value.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub MultiGauge_IsOn_rounds_half_to_even_and_drives_the_lamp()
        Using g As New ctlMultiGauge()
            ' 2.6 rounds to 3 and is expected to read as on, which also lights the lamp.
            g.Value = 2.6F
            Assert.True(g.IsOn())
            Assert.True(g.OnOff.ButtonOn)
            ' Under half-to-even rounding, 2.5 goes to 2 and 3.5 goes to 4. The test expects both
            ' to read as off.
            g.Value = 2.5F
            Assert.False(g.IsOn())
            g.Value = 3.5F
            Assert.False(g.IsOn())
        End Using
    End Sub

    <Fact>
    Public Sub MultiGauge_animation_steps_to_its_target_and_stops_there_within_range()
        Using f As New Form(), g As New ctlMultiGauge()
            ' The gauge is placed on a shown form, which gives it a window handle in this thread's
            ' message loop for Pump to drive.
            f.Controls.Add(g)
            f.Show()
            g.Dial.Gauge.MinValue = 0 : g.Dial.Gauge.MaxValue = 100
            g.Therm.Minimum = 0 : g.Therm.Maximum = 100
            g.Animate = True
            ' The steps are 3 apart and come every 5 ms. 10.5 is not a whole number of steps from
            ' 0, so the exact equality below checks that the last step stops on the target and
            ' does not pass it.
            g.AnimateIncrement = 3
            g.AnimateInterval = 5
            g.Value = 10.5F
            ' Just after Value is set, the dial is still short of the target, which shows the
            ' change is animated and not applied at once.
            Assert.True(g.Dial.Gauge.Value < 10.5F)
            Pump(Function() g.Dial.Gauge.Value = 10.5F)
            Assert.Equal(10.5F, g.Dial.Gauge.Value)
            ' past the range: clamped to the dial's maximum
            g.Value = 500
            Pump(Function() g.Dial.Gauge.Value = 100)
            Assert.Equal(100.0F, g.Dial.Gauge.Value)
            ' Value reads back 100 and not 500, so the clamp applies to the stored value as well
            ' as to the dial.
            Assert.Equal(100.0F, g.Value)
            Dim stopAt = DateTime.Now.AddMilliseconds(200)
            ' Only time ends this wait. Pumping another 200 ms then checking the dial shows the
            ' animation has stopped and does not drift.
            Pump(Function() DateTime.Now > stopAt)
            Assert.Equal(100.0F, g.Dial.Gauge.Value)
        End Using
    End Sub

    <Fact>
    Public Sub OnOff_lamp_is_green_when_on_and_grey_when_off()
        Using lamp As New ctlOnOff()
            ' The child and shape indexes (both 0) depend on the control's layout order.
            Dim oval = CType(CType(lamp.Controls(0), ShapeContainer).Shapes(0), OvalShape)
            Assert.Equal(Color.FromArgb(64, 64, 64), oval.FillColor)
            lamp.ButtonOn = True
            Assert.Equal(Color.Green, oval.FillColor)
            Assert.Equal(Color.Lime, oval.FillGradientColor)
            lamp.ButtonOn = False
            Assert.Equal(Color.Silver, oval.FillGradientColor)
        End Using
    End Sub

    <Fact>
    Public Sub UctTherm_level_follows_value_between_min_and_max()
        Using t As New ctlUctTherm()
            Dim tube = t.Controls("pnlTherm")
            Dim level = tube.Controls("pnlVal")
            ' The tube's height is read once. The level panel's Top measures the empty part of the
            ' tube from its top.
            Dim h = tube.ClientSize.Height
            t.MinValue = 0 : t.MaxValue = 100
            t.Value = 100
            Assert.Equal(0, level.Top)
            t.Value = 25
            ' 25 on a 0 to 100 scale leaves three quarters of the tube empty. With h = 200, Top =
            ' CInt(0.75 * 200) = 150.
            Assert.Equal(CInt(0.75 * h), level.Top)
            t.Value = -10
            ' A value below MinValue leaves the tube empty, so the level panel sits at the bottom
            ' with Top = h.
            Assert.Equal(h, level.Top)
        End Using
    End Sub
End Class
