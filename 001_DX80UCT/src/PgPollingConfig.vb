''' <summary>
''' Lets the user read and write a Gateway's polling interval, allowed misses, re-link count and
''' auto-recover flag, and estimates how often an RF link error would occur. Both buttons route
''' through buttonClick, which disables the form while one synchronous sequence of frames runs. The
''' get path reads four values in turn and fills the controls, and the send path writes them in a
''' fixed order and stops at the first failed reply. Every frame starts with the two-hex-digit slave
''' ID from the settings page and is finished by frmMain.appendCRC. The change handlers keep the hex
''' fields, the derived timeout and re-link texts and the setPollingVals estimate current, and
''' getBoolFlag lets the get path suppress the short-interval warning while it fills the list.
''' </summary>
Public Class PgPollingConfig
    ''' <summary>
    ''' Two-digit hex strings of the polling index, max-bad count and re-link count, refreshed by
    ''' the change handlers and rebuilt from the controls again just before sending.
    ''' </summary>
    Dim _pollingVal As String = ""
    Dim _maxBadVal As String = ""
    Dim _reLinkVal As String = ""
    ''' <summary>
    ''' True except while btnGetPollingInfo_Click is filling the controls; every exit path of that
    ''' method sets it back, and custom_polling_SelectedIndexChanged shows its warning only when it
    ''' is True.
    ''' </summary>
    Dim getBoolFlag As Boolean = True
    Private Sub PgPollingConfig_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        addToolTips()

        'add click handlers to buttons
        AddHandler btnGetPollingInfo.lblText.Click, AddressOf buttonClick
        AddHandler btnSendPollingInfo.lblText.Click, AddressOf buttonClick

    End Sub

    ''' <summary>
    ''' Finds the HighlightButton that owns the clicked label and matches it by Name. The form stays
    ''' disabled for the whole synchronous exchange, so a second click cannot start another sequence
    ''' part way through.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim tempButton As HighlightButton
        tempButton = CType(DirectCast(sender, Label).Parent, HighlightButton)
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        Me.Enabled = False
        If tempButton.Name = btnGetPollingInfo.Name Then 'is this the button we are looking at
            btnGetPollingInfo_Click() 'button was clicked - call accordingly
        ElseIf tempButton.Name = btnSendPollingInfo.Name Then
            btnSendPollingInfo_Click() 'call accordingly
        End If
        Me.Enabled = True
    End Sub

    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)

        ' Text goes through frmMain.SplitToolTip before being set on the tooltip that frmMain
        ' shares.
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))

    End Sub

    Private Sub addToolTips()

        Call SetTip(custom_polling, "Defines frequency of " & _
            "Gateway initiated 'network health' polling messages.")
        Call SetTip(custom_max_bad, "Number of consecutive " & _
        "non-acknowledged polling messages Nodes are allowed before error occurs.")
        Call SetTip(custom_re_link, "Number of successful " & _
        "polling messages needed to be received by the Gateway before error is cleared.")
        Call SetTip(btnGetPollingInfo.lblText, "Click to retrieve system settings from Gateway.")
        Call SetTip(btnSendPollingInfo.lblText, "Click to send system settings to Gateway.")
        Call SetTip(number_of_misses, "Enter missed packet count from Site Survey results.")
        Call SetTip(timeout_frequency, "Statistical probability of RF link error occurring based on Polling settings and Site Survey results.")

    End Sub

    ''' <summary>
    ''' Reads four settings in turn, and each read is sent only when the previous reply was valid,
    ''' with progress moving 33, 66, 100. Every reply carries its value as two hex characters at
    ''' offset 14, so "1E" there gives 30. On an invalid reply it reports the error and later
    ''' controls keep their old values.
    ''' </summary>
    Private Sub btnGetPollingInfo_Click()
        Dim tempPoll As UInt16
        Dim temp As String = ""
        Dim tempint As Integer = 0
        Dim tempMessage As New Message
        frmMain.showSendingGet()
        ' Cleared so that resetting and filling custom_polling below raises no short-interval
        ' warning; every branch restores it.
        Me.getBoolFlag = False

        ' Clearing the selection first means a failed first read leaves no stale interval
        ' selected, and the send path then refuses until one is chosen.
        custom_polling.SelectedIndex = -1

        ' A slave ID of 1 gives "01"; the command string follows and the CRC is appended last.
        temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

        ' The last two bytes of each read here match the write for the same field in
        ' btnSendPollingInfo_Click: 08 interval, 09 max bad, 0B re-link.
        temp &= "426404001108"

        temp = frmMain.appendCRC(temp)

        tempMessage = frmMain.readDeviceEEPROM(temp, 100)

        If Not tempMessage.isValid Then
            frmMain.showError()
            frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Me.getBoolFlag = True

        Else
            tempPoll = Int("&H" & tempMessage.rxMessage.Substring(14, 2))
            ' The device holds the list index, not the interval itself; the send path writes
            ' Hex(SelectedIndex) back, so index 10 goes out as "0A".
            custom_polling.SelectedIndex = tempPoll
            frmMain.progress_bar.Value = 33
            temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

            temp &= "426404001109"

            temp = frmMain.appendCRC(temp)

            tempMessage = frmMain.readDeviceEEPROM(temp, 100)

            If Not tempMessage.isValid Then
                frmMain.showError()
                frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Me.getBoolFlag = True

            Else
                tempPoll = Int("&H" & tempMessage.rxMessage.Substring(14, 2))

                custom_max_bad.Value = tempPoll
                frmMain.progress_bar.Value = 66

                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                temp &= "42640400110B"

                temp = frmMain.appendCRC(temp)

                tempMessage = frmMain.readDeviceEEPROM(temp, 100)

                If Not tempMessage.isValid Then
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Me.getBoolFlag = True

                Else

                    tempPoll = Int("&H" & tempMessage.rxMessage.Substring(14, 2))

                    custom_re_link.Value = tempPoll

                    ' Interval item times allowed misses, so item 2 and max bad 4 show 8.
                    timeout.Text = (custom_polling.SelectedItem * custom_max_bad.Value)

                    re_link_interval.Text = (custom_polling.SelectedItem * custom_re_link.Value)

                    temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                    ' Reads the auto-recover byte, matching the write ending in 0106 in the send
                    ' path.
                    temp &= "426404010106"

                    temp = frmMain.appendCRC(temp)

                    tempMessage = frmMain.readDeviceEEPROM(temp, 100)

                    If Not tempMessage.isValid Then
                        frmMain.showError()
                        frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                        Me.getBoolFlag = True

                    Else
                        tempPoll = Int("&H" & tempMessage.rxMessage.Substring(14, 2))

                        ' Any nonzero byte counts as enabled; the send path writes back only 01 or
                        ' 00.
                        If tempPoll > 0 Then
                            cbAutoRecoverMode.Checked = True
                        Else
                            cbAutoRecoverMode.Checked = False
                        End If
                        frmMain.progress_bar.Value = 100

                        'Update results to display on Site Survey page
                        tempint = Me.number_of_misses.Value
                        ' Going through 0 and 100 makes the value really change at least once even
                        ' when it already held 0 or 100, so ValueChanged handlers fire and the
                        ' estimate and Site Survey results recompute with the new settings before
                        ' the original count returns.
                        Me.number_of_misses.Value = 0
                        Me.number_of_misses.Value = 100
                        Me.number_of_misses.Value = tempint
                        Me.getBoolFlag = True
                        frmMain.showSuccess()
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Turns the missed-packet percentage into a probability p. (1/p) raised to max bad is the
    ''' reciprocal of the chance of that many misses in a row, and the interval divided by 86400
    ''' turns polls into days. Example: 5 misses, max bad 5, interval 60 gives (1/0.05)^5 =
    ''' 3,200,000 polls, times 60/86400 = 2222.2 days.
    ''' </summary>
    Private Sub setPollingVals()
        Dim timeoutfreq As Double = 0
        Dim power As Double = 0

        Try
            power = number_of_misses.Value / 100

        Catch ex As Exception
            power = 0.0001
        End Try

        timeoutfreq = ((1 / power) ^ custom_max_bad.Value) * (custom_polling.SelectedItem / 86400)

        ' At 365 days or more it switches to years with two decimals, so 2222.2 days shows as 6.09
        ' years.
        If timeoutfreq >= 365 Then 'display in years
            timeoutfreq = timeoutfreq / 365
            Me.timeout_frequency.Text = Str(Format(timeoutfreq, "0.00")) & " years"
        Else 'display in days
            Me.timeout_frequency.Text = Str(Format(timeoutfreq, "0.00")) & " days"
        End If

    End Sub

    ''' <summary>
    ''' Runs for user picks and for assignments in code, including the -1 reset in the get path.
    ''' </summary>
    Private Sub custom_polling_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custom_polling.SelectedIndexChanged
        Dim tempint As Integer
        ' The warning treats the first five list entries as sub-second intervals; it appears only
        ' when the page is shown and no get is in progress.
        If custom_polling.SelectedIndex < 5 _
            And Me.Visible = True And getBoolFlag = True Then
            frmMain.CommsErr("Warning: Polling Interval of less than 1 second is not " & _
                "compatible with Flex Power Devices.", "DX80 UCT WARNING")
        End If
        'if changed then enable send button and polling info textbox
        btnSendPollingInfo.Enabled = True
        ' Stores the index, not the item, matching what the device holds.
        _pollingVal = (Hex(custom_polling.SelectedIndex)).PadLeft(2, "0"c)
        ' Derived texts use the item value, not the index.
        timeout.Text = (custom_polling.SelectedItem * custom_max_bad.Value)

        re_link_interval.Text = (custom_polling.SelectedItem * custom_re_link.Value)

        'Update results to display on Site Survey page
        tempint = Me.number_of_misses.Value
        ' Same 0/100/original toggle as in the get path, so the Site Survey results refresh.
        Me.number_of_misses.Value = 0
        Me.number_of_misses.Value = 100
        Me.number_of_misses.Value = tempint
        setPollingVals()
    End Sub

    ''' <summary>
    ''' Same steps as the polling handler without the warning: refresh the hex field and both
    ''' derived texts, force the misses refresh and recompute the estimate.
    ''' </summary>
    Private Sub custom_max_bad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custom_max_bad.ValueChanged
        'if changed then enable send button and polling info textbox
        Dim tempint As Integer
        btnSendPollingInfo.Enabled = True
        _maxBadVal = (Hex(custom_max_bad.Value)).PadLeft(2, "0"c)
        timeout.Text = (custom_polling.SelectedItem * custom_max_bad.Value)
        re_link_interval.Text = (custom_polling.SelectedItem * custom_re_link.Value)

        'Update results to display on Site Survey page
        tempint = Me.number_of_misses.Value
        Me.number_of_misses.Value = 0
        Me.number_of_misses.Value = 100
        Me.number_of_misses.Value = tempint
        setPollingVals()

    End Sub

    Private Sub custom_re_link_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custom_re_link.ValueChanged
        'if changed then enable send button and polling info textbox
        Dim tempint As Integer
        btnSendPollingInfo.Enabled = True
        _reLinkVal = (Hex(custom_re_link.Value)).PadLeft(2, "0"c)
        timeout.Text = (custom_polling.SelectedItem * custom_max_bad.Value)
        re_link_interval.Text = (custom_polling.SelectedItem * custom_re_link.Value)

        'Update results to display on Site Survey page
        tempint = Me.number_of_misses.Value
        Me.number_of_misses.Value = 0
        Me.number_of_misses.Value = 100
        Me.number_of_misses.Value = tempint
        setPollingVals()
    End Sub

    ''' <summary>
    ''' A directly entered survey result recomputes only the estimate.
    ''' </summary>
    Private Sub number_of_misses_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles number_of_misses.ValueChanged
        setPollingVals()
    End Sub

    ''' <summary>
    ''' After a confirm dialog, writes five settings and a closing frame in fixed order, each
    ''' through frmMain.txrx with the configured retry count. A failed reply reports and returns at
    ''' once, so writes already acknowledged stay on the Gateway and later ones are not sent. The
    ''' closing frame goes out only after all five succeed.
    ''' </summary>
    Private Sub btnSendPollingInfo_Click()
        Dim temp As String = ""
        Dim tempauto As String = ""

        If custom_polling.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a polling interval.", "DX80 UCT ERROR")
        Else
            Dim w As New warning
            w.Label1.Text = "The following action will reset the Gateway.  Continue?"

            If w.ShowDialog() = Windows.Forms.DialogResult.OK Then
                frmMain.showSending() 'update progress bar

                ' Rebuilt from the current control values so each frame carries what is shown,
                ' even if a change handler never ran.
                _pollingVal = (Hex(custom_polling.SelectedIndex)).PadLeft(2, "0"c)
                _maxBadVal = (Hex(custom_max_bad.Value)).PadLeft(2, "0"c)
                _reLinkVal = (Hex(custom_re_link.Value)).PadLeft(2, "0"c)

                If cbAutoRecoverMode.Checked = True Then
                    tempauto = "01"
                Else
                    tempauto = "00"
                End If


                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                '41 64 03 00 11 08 XX (polling interval)
                temp &= "416403001108" & _pollingVal

                temp = frmMain.appendCRC(temp)

                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If

                frmMain.progress_bar.Value = 33

                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                '41 64 03 00 11 09 XX (maxbad interval)
                temp &= "416403001109" & _maxBadVal

                temp = frmMain.appendCRC(temp)

                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If
                frmMain.progress_bar.Value = 66
                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                '41 64 03 00 11 0B XX (re-link interval)
                temp &= "41640300110B" & _reLinkVal

                temp = frmMain.appendCRC(temp)

                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If

                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                '41 64 03 00 11 0C XX (good link flag)
                temp &= "41640300110C00"
                temp = frmMain.appendCRC(temp)
                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If

                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                '41 64 03 01 01 06 XX (autorecover)
                temp &= "416403010106" & tempauto
                temp = frmMain.appendCRC(temp)
                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If


                temp = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c)

                temp &= "06"

                ' Hex(14) padded to four digits is "000E", so the frame is the ID, "06", "000E",
                ' "0100" before the CRC.
                temp &= Hex(14).PadLeft(4, "0"c)

                temp &= "0100"

                temp = frmMain.appendCRC(temp)

                If Not frmMain.txrx(temp, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    'set the status box lblError to "Error" and display
                    frmMain.showError()
                    frmMain.CommsErr("Device: DX80 Gateway is not responding.", "DX80 UCT ERROR")
                    Return
                End If
                ' Progress jumps from 66 to 100 here; the good-link, auto-recover and closing
                ' writes do not move the bar.
                frmMain.progress_bar.Value = 100
                frmMain.showSuccess()
            End If
        End If

    End Sub

End Class
