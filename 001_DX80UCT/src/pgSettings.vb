' Handles the serial-connection settings page. It opens or closes the shared serial port held on
' frmMain, probes the device after connecting, and reads or writes the device's baud rate, parity
' and slave address. Each command is built as a hex string that starts with the current slave ID
' in two hex digits. It then gets a checksum from frmMain.appendCRC and goes out through
' frmMain.txrx or frmMain.readDeviceEEPROM, whose result is tested with isValid. Connection state
' lives in frmMain.validCommunication and status_com_2, and the timeout and retry spinners write
' straight into My.Settings.
Imports System.IO.Ports

Public Class PgSettings

    Private Sub PgSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        addToolTips()

        ' Clicks land on each button's inner label rather than on the HighlightButton itself, so
        ' the label's Click is hooked. All five share buttonClick, which tells them apart by the
        ' parent's name.
        AddHandler btnConnect.lblText.Click, AddressOf buttonClick
        AddHandler btnDisconnect.lblText.Click, AddressOf buttonClick
        AddHandler btnDevGetComms.lblText.Click, AddressOf buttonClick
        AddHandler btnDevSetComms.lblText.Click, AddressOf buttonClick
        AddHandler btnSetDevSlaveID.lblText.Click, AddressOf buttonClick

    End Sub

    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim btn As HighlightButton
        ' The label's Parent is the HighlightButton that owns it, and this implicit narrowing
        ' relies on each hooked label sitting inside such a button.
        btn = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' The whole page is disabled while the chosen command runs synchronously, so no second
        ' click can start another exchange mid-transfer. It is enabled again once the handler
        ' returns.
        Me.Enabled = False

        If btn.Name = btnConnect.Name Then
            btnConnect_Click()

        ElseIf btn.Name = btnDisconnect.Name Then
            btnDisconnect_Click()

        ElseIf btn.Name = btnDevGetComms.Name Then
            btnDevGetComms_Click()

        ElseIf btn.Name = btnDevSetComms.Name Then
            btnDevSetComms_Click()

        ElseIf btn.Name = btnSetDevSlaveID.Name Then
            btnSetDevSlaveID_Click()
        End If

        Me.Enabled = True
    End Sub

    Private Sub addToolTips()
        SetTip(ComPortsBox, "If the com port is not detected automatically, select a com port.")
        SetTip(BaudRateBox, "The Gateway’s factory default baud rate is 19.2k.")
        SetTip(parity_box, "The Gateway’s factory default setting is no parity.")

        SetTip(btnConnect.lblText, "Connect to the device using these settings.")
        SetTip(btnDisconnect.lblText, "Disconnect from the device.")

        SetTip(tool_tips_enabled, "Enables or disables all tool tips.")
    End Sub

    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        ' Tips go through the main form's shared ToolTip after frmMain.SplitToolTip reshapes the
        ' text.
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))
    End Sub

    Private Sub btnDevSetComms_Click()
        Dim txMessage As String = ""
        Dim userInput As New warning
        ' Both lists are checked before the confirmation dialog, so nothing is sent unless a value
        ' exists for each of the two writes.
        If Me.cbDevBaudRate.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a baud rate.", "DX80 UCT ERROR")
            Exit Sub
        End If
        If Me.cbDevParity.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a parity." & Environment.NewLine & "(Default is: NONE)", "DX80 UCT ERROR")
            Exit Sub
        End If
        userInput.Label1.Text = "Changing device communications may" & Environment.NewLine & "make the device unreachable. Continue?"
        ' Only Cancel aborts; any other dialog result goes on to the writes.
        If userInput.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmMain.showSendingGet()

        'parity
        txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "416403010105"
        ' The frame is the slave ID as two hex digits, then a fixed command body, then one value
        ' byte. NONE adds "00", EVEN "20" and ODD "30", so ID 10 with EVEN becomes
        ' "0A41640301010520" before the CRC is appended.
        If Me.cbDevParity.SelectedItem = "NONE" Then
            txMessage = txMessage & "00"
        ElseIf Me.cbDevParity.SelectedItem = "EVEN" Then
            txMessage = txMessage & "20"
        ElseIf Me.cbDevParity.SelectedItem = "ODD" Then
            txMessage = txMessage & "30"
        End If

        txMessage = frmMain.appendCRC(txMessage)
        ' Three writes run in order: parity, then baud, then save. A failed reply stops the
        ' sequence at once, so earlier writes may already have been applied when the error is
        ' shown.
        If Not (frmMain.txrx(txMessage, My.Settings.txrxRetryCount, False, False, "").isValid = True) Then
            frmMain.showError()
            frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        'baud
        txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "416403010101"
        ' Baud codes follow the same layout: 9600 adds "01", 19200 adds "02" and 38400 adds "04".
        If Me.cbDevBaudRate.SelectedItem = "19200" Then
            txMessage = txMessage & "02"
        ElseIf Me.cbDevBaudRate.SelectedItem = "38400" Then
            txMessage = txMessage & "04"
        ElseIf Me.cbDevBaudRate.SelectedItem = "9600" Then
            txMessage = txMessage & "01"
        End If
        txMessage = frmMain.appendCRC(txMessage)
        If Not (frmMain.txrx(txMessage, My.Settings.txrxRetryCount, False, False, "").isValid = True) Then
            frmMain.showError()
            frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        'save
        txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "06"
        ' Hex(14) padded to four digits gives "000E", and "0100" follows it to form the save frame
        ' sent after both settings are written.
        txMessage = txMessage & Hex(14).PadLeft(4, "0"c)
        txMessage = txMessage & "0100"
        txMessage = frmMain.appendCRC(txMessage)
        If Not (frmMain.txrx(txMessage, My.Settings.txrxRetryCount, False, False, "").isValid = True) Then
            frmMain.showError()
            frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If
        frmMain.showSuccess()
    End Sub

    Private Sub btnSetDevSlaveID_Click()
        Dim txMessage As String = ""
        Dim userInput As New warning()
        userInput.Label1.Text = "The device's Modbus slave address will be changed." & Environment.NewLine & "Continue?"
        If userInput.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmMain.showSendingGet()

        ' The frame is addressed with the current slave ID, and the new address from
        ' nudDevSlaveAddr is appended as two hex digits, so 5 becomes "05".
        txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "416403010100"
        txMessage = txMessage & Hex(nudDevSlaveAddr.Value).PadLeft(2, "0"c)
        txMessage = frmMain.appendCRC(txMessage)
        If Not (frmMain.txrx(txMessage, My.Settings.txrxRetryCount, False, False, "").isValid = True) Then
            frmMain.showError()
            frmMain.CommsErr("Device: Gateway is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If
        frmMain.showSuccess()
    End Sub

    Private Sub btnDevGetComms_Click()
        Dim txMessage As String = ""
        Dim refMsg As New Message

        Dim reqSlaveID As UShort

        frmMain.showSendingGet()
        ' Two reads are made, baud first and then parity. Each uses the same frame layout with a
        ' different last byte before the CRC, and each is sent through readDeviceEEPROM with 100
        ' as its second argument.
        txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "426404010101"
        txMessage = frmMain.appendCRC(txMessage)

        refMsg = frmMain.readDeviceEEPROM(txMessage, 100)
        If Not refMsg.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
        Else
            ' Characters 14 and 15 of the hex reply hold the value byte, parsed as hex. For
            ' example "02" becomes 2 and selects 19200, while any code other than 1, 2 or 4 clears
            ' the selection.
            reqSlaveID = CUShort(Int("&H" & (refMsg.rxMessage.Substring(14, 2))))
            If reqSlaveID = 1 Then
                Me.cbDevBaudRate.SelectedItem = "9600"
            ElseIf reqSlaveID = 2 Then
                Me.cbDevBaudRate.SelectedItem = "19200"
            ElseIf reqSlaveID = 4 Then
                Me.cbDevBaudRate.SelectedItem = "38400"
            Else
                Me.cbDevBaudRate.SelectedIndex = -1
            End If

            txMessage = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "426404010105"
            txMessage = frmMain.appendCRC(txMessage)
            refMsg = frmMain.readDeviceEEPROM(txMessage, 100)
            ' If this second read fails, the baud rate stays filled in from the first reply.
            If Not refMsg.isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            Else
                ' The value sits at the same character position as in the baud reply, and the
                ' codes match those written by btnDevSetComms_Click.
                If refMsg.rxMessage.Substring(14, 2) = "00" Then
                    Me.cbDevParity.SelectedItem = "NONE"
                ElseIf refMsg.rxMessage.Substring(14, 2) = "20" Then
                    Me.cbDevParity.SelectedItem = "EVEN"
                ElseIf refMsg.rxMessage.Substring(14, 2) = "30" Then
                    Me.cbDevParity.SelectedItem = "ODD"
                Else
                    Me.cbDevParity.SelectedIndex = -1
                End If
                frmMain.showSuccess()
            End If
        End If
    End Sub

    Private Sub btnConnect_Click()
        Dim txtSend As String = ""
        frmMain.validCommunication = True
        Dim msg As String = ""


        Try
            ' Any open port is closed first. A failure here is caught and its message kept in msg,
            ' but it is never shown.
            frmMain.CloseComPort()

        Catch ex As Exception
            msg = ex.Message
        End Try

        ' With no port or baud rate chosen the port refuses the setting, and nothing is connected.
        Try
            ' SerialPort refuses a PortName change while open, which is why the close above comes
            ' first.
            frmMain.COMport.PortName = Me.ComPortsBox.Text
            frmMain.COMport.BaudRate = CInt(Me.BaudRateBox.SelectedItem)
        Catch err As Exception
            frmMain.validCommunication = False
            frmMain.showError()
            frmMain.CommsErr(err.Message, "DX80 UCT ERROR")
            Exit Sub
        End Try

        ' Index 0 maps to Odd, 1 to Even and 2 to None; with no selection the port keeps whatever
        ' parity it already had.
        If Me.parity_box.SelectedIndex = 0 Then
            frmMain.COMport.Parity = Parity.Odd
        ElseIf Me.parity_box.SelectedIndex = 1 Then
            frmMain.COMport.Parity = Parity.Even
        ElseIf Me.parity_box.SelectedIndex = 2 Then
            frmMain.COMport.Parity = Parity.None
        End If

        If Not frmMain.COMport.IsOpen Then
            Try
                ' An open failure is reported, and execution still continues to the probe below.
                frmMain.COMport.Open()
            Catch err As Exception
                frmMain.CommsErr(err.Message, "DX80 UCT ERROR")
            End Try
        End If

        Me.BaudRateBox.Text = frmMain.COMport.BaudRate.ToString()
        ' The probe frame is the slave ID followed by a fixed request; only whether a valid reply
        ' returns is checked, not its content.
        txtSend = Hex(DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "0300070001"
        txtSend = frmMain.appendCRC(txtSend)
        If Not (frmMain.txrx(txtSend, My.Settings.txrxRetryCount, False, False, "").isValid = True) Then
            frmMain.validCommunication = False
            frmMain.showError()
            frmMain.status_com_2.Text = "Device Not Connected"
            frmMain.CommsErr("Communication Timeout.  Ensure Device is connected to the selected communication port.", "DX80 UCT ERROR")
            Exit Sub
        Else
            frmMain.status_com_2.Text = "Connected: " & frmMain.COMport.PortName & "@" & frmMain.COMport.BaudRate.ToString() & " bps"
            frmMain.showSuccess()
            ' After a good probe the port controls are locked so the settings cannot be edited
            ' while the port is in use; btnDisconnect_Click unlocks them.
            Me.btnConnect.Enabled = False
            Me.ComPortsBox.Enabled = False
            Me.BaudRateBox.Enabled = False
            Me.parity_box.Enabled = False
            frmMain.validCommunication = True

        End If

    End Sub

    Private Sub btnDisconnect_Click()
        Dim cntr As Integer = 0

        Try
            frmMain.CloseComPort()
        Catch ex As Exception
        End Try

        ' Close is retried while the port stays open, and only exceptions count toward the limit
        ' of ten.
        While (frmMain.COMport.IsOpen = True And cntr < 10)
            Try
                frmMain.CloseComPort()
            Catch ex As Exception
                cntr += 1
            End Try
        End While

        frmMain.status_com_2.Text = "Device Not Connected"
        Me.btnConnect.Enabled = True
        Me.ComPortsBox.Enabled = True
        Me.BaudRateBox.Enabled = True
        Me.parity_box.Enabled = True
        ' The display is cleared and validCommunication reset whether or not the port actually
        ' closed.
        frmMain.clearDisplay()
        frmMain.validCommunication = False
    End Sub

    Private Sub nudTimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTimeout.ValueChanged
        ' The value is stored at once, so the next exchange that reads mbTimeout picks it up; the
        ' decimal spinner value is converted to Integer.
        My.Settings.mbTimeout = CType(nudTimeout.Value, Integer)
    End Sub

    Private Sub nudRetries_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRetries.ValueChanged
        ' Each txrx call on this page passes My.Settings.txrxRetryCount, so a change applies to
        ' the next command sent.
        My.Settings.txrxRetryCount = CType(nudRetries.Value, Integer)
    End Sub

End Class
