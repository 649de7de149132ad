''' <summary>
''' Shows a label-based button whose caption is read and written through ButtonText, which passes
''' straight to lblText.Text. On load, the label's font is replaced with the DroidFont.GetInstance
''' font of the same size and style, and the hover handlers are attached. Hovering paints the label
''' gold with dark text over a DimGray control. Leaving restores the label's colours and, through
''' Highlight, turns the control gold only while the label holds focus.
''' </summary>
Public Class HighlightButton


    Property ButtonText As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal value As String)
            lblText.Text = value
        End Set
    End Property

    Private Sub BlinkyButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblText.Font = DroidFont.GetInstance(lblText.Font.Size, lblText.Font.Style)
        AddHandler lblText.MouseEnter, AddressOf subItemEnter
        AddHandler lblText.MouseLeave, AddressOf subItemLeave
    End Sub

    Private Sub subItemEnter(ByVal sender As Object, ByVal e As EventArgs)
        Highlight(False)
        sender.BackColor = Color.Gold
        sender.ForeColor = ColorTranslator.FromHtml("#333333")

    End Sub

    Private Sub subItemLeave(ByVal sender As Object, ByVal e As EventArgs)
        If lblText.Focused Then
            Highlight(True)
        Else
            Highlight(False)
        End If
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
    End Sub

    Sub Highlight(ByVal tHigh As Boolean)
        If tHigh = True Then
            Me.BackColor = Color.Gold
        Else
            Me.BackColor = Color.DimGray
        End If

    End Sub

    Private Sub lblText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblText.Click

    End Sub
End Class
