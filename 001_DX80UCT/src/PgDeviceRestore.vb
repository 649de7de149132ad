''' <summary>
''' Lets the user send single write commands to a selected wireless device to reset it, restore its
''' factory I/O, clear its I/O mapping, or baseline an M-GAGE. Clicks on the inner labels of two
''' highlight buttons go to one shared handler. That handler disables the page while the work runs.
''' Each action follows the same path: build a hex frame from the settings-page slave ID, ask for
''' confirmation in a warning dialog, append a CRC, and send it through frmMain.txrx. Progress and
''' the result are shown through frmMain.
''' </summary>
Public Class PgDeviceRestore
    Private Sub PgDeviceRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        addToolTips()
        ' The handlers are attached to each button's label rather than to the button, so
        ' buttonClick gets the Label and finds the button through its Parent.
        AddHandler btnBaselineMgage.lblText.Click, AddressOf buttonClick
        AddHandler btnDeviceRestore.lblText.Click, AddressOf buttonClick

    End Sub
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim vButton As HighlightButton
        vButton = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' The page stays disabled while a command runs. An Exit Sub inside the action handlers
        ' still returns here, so the page is re-enabled after every outcome.
        Me.Enabled = False
        If vButton.Name = btnDeviceRestore.Name Then
            btnDeviceRestore_Click()
        ElseIf vButton.Name = btnBaselineMgage.Name Then
            btnBaselineMgage_Click()
        End If

        Me.Enabled = True
    End Sub

    Private Sub addToolTips()
        SetTip(btnDeviceRestore.lblText, "Click to initiate control command (below) on selected device.")
        SetTip(reset_device, "Cycles power only.")
        SetTip(restore_factory, "Cycles power and overwrites all customized I/O parameters with factory defaults.")
        SetTip(reset_io, "Cycles power and overwrites I/O mapping from inputs to outputs only.")

    End Sub
    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        ' Tip text passes through frmMain.SplitToolTip before it is assigned to the shared
        ' ttSubMenu tooltip.
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))
    End Sub
    Private Sub btnBaselineMgage_Click()
        Dim sMsg As String = ""
        Dim sSend As String = ""
        frmMain.showSendingGet()
        If df_mgage_dev_box.Text = "" Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
        Else

            frmMain.progress_bar.Value = 50
            ' The frame starts with the slave ID as two hex digits, followed by function code 06.
            sSend = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, Convert.ToChar("0")) & "06"
            ' The register address is the device's list position times 16 plus 14, as four hex
            ' digits. For example, index 2 gives 46, which becomes "002E".
            sSend &= Hex(df_mgage_dev_box.SelectedIndex * 16 + 14).PadLeft(4, Convert.ToChar("0"))

            sMsg = sSend

            Dim warning As New warning
            warning.Label1.Text = "The following action will baseline the M-GAGE." & Environment.NewLine & " Continue?"
            If warning.ShowDialog = Windows.Forms.DialogResult.OK Then ' user wants to proceed
                ' sMsg keeps the address prefix so that each action can append its own four-digit
                ' value.
                sSend = sMsg & "1000"
                sSend = frmMain.appendCRC(sSend)
                ' The handler stops on a failed exchange, so the progress bar and success display
                ' are skipped.
                If (frmMain.txrx(sSend, My.Settings.txrxRetryCount, False, False, "")).isValid = False Then
                    frmMain.CommsErr("Device: " & df_mgage_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                    frmMain.showError()

                    Exit Sub
                End If
            Else
                ' If the user cancels, the display is cleared and nothing is sent.
                frmMain.clearDisplay()
                Exit Sub
            End If
            frmMain.progress_bar.Value = 100
            frmMain.showSuccess()
        End If
    End Sub

    Private Sub btnDeviceRestore_Click()
        Dim sSend As String = ""
        Dim sMsg As String = ""
        frmMain.showSendingGet()
        If dr_dev_box.Text = "" Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
        Else

            frmMain.progress_bar.Value = 50
            sSend = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, Convert.ToChar("0")) & "06"
            sSend &= Hex(dr_dev_box.SelectedIndex * 16 + 14).PadLeft(4, Convert.ToChar("0"))
            sMsg = sSend
            ' The three check boxes are handled in this order. A declined dialog skips only that
            ' action. A failed send stops all remaining actions.
            If reset_device.Checked = True Then
                Dim warning As New warning
                warning.Label1.Text = "The following action will reset " & dr_dev_box.Text & ". Continue?"
                If warning.ShowDialog = Windows.Forms.DialogResult.OK Then ' user wants to proceed
                    sSend = sMsg & "0100"
                    sSend = frmMain.appendCRC(sSend)
                    If (frmMain.txrx(sSend, My.Settings.txrxRetryCount, False, False, "")).isValid = False Then
                        frmMain.CommsErr("Device: " & dr_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()

                        Exit Sub
                    Else
                        ' The box is cleared only after a valid reply, so a failed action stays
                        ' checked.
                        reset_device.Checked = False
                    End If
                End If
            End If
            If restore_factory.Checked = True Then
                Dim warning As New warning
                warning.Label1.Text = "The following action will reset all I/O to factory defaults " & Environment.NewLine & "for " & dr_dev_box.Text & ". Continue?"
                If warning.ShowDialog = Windows.Forms.DialogResult.OK Then ' user wants to proceed
                    sSend = sMsg & "0300"
                    sSend = frmMain.appendCRC(sSend)
                    If (frmMain.txrx(sSend, My.Settings.txrxRetryCount, False, False, "")).isValid = False Then
                        frmMain.CommsErr("Device: " & dr_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()


                        Exit Sub
                    Else
                        restore_factory.Checked = False
                    End If
                End If
            End If
            If reset_io.Checked = True Then
                Dim warning As New warning
                warning.Label1.Text = "The following action will erase ALL I/O mapping data." & Environment.NewLine & " Continue?"
                If warning.ShowDialog = Windows.Forms.DialogResult.OK Then ' user wants to proceed
                    ' This frame ignores the selected device. It uses the fixed address 000E and
                    ' the value 0700 instead of the sMsg prefix.
                    sSend = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, Convert.ToChar("0")) & "06000E0700"
                    sSend = frmMain.appendCRC(sSend)
                    If (frmMain.txrx(sSend, My.Settings.txrxRetryCount, False, False, "")).isValid = False Then
                        frmMain.CommsErr("Device: " & dr_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()

                        Exit Sub
                    Else
                        reset_io.Checked = False
                    End If
                End If
            End If
            ' Success is reported even when no box was checked or every dialog was declined.
            frmMain.progress_bar.Value = 100
            frmMain.showSuccess()
        End If
    End Sub


End Class
