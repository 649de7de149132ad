' Stand-in for Visual Basic PowerPacks (ShapeContainer, Shape, OvalShape), which can't be had:
' only the members libGauges calls, drawing the ovals plainly.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Only two values here; PowerPacks also has hatch-pattern fill styles.
    ''' </summary>
    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    ''' <summary>
    ''' PowerPacks also has Horizontal and Vertical here.
    ''' </summary>
    Public Enum FillGradientStyle
        None = 0
        Central = 3
    End Enum

    ''' <summary>A shape drawn by its ShapeContainer.</summary>
    Public MustInherit Class Shape
        Private _location As Point
        Private _size As Size
        Public Property Name As String
        ''' <summary>
        ''' Stored but never applied when the container resizes, unlike PowerPacks.
        ''' </summary>
        Public Property Anchor As AnchorStyles
        Friend Container As ShapeContainer

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                If Container IsNot Nothing Then Container.Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value
                If Container IsNot Nothing Then Container.Invalidate()
            End Set
        End Property

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    ''' <summary>An oval filled with FillColor, shading to FillGradientColor at its centre.</summary>
    Public Class OvalShape
        Inherits Shape
        Private _fill As Color = Color.Transparent
        Private _gradient As Color = Color.LightGray
        Private _gradientStyle As FillGradientStyle = FillGradientStyle.None
        Private _style As FillStyle = FillStyle.Transparent

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                Changed()
            End Set
        End Property

        Public Property FillGradientColor As Color
            Get
                Return _gradient
            End Get
            Set(value As Color)
                _gradient = value
                Changed()
            End Set
        End Property

        Public Property FillGradientStyle As FillGradientStyle
            Get
                Return _gradientStyle
            End Get
            Set(value As FillGradientStyle)
                _gradientStyle = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _style
            End Get
            Set(value As FillStyle)
                _style = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Dim r As New Rectangle(Location, Size)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            If FillStyle = FillStyle.Solid Then
                If FillGradientStyle = FillGradientStyle.Central Then
                    Using path As New GraphicsPath()
                        path.AddEllipse(r)
                        Using b As New PathGradientBrush(path)
                            b.CenterColor = FillGradientColor
                            b.SurroundColors = New Color() {FillColor}
                            g.FillEllipse(b, r)
                        End Using
                    End Using
                Else
                    Using b As New SolidBrush(FillColor)
                        g.FillEllipse(b, r)
                    End Using
                End If
            End If
            ' The outline is always thin and black, whereas PowerPacks draws it in the shape's
            ' BorderColor and BorderWidth.
            g.DrawEllipse(Pens.Black, r)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        ''' <summary>
        ''' Only AddRange sets Container here; the inherited Add, unlike PowerPacks, leaves it
        ''' unset, so that shape's later changes do not repaint the container.
        ''' </summary>
        Public Overloads Sub AddRange(shapes As Shape())
            For Each s In shapes
                s.Container = _owner
                Add(s)
            Next
            _owner.Invalidate()
        End Sub
    End Class

    ''' <summary>A control that draws its shapes.</summary>
    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each s In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
