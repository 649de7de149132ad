''' <summary>
''' The master-mode page's prompts: Init picks the message and its buttons; ShowDialog returns
''' OK, or Cancel when the user stops the change. It is the warning dialog with these messages.
''' </summary>
Public Class frmMsg
    Inherits warning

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
                Label1.Text = "The gateway will enter master mode when the master mode timeout ends." & Environment.NewLine &
                    "In master mode it no longer answers this tool." & Environment.NewLine & "Continue?"
            Case CustomMessages.EnteringSlaveMode
                Label1.Text = "To return to slave mode the gateway must answer this tool again." & Environment.NewLine &
                    "You will be asked to reconnect it next." & Environment.NewLine & "Continue?"
            Case CustomMessages.Reconnect
                Label1.Text = "Power-cycle or reconnect the gateway now, then press OK at once" & Environment.NewLine &
                    "to send the slave mode request."
            Case CustomMessages.EnteredSlaveMode
                Label1.Text = "The gateway has entered slave mode."
                btnCancel.Visible = False
        End Select
    End Sub

End Class
