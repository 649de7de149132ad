' Shows a round on/off lamp: a panel holding a PowerPacks shape container with a single oval.
' Setting ButtonOn stores the state and calls SetOnOff, which fills the oval green-to-lime when on
' and dark grey-to-silver when off. The constructor builds the oval, adds it to the container,
' then applies the off state. Clicks on the shape container are raised again as the panel's own
' Click event.
Imports Microsoft.VisualBasic.PowerPacks 'for the ovals etc. in the panel


Public Class ctlOnOff
    Inherits System.Windows.Forms.Panel
    Private WithEvents Shp1 As New ShapeContainer
    Private WithEvents Cir1 As New OvalShape
    Private bOn As Boolean

    ' ***********************************************************
    ' *** Constructor - sets up controls on panel
    ' ***********************************************************
    Public Sub New()
        MyBase.New()
        Size = New Size(70, 70)
        SuspendLayout()
        With Cir1
            .FillColor = Color.Green
            .FillGradientColor = Color.Lime
            .FillGradientStyle = FillGradientStyle.Central
            .FillStyle = FillStyle.Solid
            ' The 61x61 oval at (3,3) leaves a small margin inside the 70x70 panel, and anchoring
            ' all four sides lets it grow or shrink with the container.
            .Location = New Point(3, 3)
            .Name = "Circle1"
            .Size = New Size(61, 61)
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        End With
        With Shp1
            .Margin = New System.Windows.Forms.Padding(0)
            .Name = "ShapeContainer1"
            .Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Cir1})
            .Size = New Size(70, 70)
            .Location = New Point(0, 0)
        End With
        Controls.Add(Shp1)
        ResumeLayout()
        ' The green colours set above are replaced at once, because SetOnOff repaints the oval for
        ' the off state.
        bOn = False
        SetOnOff()
    End Sub

    ' ***********************************************************
    ' *** Private routine to set colours of circle, depending on
    ' ***   on/off state
    ' ***********************************************************
    Private Sub SetOnOff()
        With Cir1
            ' Gradient and fill style are set again on every call, so each state always gets the
            ' same look.
            .FillGradientStyle = FillGradientStyle.Central
            .FillStyle = FillStyle.Solid
            If bOn Then
                .FillColor = Color.Green
                .FillGradientColor = Color.Lime
            Else
                .FillColor = Color.FromArgb(64, 64, 64)
                .FillGradientColor = Color.Silver
            End If
        End With
    End Sub

    ' ***********************************************************
    ' *** Public Property - Set or get whether the button is on
    ' ***********************************************************
    Public Property ButtonOn() As Boolean

        Get
            Return bOn
        End Get

        Set(ByVal value As Boolean)
            bOn = value
            SetOnOff()
        End Set
    End Property

    ' ***********************************************************
    ' *** Pass panel's click event back from the oval
    ' ***********************************************************

    Private Sub Shp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shp1.Click
        ' The shape container sits on top of the panel and takes mouse clicks itself, so this
        ' hands each click on to the panel's Click handlers.
        MyBase.OnClick(New System.EventArgs)
    End Sub

End Class
