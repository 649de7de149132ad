' Stand-in for the dial gauge control (ctlGauge.UctGaugeDial with its AGauge), which can't be
' had: only the members libGauges calls; it draws a needle on an arc over MinValue..MaxValue.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace ctlGauge

    ''' <summary>The dial itself: an arc with the needle at Value.</summary>
    Public Class AGauge
        Inherits Control
        Private _value As Single
        Private _min As Single
        Private _max As Single = 100

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Property Value As Single
            Get
                Return _value
            End Get
            Set(v As Single)
                _value = v
                Invalidate()
            End Set
        End Property

        Public Property MinValue As Single
            Get
                Return _min
            End Get
            Set(v As Single)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Single
            Get
                Return _max
            End Get
            Set(v As Single)
                _max = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Angle in degrees of the needle: 145 at MinValue, sweeping 250 to MaxValue.</summary>
        Private ReadOnly Property NeedleAngle As Single
            Get
                Dim f As Single = 0
                If _max <> _min Then f = (_value - _min) / (_max - _min)
                f = Math.Max(0, Math.Min(1, f))
                Return 145 + 250 * f
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r = Math.Min(Width, Height) \ 2 - 8
            If r <= 0 Then Return
            Dim cx = Width \ 2, cy = Height \ 2 + 8
            g.DrawArc(Pens.Black, cx - r, cy - r, 2 * r, 2 * r, 145, 250)
            Dim a = NeedleAngle * Math.PI / 180
            Using p As New Pen(Color.Red, 2)
                g.DrawLine(p, cx, cy, CSng(cx + r * Math.Cos(a)), CSng(cy + r * Math.Sin(a)))
            End Using
            g.DrawString(_min.ToString("0.##"), Font, Brushes.Black, cx - r, cy + r \ 2)
            Dim sMax = _max.ToString("0.##")
            g.DrawString(sMax, Font, Brushes.Black, cx + r - g.MeasureString(sMax, Font).Width, cy + r \ 2)
        End Sub
    End Class

    ''' <summary>A panel of the dial's default size holding one AGauge.</summary>
    Public Class UctGaugeDial
        Inherits UserControl

        Public ReadOnly Property Gauge As AGauge

        Public Sub New()
            Size = New Size(203, 165)
            Gauge = New AGauge With {.Dock = DockStyle.Fill}
            Controls.Add(Gauge)
        End Sub
    End Class
End Namespace
