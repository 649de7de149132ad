''' <summary>
''' Reads and writes a selected Node's health-monitoring mode as a pair of device registers, 1107
''' and 111E, and shows that pair as one of six radio buttons. Both action buttons go through one
''' click handler, which disables the form while the synchronous exchange runs. Sending turns the
''' checked radio button into a value pair and writes 1107, then 111E, as hex strings passed through
''' frmMain.appendCRC. Reading fetches 111E, then 1107, and hands the second reply to
''' updateCheckBoxes. The two reads share state through the class fields, so 111E must be read
''' first.
''' </summary>
Public Class PgDeviceHealthConfig
    ''' <summary>
    ''' Starts at 0 and changes only on a successful read of 111E; if the following read of 1107
    ''' fails, it keeps the new value while the radio buttons stay unchanged.
    ''' </summary>
    Dim _heVal As Integer = 0
    ''' <summary>
    ''' Written only by updateCheckBoxes, so it reflects the last reply that reached the radio
    ''' buttons.
    ''' </summary>
    Dim _psVal As Integer = 0

    Private Sub PgDeviceHealthConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.ttSubMenu.SetToolTip(Me.node_initiated_health_rb, frmMain.SplitToolTip("To monitor network health, the Nodes send 'heartbeat' messages to the Gateway at specific intervals to indicate the radio link is active. Using the Nodes to notify the Gateway that the radio link is active instead of having the Gateway 'poll' the Nodes saves energy and increases battery life. The heartbeat is always initiated by the Node and only verifies radio communications."))
        frmMain.ttSubMenu.SetToolTip(Me.gw_initiated_health_ps_on_rb, frmMain.SplitToolTip("To monitor network health, the Gateway communicates with, or polls, each Node to determine if the radio link is active. Polling is always initiated by the Gateway and only verifies radio signal communications."))
        frmMain.ttSubMenu.SetToolTip(Me.gw_initiated_health_ps_off_rb, frmMain.SplitToolTip("To monitor network health, the Gateway communicates with, or polls, each Node to determine if the radio link is active. Polling is always initiated by the Gateway and only verifies radio signal communications."))

        ' The click is hooked on each HighlightButton's inner label, which is why buttonClick
        ' takes a Label and reaches the button through Parent.
        AddHandler Me.btnGetHealth.lblText.Click, AddressOf buttonClick
        AddHandler Me.btnSendHealth.lblText.Click, AddressOf buttonClick
    End Sub

#Region "Reference to form buttons"
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim hButton As HighlightButton

        hButton = sender.Parent

        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' Disabling the form stops a second click from starting an overlapping request; it is
        ' re-enabled once either handler returns, including through its early Exit Sub paths.
        Me.Enabled = False

        If hButton.Name = Me.btnGetHealth.Name Then
            btnGetHealth_Click()
        ElseIf hButton.Name = Me.btnSendHealth.Name Then
            btnSendHealth_Click()
        End If
        Me.Enabled = True
    End Sub

    Private Sub btnSendHealth_Click()
        Dim txrxBuff As String = ""
        ' The Node address is the combo index plus one as two hex digits, so index 0 gives "01"
        ' and index 15 gives "10"; with no selection it would be "00", but the check below exits
        ' first.
        Dim node As String = Hex(cb_health_params.SelectedIndex + 1).PadLeft(2, "0")

        If cb_health_params.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            Exit Sub
        End If

        Dim valPs As UInt16
        Dim valHe As UInt16

        ' Each radio button maps to a power-save and heartbeat pair; updateCheckBoxes uses the
        ' same six pairs in reverse, so a written selection reads back the same. With none
        ' checked, nothing is sent.
        If node_initiated_health_rb.Checked = True Then
            valPs = 4
            valHe = 1
        ElseIf gw_initiated_health_ps_on_rb.Checked = True Then
            valPs = 1
            valHe = 0
        ElseIf gw_initiated_health_ps_off_rb.Checked = True Then
            valPs = 0
            valHe = 0
        ElseIf two_sec_node_initiated_health_rb.Checked = True Then
            valPs = 2
            valHe = 1
        ElseIf one_sec_node_initiated_health_rb.Checked = True Then
            valPs = 1
            valHe = 1
        ElseIf rbHB_power_save_off.Checked = True Then
            valPs = 0
            valHe = 1
        Else
            Exit Sub
        End If

        frmMain.showSendingGet()

        Dim hex_psval As String = Hex(valPs).PadLeft(2, "0")

        ' For example, slave 1, node 2 and valPs 4 build "0141020300110704" before the CRC is
        ' appended.
        txrxBuff = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "41" + node + "03001107" + hex_psval
        txrxBuff = frmMain.appendCRC(txrxBuff)
        ' If this first write fails, 111E is never written, and that register keeps its old value.
        If frmMain.txrx(txrxBuff, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " + cb_health_params.Text + " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        Dim hex_heval As String = Hex(valHe).PadLeft(2, "0")
        txrxBuff = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "41" + node + "0300111E" + hex_heval
        txrxBuff = frmMain.appendCRC(txrxBuff)
        If frmMain.txrx(txrxBuff, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " + cb_health_params.Text + " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        frmMain.showSuccess()
    End Sub

    Private Sub btnGetHealth_Click()
        Dim txrxBuff As String = ""
        Dim node As String = Hex(cb_health_params.SelectedIndex + 1).PadLeft(2, "0")
        Dim newMsg As New Message


        If cb_health_params.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            Exit Sub
        End If

        frmMain.showSendingGet()
        ' The read frame uses 42 and 04 where the write uses 41 and 03, and it carries no value
        ' byte.
        txrxBuff = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42" + node + "0400111E"
        txrxBuff = frmMain.appendCRC(txrxBuff)
        newMsg = frmMain.readDeviceEEPROM(txrxBuff, 100)
        If newMsg.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " + cb_health_params.Text + " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        Else
            ' _heVal holds register 111E, the value sent as valHe. It stays in a field because
            ' updateCheckBoxes pairs it with the second reply. The two hex characters at offset 14
            ' are parsed, so "04" becomes 4.
            _heVal = Int("&H" + newMsg.rxMessage.Substring(14, 2))
        End If

        ' 1107 is read second so its reply can go straight to updateCheckBoxes, which pairs it
        ' with the stored _heVal.
        txrxBuff = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42" + node + "04001107"
        txrxBuff = frmMain.appendCRC(txrxBuff)
        newMsg = frmMain.readDeviceEEPROM(txrxBuff, 100)
        If newMsg.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " + cb_health_params.Text + " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        updateCheckBoxes(newMsg.rxMessage)
        frmMain.showSuccess()
    End Sub

    Private Sub updateCheckBoxes(ByVal Buffer As String)
        ' _psVal holds register 1107, the value sent as valPs.
        _psVal = Int("&H" + Buffer.Substring(14, 2))

        ' All six buttons are cleared first, so an unmatched pair leaves none selected rather than
        ' the previous choice.
        node_initiated_health_rb.Checked = False
        gw_initiated_health_ps_on_rb.Checked = False
        gw_initiated_health_ps_off_rb.Checked = False

        one_sec_node_initiated_health_rb.Checked = False
        two_sec_node_initiated_health_rb.Checked = False
        rbHB_power_save_off.Checked = False


        ' For example, _heVal 1 with _psVal 2 selects the two-second heartbeat button; a pair such
        ' as 0 and 4 matches no branch.
        If (_heVal = 1) And (_psVal = 4) Then       'hb ps on
            node_initiated_health_rb.Checked = True

        ElseIf (_heVal = 0) And (_psVal = 1) Then
            gw_initiated_health_ps_on_rb.Checked = True

        ElseIf (_heVal = 0) And (_psVal = 0) Then
            gw_initiated_health_ps_off_rb.Checked = True

        ElseIf (_heVal = 1) And (_psVal = 2) Then
            two_sec_node_initiated_health_rb.Checked = True

        ElseIf (_heVal = 1) And (_psVal = 1) Then
            one_sec_node_initiated_health_rb.Checked = True

        ElseIf (_heVal = 1) And (_psVal = 0) Then
            rbHB_power_save_off.Checked = True
        Else
            node_initiated_health_rb.Checked = False
            gw_initiated_health_ps_on_rb.Checked = False
            gw_initiated_health_ps_off_rb.Checked = False

            one_sec_node_initiated_health_rb.Checked = False
            two_sec_node_initiated_health_rb.Checked = False
            rbHB_power_save_off.Checked = False
        End If
    End Sub

#End Region
End Class
