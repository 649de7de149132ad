''' <summary>
''' The master-mode page's prompts: Init picks the message and its buttons; ShowDialog returns
''' OK, or Cancel when the user stops the change.
''' </summary>
Public Class frmMsg

    Public Enum CustomMessages
        EnteringMasterMode
        EnteringSlaveMode
        Reconnect
        EnteredSlaveMode
    End Enum

    Public Sub Init(ByVal InType As CustomMessages, ByVal sTitle As String)
        Me.Text = sTitle
        btnCancel.Visible = True
        Select Case InType
            Case CustomMessages.EnteringMasterMode
                lblMessage.Text = "The gateway will enter master mode when the master mode timeout ends." & Environment.NewLine &
                    "In master mode it no longer answers this tool." & Environment.NewLine & "Continue?"
            Case CustomMessages.EnteringSlaveMode
                lblMessage.Text = "To return to slave mode the gateway must answer this tool again." & Environment.NewLine &
                    "You will be asked to reconnect it next." & Environment.NewLine & "Continue?"
            Case CustomMessages.Reconnect
                lblMessage.Text = "Power-cycle or reconnect the gateway now, then press OK at once" & Environment.NewLine &
                    "to send the slave mode request."
            Case CustomMessages.EnteredSlaveMode
                lblMessage.Text = "The gateway has entered slave mode."
                btnCancel.Visible = False
        End Select
    End Sub

End Class
