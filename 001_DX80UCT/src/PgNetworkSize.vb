''' <summary>
''' Reads and writes a gateway's node-count setting, beacon mode and register 15 by building hex
''' command strings, adding a CRC through frmMain.appendCRC and sending them with frmMain.txrx or
''' readDeviceEEPROM. Clicks on the labels inside four buttons all go through buttonClick, which
''' disables the page until the chosen handler returns. Each handler sends its commands in a fixed
''' order, stops at the first invalid reply and reports it through frmMain.showError and CommsErr.
''' Success is shown only after every step passes. write_16_15_7 also raises frmMain.isCommunicating
''' and getRegFlag, clears them on every exit, and leaves its last register-14 word in ecm_reg_15.
''' </summary>
Public Class PgNetworkSize
    ''' <summary>
    ''' Holds the word write_16_15_7 last wrote to register 14 ("B321" for get, "9321" otherwise),
    ''' which is then passed to the register-6 read.
    ''' </summary>
    Dim ecm_reg_15 As String = ""

    Private Sub PgNetworkSize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The handler is attached to each button's inner lblText label, so buttonClick receives a
        ' Label and finds the button through its Parent.
        AddHandler btnGetNetworkSize.lblText.Click, AddressOf buttonClick
        AddHandler btnSendNetworkSize.lblText.Click, AddressOf buttonClick
        AddHandler btnGetNetworkID.lblText.Click, AddressOf buttonClick
        AddHandler btnSetNetworkID.lblText.Click, AddressOf buttonClick

    End Sub

    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim button As HighlightButton

        ' The parent is assigned to a HighlightButton, which holds for the four labels wired in
        ' Load.
        button = sender.Parent

        ' The tips are set again on every click, and they cover only nn_box and the two
        ' network-size labels.
        addToolTips()

        ' Disable the page so that the user doesn't press other buttons while communicating.
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow

        Me.Enabled = False

        ' Have to react differently to the various buttons
        If button.Name = btnGetNetworkSize.Name Then
            btnGetNetworkSize_Click()
        ElseIf button.Name = btnSendNetworkSize.Name Then
            btnSendNetworkSize_Click()

        ElseIf button.Name = btnSetNetworkID.Name Then
            btnSetNetworkID_Click()
        ElseIf button.Name = btnGetNetworkID.Name Then
            btnGetNetworkID_Click()

        End If

        ' Each handler runs synchronously, so this runs after any of them returns normally,
        ' including an early Exit Sub on a failed reply.
        Me.Enabled = True

    End Sub


    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        ' SplitToolTip formats the text before ttSubMenu shows it.
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))
    End Sub

    Private Sub addToolTips()

        SetTip(nn_box, "Maximum number of nodes allowed in system.")
        SetTip(btnGetNetworkSize.lblText, "Click to retrieve maximum number of nodes allowed in the system.")
        SetTip(btnSendNetworkSize.lblText, "Click to send the maximum number of nodes allowed in the system.")

    End Sub


    Private Sub btnSetNetworkID_Click()
        write_16_15_7("send")
    End Sub

    Private Sub btnGetNetworkID_Click()
        write_16_15_7("get")
    End Sub



    ''' <summary>
    ''' Any cc_type other than "get" is treated as a send. The steps run in order: write register
    ''' 15, write a command word to register 14, read register 6, then read register 15 back into
    ''' nudNetworkSize.
    ''' </summary>
    Public Sub write_16_15_7(ByVal cc_type As String)
        Dim final_command As String = ""
        Dim netSize As UInt16


        Dim received As New Message

        ' Send command to device
        frmMain.isCommunicating = True
        frmMain.getRegFlag = True
            frmMain.showSending()
            frmMain.progress_bar.Value = 20
            ' The frame is the two-digit hex slave ID, function "06", a four-digit register and a
            ' four-digit value. For example, slave ID 10 with get gives "0A" & "06" & "000F" &
            ' "0000" = "0A06000F0000" before the CRC is added.
            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06"
            final_command = final_command & Hex(15).PadLeft(4, "0") '15
            If cc_type = "get" Then
            final_command = final_command & "0000"
        Else
            ' A box value of 31 becomes Hex "1F" padded to "001F".
            final_command = final_command & Hex(nudNetworkSize.Value).PadLeft(4, "0")
        End If

        final_command = frmMain.appendCRC(final_command)
            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                frmMain.showError()
                frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            frmMain.progress_bar.Value = 40
            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06"
            final_command = final_command & Hex(14).PadLeft(4, "0")

            ' The word chosen here is kept in ecm_reg_15 so the register-6 read below can use it.
            If cc_type = "get" Then
                final_command = final_command & "B321"
                ecm_reg_15 = "B321"
            Else
                final_command = final_command & "9321"
                ecm_reg_15 = "9321"
            End If

            final_command = frmMain.appendCRC(final_command)

            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                frmMain.showError()
                frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "03"
            ' Function "03" with register "0006" and count "0001" reads one register.
            final_command = final_command & Hex(6).PadLeft(4, "0") & "0001"
            final_command = frmMain.appendCRC(final_command)

            frmMain.progress_bar.Value = 60
            received.isDeviceParameterRead = True
            received.DeviceParamValue = ecm_reg_15
            ' Unlike the other calls, this one passes 200 instead of txrxRetryCount, True as the
            ' fourth argument and ecm_reg_15 as the last.
            received = frmMain.txrx(final_command, 200, False, True, ecm_reg_15)

            If received.isValid = False Then
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                received.isDeviceParameterRead = False
                frmMain.showError()
                frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            received.isDeviceParameterRead = False
            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "03"
            ' Register 15 is read back for both get and send, so the box ends up showing what the
            ' device returns.
            final_command = final_command & Hex(15).PadLeft(4, "0") & "0001"

            final_command = frmMain.appendCRC(final_command)
            frmMain.progress_bar.Value = 80
            received = frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "")

            If received.isValid Then
                ' The four hex digits from offset 6 of the reply are the register value, so "001F"
                ' gives 31. A value above 31 is outside the box's range and is reported as an error.
                netSize = Int("&H" + received.rxMessage.Substring(6, 4))
                ' Setting a NumericUpDown outside its Minimum and Maximum throws, so an
                ' out-of-range value is caught and its message reported.
                Try
                    nudNetworkSize.Value = netSize
                Catch ex As Exception
                    frmMain.isCommunicating = False
                    frmMain.getRegFlag = False
                    frmMain.showError()
                    frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                    Exit Sub
                End Try
            Else
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                frmMain.showError()
                frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If


        frmMain.isCommunicating = False
        frmMain.getRegFlag = False
        frmMain.showSuccess()
    End Sub

    ''' <summary>
    ''' Reads two EEPROM fields with readDeviceEEPROM, passing 100 as its second argument. The first
    ''' field sets nn_box and the second sets the beacon radio buttons. Unlike write_16_15_7, it
    ''' does not touch isCommunicating or getRegFlag.
    ''' </summary>
    Private Sub btnGetNetworkSize_Click()
        Dim final_command As String = ""
        Dim response As UInt16

        Dim received As New Message

        frmMain.showSendingGet()

        final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001100"

        final_command = frmMain.appendCRC(final_command)

        received = frmMain.readDeviceEEPROM(final_command, 100)
        If received.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        ' Only the single digit at offset 14 is checked. "0", "1", "3" and "5" select indexes 0 to
        ' 3, the same as the first digits of the bytes btnSendNetworkSize_Click writes ("00",
        ' "11", "32", "53").
        If received.rxMessage.Substring(14, 1) = "0" Then
            nn_box.SelectedIndex = 0
        ElseIf received.rxMessage.Substring(14, 1) = "1" Then
            nn_box.SelectedIndex = 1
        ElseIf received.rxMessage.Substring(14, 1) = "3" Then
            nn_box.SelectedIndex = 2
        ElseIf received.rxMessage.Substring(14, 1) = "5" Then
            nn_box.SelectedIndex = 3
        Else
            ' An unknown digit is reported, but the method carries on with index 0 and still reads
            ' the beacon field.
            frmMain.CommsErr("Unrecognized Number of Nodes Field.", "DX80 UCT ERROR")
            nn_box.SelectedIndex = 0
        End If

        final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001107"

        final_command = frmMain.appendCRC(final_command)

        received = frmMain.readDeviceEEPROM(final_command, 100)

        If received.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If
        ' The two hex digits at offset 14 make up one byte, so "02" gives 2.
        response = Int("&H" + received.rxMessage.Substring(14, 2))

        ' 0 and anything above 2 fall back to standard beacon, 1 selects full and 2 selects low
        ' power, the same codes the send handler writes.
        If response = 0 Or response > 2 Then
            rbStandardBeacon.Checked = True
            rbFullBeacon.Checked = False
            rbLowPower.Checked = False
        ElseIf response = 1 Then
            rbStandardBeacon.Checked = False
            rbFullBeacon.Checked = True
            rbLowPower.Checked = False
        ElseIf response = 2 Then
            rbStandardBeacon.Checked = False
            rbFullBeacon.Checked = False
            rbLowPower.Checked = True
        End If

        frmMain.showSuccess()

    End Sub

    ''' <summary>
    ''' Writes the node-count byte, writes 0100 to register 14, writes the beacon byte, then writes
    ''' 0100 to register 14 again. The first failed reply stops the sequence, so no later step is
    ''' sent.
    ''' </summary>
    Private Sub btnSendNetworkSize_Click()
        Dim final_command As String = ""

        Dim w As warning


        ' An empty box is rejected before anything is shown or sent.
        If nn_box.Text = "" Then
            frmMain.CommsErr("You must first select a a value.", "DX80 UCT ERROR")
            Exit Sub
        End If

        frmMain.showSending()

        w = New warning
        w.Label1.Text = "The Gateway will be reset. Continue?"

        ' Cancelling clears the display and returns without sending anything or showing success.
        If w.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403001100"

            ' A SelectedIndex outside 0 to 3 appends no byte, so the frame goes out one byte
            ' short.
            If nn_box.SelectedIndex = 0 Then
                final_command = final_command & "00"
            ElseIf nn_box.SelectedIndex = 1 Then
                final_command = final_command & "11"
            ElseIf nn_box.SelectedIndex = 2 Then
                final_command = final_command & "32"
            ElseIf nn_box.SelectedIndex = 3 Then
                final_command = final_command & "53"
            End If


            final_command = frmMain.appendCRC(final_command)

            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            ' Register 000E (14) gets the value 0100. This is the same frame that is built step by
            ' step further down.
            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06000E0100"

            final_command = frmMain.appendCRC(final_command)

            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403001107"

            ' If no radio button is checked, no byte is appended.
            If rbStandardBeacon.Checked = True Then
                final_command = final_command & "00"
            ElseIf rbFullBeacon.Checked = True Then
                final_command = final_command & "01"
            ElseIf rbLowPower.Checked = True Then
                final_command = final_command & "02"
            End If

            final_command = frmMain.appendCRC(final_command)

            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            ' Hex(14) padded gives "000E", so with "0100" this repeats the earlier register-14
            ' frame after the beacon write.
            final_command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06"
            final_command = final_command & Hex(14).PadLeft(4, "0")
            final_command = final_command & "0100"
            final_command = frmMain.appendCRC(final_command)

            If frmMain.txrx(final_command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

        Else
            frmMain.clearDisplay()
            Exit Sub
        End If

        frmMain.showSuccess()
    End Sub

End Class
