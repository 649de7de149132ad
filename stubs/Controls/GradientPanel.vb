' Stand-in for GradientPanel.GradientPanel, which can't be had: a panel painted with a vertical
' two-colour gradient from PageStartColor to PageEndColor.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace GradientPanel

    Public Class GradientPanel
        Inherits Panel
        Private _start As Color = Color.White
        Private _end As Color = Color.White

        Public Property PageStartColor As Color
            Get
                Return _start
            End Get
            Set(value As Color)
                _start = value
                Invalidate()
            End Set
        End Property

        Public Property PageEndColor As Color
            Get
                Return _end
            End Get
            Set(value As Color)
                _end = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Width <= 0 OrElse Height <= 0 Then Return
            Using b As New LinearGradientBrush(ClientRectangle, _start, _end, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub
    End Class
End Namespace
