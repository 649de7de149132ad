''' <summary>
''' Reads and writes a gateway's heartbeat interval and link timeout through frmMain's command
''' exchange, and estimates how often a link timeout could occur. Each command is the slave ID as
''' two hex digits, fixed hex text and any data byte, sealed with appendCRC; the first failed reply
''' shows an error and ends the sequence. Reading stores a mode digit and two 16-bit values, and
''' from them sets the interval and miss-count controls. Sending writes the interval, then the
''' timeout computed from the interval, misses and a fudge value, then a flush command. The
''' ValueChanged handlers reread the mode digit and recompute the displayed timeout, and sending
''' uses the mode value from the last read, which starts at 1.
''' </summary>
Public Class PgHeartbeatConfig

    ''' <summary>
    ''' Set from the interval before every timeout calculation: 16 extra counts when the interval is
    ''' 5 or more, otherwise 0. Sending and reading must use the same rule, or the miss count
    ''' recovered from the device will be off.
    ''' </summary>
    Dim gFudgeFactor As Integer = 0          ' ***** fudge factor added to num of misses
    Dim gNodeInterval As UShort = 0
    Dim gGWInterval As UShort = 0
    ''' <summary>
    ''' The exponent of the miss multiplier 2 ^ gTDMAsettings; it is one hex digit read from the
    ''' device, so it lies between 0 and 15.
    ''' </summary>
    Dim gTDMAsettings As Integer = 1
    ''' <summary>
    ''' While True, both ValueChanged handlers skip the device read and recalculation but still
    ''' refresh the frequency estimate.
    ''' </summary>
    Dim gChangingHeartbeatConfig As Boolean = False

    Private Sub PgHeartbeatConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clicks land on the label inside each HighlightButton, so the handler is attached there
        ' and buttonClick finds the button through the label's Parent.
        AddHandler btnGetLinkTO.lblText.Click, AddressOf Me.buttonClick
        AddHandler btnSendLinkTO.lblText.Click, AddressOf Me.buttonClick
    End Sub

    '----------------------------------------------------------------------
    '----------------- Button Click Event Handlers ------------------------
    '----------------------------------------------------------------------
    Private Sub buttonClick(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs)
        Dim btn As HighlightButton
        btn = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow

        ' The page stays disabled while the exchange runs, so no second click or value change can
        ' start another exchange.
        Enabled = False

        If btn.Name = btnGetLinkTO.Name Then
            btnGetLinkTO_Click()
        ElseIf btn.Name = btnSendLinkTO.Name Then
            btnSendLinkTO_Click()
        End If

        Enabled = True
    End Sub

    '----------------------------------------------------------------------
    Private Sub btnSendLinkTO_Click()
        Dim cmdMessage As String = ""
        Dim tempString As String = ""
        Dim userInput As New warning

        userInput.Label1.Text() = "The following action will reset the Gateway.  Continue?"
        ' Nothing is sent unless the user confirms with OK.
        If userInput.ShowDialog() = Windows.Forms.DialogResult.OK Then
            frmMain.showSendingGet()

            ' First set the new Heartbeat Interval
            Dim newVal As UShort = nudHeartbeatInterval.Value / 0.0625
            tempString = Hex(newVal).PadLeft(4, "0")

            ' The low byte ("28" in the example) is written first, and the high byte follows in
            ' the next command.
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403001117" & tempString.Substring(2, 2)
            cmdMessage = frmMain.appendCRC(cmdMessage)
            If Not frmMain.txrx(cmdMessage, My.Settings.txrxRetryCount, False, False, "").isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Return
            End If
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403001118" & tempString.Substring(0, 2)
            cmdMessage = frmMain.appendCRC(cmdMessage)
            If Not frmMain.txrx(cmdMessage, My.Settings.txrxRetryCount, False, False, "").isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Return
            End If

            If nudHeartbeatInterval.Value >= 5 Then
                gFudgeFactor = 16
            Else
                gFudgeFactor = 0
            End If

            ' Second configure the Gateway's Timeout
            ' Last do the Num of Misses
            newVal = (((2 ^ gTDMAsettings) * nudNumMisses.Value) + gFudgeFactor) + (nudHeartbeatInterval.Value / 0.0625)
            tempString = Hex(newVal).PadLeft(4, "0")

            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403001119" & tempString.Substring(2, 2)
            cmdMessage = frmMain.appendCRC(cmdMessage)
            If Not frmMain.txrx(cmdMessage, My.Settings.txrxRetryCount, False, False, "").isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Return
            End If
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41640300111A" & tempString.Substring(0, 2)
            cmdMessage = frmMain.appendCRC(cmdMessage)
            If Not frmMain.txrx(cmdMessage, My.Settings.txrxRetryCount, False, False, "").isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Return
            End If

            ' Flush the changes to the Config (EEPROM) File on the Gateway
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06"
            cmdMessage &= Hex(14).PadLeft(4, "0")
            cmdMessage &= "0100"
            cmdMessage = frmMain.appendCRC(cmdMessage)
            If Not frmMain.txrx(cmdMessage, My.Settings.txrxRetryCount, False, False, "").isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Return
            End If

            frmMain.showSuccess()
        End If

    End Sub

    '----------------------------------------------------------------------
    Private Sub btnGetLinkTO_Click()
        Dim cmdMessage As String = ""
        Dim Lobyte As UShort = 0
        Dim Hibyte As UShort = 0
        Dim tempResponse As New Message

        ' Get current Heartbeat Interval values for the Node and Gateway
        frmMain.showSendingGet()

        ' First get the TDMA mode setting
        cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001100"
        cmdMessage = frmMain.appendCRC(cmdMessage)
        tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
        If Not tempResponse.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return
        Else
            ' Only the single hex digit at offset 15 of the reply is used as the mode value.
            gTDMAsettings = Int("&H" & tempResponse.rxMessage.Substring(15, 1))
        End If

        cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001117"
        cmdMessage = frmMain.appendCRC(cmdMessage)
        tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
        If Not tempResponse.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return
        Else
            ' Each reply carries one data byte as two hex digits at offset 14. The two bytes of
            ' each value come from separate reads.
            Lobyte = Int("&H" & tempResponse.rxMessage.Substring(14, 2))
        End If

        cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001118"
        cmdMessage = frmMain.appendCRC(cmdMessage)
        tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
        If Not tempResponse.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return
        Else
            Hibyte = Int("&H" & tempResponse.rxMessage.Substring(14, 2))
            Hibyte <<= 8
            ' The high byte is shifted up 8 bits and added to the low byte. For example, "00" and
            ' "50" give 80.
            gNodeInterval = Hibyte + Lobyte
        End If

        cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001119"
        cmdMessage = frmMain.appendCRC(cmdMessage)
        tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
        If Not tempResponse.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return
        Else
            Lobyte = Int("&H" & tempResponse.rxMessage.Substring(14, 2))
        End If

        cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42640400111A"
        cmdMessage = frmMain.appendCRC(cmdMessage)
        tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
        If Not tempResponse.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return
        Else
            Hibyte = Int("&H" & tempResponse.rxMessage.Substring(14, 2))
            Hibyte <<= 8
            gGWInterval = Hibyte + Lobyte

            ' Setting a different Value raises nudHeartbeatInterval_ValueChanged, which reads the
            ' TDMA setting again and rewrites gwHeartbeatInterval.Text. The device value replaces
            ' that text once the misses below are set.
            nudHeartbeatInterval.Value = CDec(gNodeInterval * 0.0625)
            ' The fudge value has to be recomputed from the interval value the device just
            ' returned before the misses are derived.
            If nudHeartbeatInterval.Value >= 5 Then
                gFudgeFactor = 16
            Else
                gFudgeFactor = 0
            End If
            Try
                ' This reverses the send formula: (112 - 80 - 16) / 2 = 8 for the example above.
                ' Any exception, such as a result the control rejects, shows 0 instead.
                nudNumMisses.Value = CDec((CInt(gGWInterval - gNodeInterval) - gFudgeFactor) / (2 ^ gTDMAsettings))
            Catch ex As Exception
                nudNumMisses.Value = CDec(0.00)
            End Try
            ' The gateway value is doubled for display. 112 * 0.0625 * 2 shows 14.
            gwHeartbeatInterval.Text = (gGWInterval * 0.0625 * 2.0).ToString()
            frmMain.showSuccess()
        End If

    End Sub

    '----------------------------------------------------------------------
    '----------------------------------------------------------------------

    Private Sub nudHeartbeatInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudHeartbeatInterval.ValueChanged
        Dim cmdMessage As String = ""
        Dim tempResponse As New Message

        If gChangingHeartbeatConfig = False Then
            Enabled = False
            frmMain.showSendingGet()

            ' get TDMA settings
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001100"
            cmdMessage = frmMain.appendCRC(cmdMessage)
            tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
            If Not tempResponse.isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Enabled = True
                Return
            Else
                gTDMAsettings = Int("&H" & tempResponse.rxMessage.Substring(15, 1))
            End If

            ' calc and set link timeout
            If nudHeartbeatInterval.Value >= 5 Then
                gFudgeFactor = 16
            Else
                gFudgeFactor = 0
            End If

            ' This is the same formula the send path uses, scaled back by 0.0625 and doubled for
            ' display. With mode 1, 4 misses and a 2 interval, the fudge is 0, giving (8 + 32) *
            ' 0.125 = 5.
            gwHeartbeatInterval.Text = (((((2 ^ gTDMAsettings) * nudNumMisses.Value) + gFudgeFactor) + (nudHeartbeatInterval.Value / 0.0625)) * 0.0625 * 2.0).ToString()
            Enabled = True
            frmMain.showSuccess()
            ' Focus goes back to the control after the page is re-enabled.
            nudHeartbeatInterval.Select()
        End If
        ' The estimate is refreshed even when the device read is skipped, but not when the read
        ' fails, because the failure branch returns early.
        setHeartbeatVals()
    End Sub

    ''' <summary>
    ''' Estimates how long until a timeout, as (1 / fraction) ^ misses heartbeat periods, where the
    ''' fraction is nudTOCalc divided by 100. The result is shown in days or, past a year, in years,
    ''' with anything above 10 years shown as "&gt;10 years".
    ''' </summary>
    Private Sub setHeartbeatVals()
        Dim myFreq As Double = 0.0
        Dim target As Double = 0.0

        ' compute reading of one
        Try
            ' A percentage is turned into a fraction. For example, 10 becomes 0.1.
            target = Convert.ToDouble(CDec(nudTOCalc.Value) / CDec(100.0))
        Catch ex As Exception
            target = 0.0001
        End Try
        ' compute number of msgs / sec
        ' compute number of seconds / ( num msgs / sec )
        ' convert result from seconds to days
        myFreq = ((1.0 / target) ^ nudNumMisses.Value) * (nudHeartbeatInterval.Value / (60.0 * 60.0 * 24.0))
        If myFreq >= 365.0 Then
            ' convert result from days to years
            myFreq = myFreq / 365.0
            If myFreq > 10.0 Then
                to_freq.Text = ">10 years"
            Else
                to_freq.Text = Str(Format(myFreq, "0.00")) & " years"
            End If
        Else
            to_freq.Text = Str(Format(myFreq, "0.00")) & " days"
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as the interval handler, but it re-enables the page at the end on every
    ''' path that does not return early.
    ''' </summary>
    Private Sub nudNumMisses_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudNumMisses.ValueChanged
        Dim cmdMessage As String = ""
        Dim tempResponse As New Message

        If gChangingHeartbeatConfig = False Then
            Enabled = False
            frmMain.showSendingGet()

            ' get TDMA settings
            cmdMessage = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404001100"
            cmdMessage = frmMain.appendCRC(cmdMessage)
            tempResponse = frmMain.readDeviceEEPROM(cmdMessage, 100)
            If Not tempResponse.isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Enabled = True
                Return
            Else
                gTDMAsettings = Int("&H" & tempResponse.rxMessage.Substring(15, 1))
            End If

            ' calc and set link timeout
            If nudHeartbeatInterval.Value >= 5 Then
                gFudgeFactor = 16
            Else
                gFudgeFactor = 0
            End If

            gwHeartbeatInterval.Text = (((((2 ^ gTDMAsettings) * nudNumMisses.Value) + gFudgeFactor) + (nudHeartbeatInterval.Value / 0.0625)) * 0.0625 * 2.0).ToString()
            frmMain.showSuccess()
            nudNumMisses.Select()
        End If

        setHeartbeatVals()
        ' Focus moves to the page itself after the estimate is updated.
        Me.Select()
        Enabled = True
    End Sub

    ''' <summary>
    ''' Only the estimate depends on this control, so no device read is needed.
    ''' </summary>
    Private Sub nudTOCalc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTOCalc.ValueChanged
        setHeartbeatVals()
    End Sub
End Class
