''' <summary>
''' Returns a choice through DialogResult: OK for btnDownload and Cancel for btnIgnore. Clicks are
''' caught on each button's inner lblText, so buttonClick takes the label's parent HighlightButton
''' and matches it by Name. On load, SetAllFont walks the control tree recursively and swaps each
''' font for a DroidFont.GetInstance one. A failure on one control skips that control and its
''' children but not its siblings. showAgain reads and writes cbDontShow.Checked unchanged.
''' </summary>
Public Class frmUpdate


    Public Property showAgain As Boolean
        Get
            Return cbDontShow.Checked
        End Get
        Set(ByVal value As Boolean)
            cbDontShow.Checked = value
        End Set
    End Property

    Private Sub SetAllFont(ByVal Page As Control)
        For Each c As Control In Page.Controls
            Try
                c.Font = DroidFont.GetInstance(c.Font.Size, c.Font.Style)
                If c.Controls.Count > 0 Then SetAllFont(c)
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetAllFont(Me)
        AddHandler btnDownload.lblText.Click, AddressOf buttonClick
        AddHandler btnIgnore.lblText.Click, AddressOf buttonClick

    End Sub

    Private Sub buttonClick(ByVal sender As Label, ByVal e As EventArgs)

        Dim btn As HighlightButton
        btn = CType(sender.Parent, HighlightButton)
        If btn.Name = btnDownload.Name Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ElseIf btn.Name = btnIgnore.Name Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        End If
    End Sub

End Class
