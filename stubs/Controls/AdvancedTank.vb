' Stand-in for PerpetuumSoft.Widgets.AdvancedTank, which can't be had: only the members libGauges
' calls; it draws a tank filled to Value between Minimum and Maximum, with its scale of ticks.
Imports System.Drawing
Imports System.Windows.Forms

Namespace PerpetuumSoft.Widgets

    Public Enum BevelStyle
        None = 0
    End Enum

    Public Enum Orientation
        Vertical = 1
    End Enum

    Public Enum SliderElementsPosition
        Left = 0
        Right = 1
    End Enum

    Public Class Bevel
        Public Property Style As BevelStyle
    End Class

    Public Class AdvancedTank
        Inherits Control
        Private _value As Integer
        Private _min As Double
        Private _max As Double = 100
        Private _liquid As Color = Color.Blue

        Public ReadOnly Property Bevel As New Bevel
        Public Property BarIndent As Integer
        Public Property BarWidth As Integer = 30
        Public Property IndicatorOnly As Boolean
        Public Property IndicatorWidth As Integer
        Public Property Labels As String() = New String() {}
        Public Property Orientation As Orientation = Orientation.Vertical
        Public Property ScaleColor As Color = Color.Black
        Public Property TankWidth As Integer
        Public Property WarningColor As Color
        Public Property TicksPosition As SliderElementsPosition
        Public Property LabelsPosition As SliderElementsPosition
        Public Property DangerValue As Double
        Public Property WarningValue As Double
        Public Property TicksCount As Integer = 5

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                _value = v
                Invalidate()
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return _min
            End Get
            Set(v As Double)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _max
            End Get
            Set(v As Double)
                _max = v
                Invalidate()
            End Set
        End Property

        Public Property LiquidColor As Color
            Get
                Return _liquid
            End Get
            Set(v As Color)
                _liquid = v
                Invalidate()
            End Set
        End Property

        ''' <summary>Share of the tank that is filled, 0 to 1.</summary>
        Public ReadOnly Property Level As Double
            Get
                If _max = _min Then Return 0
                Return Math.Max(0, Math.Min(1, (_value - _min) / (_max - _min)))
            End Get
        End Property

        ''' <summary>The tank's outline inside the control, beside its scale.</summary>
        Private ReadOnly Property TankBounds As Rectangle
            Get
                Dim w = Math.Max(4, Math.Min(BarWidth, Width - 40))
                Dim x = If(TicksPosition = SliderElementsPosition.Left, Width - w - 4, 4)
                Return New Rectangle(x, 6, w, Math.Max(4, Height - 12))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim r = TankBounds
            Dim h = CInt(r.Height * Level)
            Using b As New SolidBrush(_liquid)
                g.FillRectangle(b, r.X, r.Bottom - h, r.Width, h)
            End Using
            g.DrawRectangle(Pens.Black, r)
            Dim n = Math.Max(1, TicksCount)
            Using p As New Pen(ScaleColor), br As New SolidBrush(ScaleColor)
                For i = 0 To n
                    Dim y = r.Bottom - CInt(r.Height * i / n)
                    Dim v = _min + (_max - _min) * i / n
                    Dim s = v.ToString("0.#")
                    If TicksPosition = SliderElementsPosition.Left Then
                        g.DrawLine(p, r.X - 6, y, r.X, y)
                        g.DrawString(s, Font, br, r.X - 8 - g.MeasureString(s, Font).Width, y - 6)
                    Else
                        g.DrawLine(p, r.Right, y, r.Right + 6, y)
                        g.DrawString(s, Font, br, r.Right + 8, y - 6)
                    End If
                Next
            End Using
        End Sub
    End Class
End Namespace
