''' <summary>
''' Lays out a user control as a 30-pixel header strip (Panel4) above a body panel (Panel3), with
''' lblName showing whatever text is assigned through BoxName.
''' </summary>
Public Class CustomGroupBox

    Private _name As String = ""

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property BoxName() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
            Me.lblName.Text = _name
        End Set
    End Property

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint
        ' Each repaint of the body stretches the header to the body's width, so the two stay
        ' aligned.
        Panel4.Size = New Point(Panel3.Width, 30)

    End Sub

    Private Sub CustomGroupBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub CustomGroupBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' At 200 by 150 the header becomes 200 by 30 and the body 200 by 120.
        Panel4.Size = New Point(Me.Width, 30)
        Panel3.Size = New Point(Me.Width, Me.Height - 30)
    End Sub

End Class
