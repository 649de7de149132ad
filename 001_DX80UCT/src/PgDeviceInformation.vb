' Reads factory identification from a device and reads or writes that device's five default-output
' flags and host timeout, all through request and response calls on frmMain. Each button's inner
' label click goes through buttonClick, which disables the page while one of three handlers runs.
' Every handler builds a hex text frame from the slave ID on the settings page, fixed hex text, a
' device address from a drop-down list and a register. frmMain.appendCRC adds the checksum before
' the frame is sent. Factory strings are put together one character per register read in the
' shared _ver_info buffer, which each section clears before the next one starts.
Imports System.Threading

Public Class PgDeviceInformation

    ''' <summary>
    ''' Buffer shared by appendVersionInfo and btnFactoryInfo_Click; each factory-info section reads
    ''' it and then clears it, so one field's characters do not carry into the next field.
    ''' </summary>
    Dim _ver_info As String = ""

    ''' <summary>
    ''' Handlers are attached to each HighlightButton's inner lblText label, which is what receives
    ''' the click. buttonClick depends on that label being the sender.
    ''' </summary>
    Private Sub PgDeviceInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        addToolTips()
        AddHandler btnFactoryInfo.lblText.Click, AddressOf buttonClick
        AddHandler btnDocGet.lblText.Click, AddressOf buttonClick
        AddHandler btnDocSend.lblText.Click, AddressOf buttonClick
    End Sub
    ''' <summary>
    ''' The text goes through frmMain.SplitToolTip before it is registered on frmMain's shared
    ''' tooltip.
    ''' </summary>
    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        frmMain.ttSubMenu.SetToolTip(Ctl, (frmMain.SplitToolTip(sTip)))
    End Sub

    Private Sub addToolTips()

        SetTip(btnFactoryInfo.lblText, "Click to retrieve factory information. First select target under Device.")
        SetTip(cbDevBox, "Select target device. Device must be physically present in network.")


    End Sub
    ''' <summary>
    ''' The sender's Parent is taken as the HighlightButton and matched by Name to choose a handler.
    ''' A label whose parent matches none of the three buttons is only recolored.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim pb As HighlightButton
        pb = sender.Parent

        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' The whole page stays disabled while the synchronous exchange runs, so further clicks
        ' cannot start a second request. It is enabled again even when a handler exits early or
        ' throws.
        Me.Enabled = False
        Try
            If pb.Name = btnFactoryInfo.Name Then
                btnFactoryInfo_Click()
            ElseIf pb.Name = btnDocGet.Name Then
                btnDocGet_Click()
            ElseIf pb.Name = btnDocSend.Name Then
                btnDocSend_Click()
            End If
        Finally
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Packs the five checkboxes into a bit mask: power-up 1, out-of-sync 2, node link 4, host fail
    ''' 8, GW link 16. For example, node link and host fail checked gives 12, Hex "C", padded to
    ''' "0C". The largest value, 31, is "1F", so the result is always two digits.
    ''' displayDefaultOutput reverses it with the same masks.
    ''' </summary>
    Public Function get_doc_value() As String
        Dim val As Integer = 0

        If cbPowerUp.Checked = True Then
            val = val + 1
        End If
        If cbOutOfSync.Checked = True Then
            val = val + 2
        End If
        If cbNodeLink.Checked = True Then
            val = val + 4
        End If
        If cbHostFail.Checked = True Then
            val = val + 8
        End If
        If cbGWLink.Checked = True Then
            val = val + 16
        End If

        Return Hex(val).PadLeft(2, "0")

    End Function
    ''' <summary>
    ''' Makes two writes in order: first the host timeout register, then the flag byte for the
    ''' device chosen in cbDOC. If the first write gets no valid reply, the flags are never sent.
    ''' </summary>
    Private Sub btnDocSend_Click()
        Dim message As String = ""

        frmMain.showSendingGet()
        If cbDOC.Text = "" Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
            Exit Sub
        End If

        ' The stored value is the list index plus one, so index 4 is sent as "05". "00" is sent
        ' when host fail is unchecked or nothing is selected. btnDocGet_Click subtracts the one
        ' again.
        Dim host_to As String = ""
        If cbHostFail.Checked = True Then
            If cbModbusTO.SelectedIndex >= 0 Then
                host_to = Hex(cbModbusTO.SelectedIndex + 1).PadLeft(2, "0")
            Else
                host_to = "00"
            End If
        Else
            host_to = "00"
        End If

        ' PadLeft only pads and never truncates, so the frame keeps its layout only while the
        ' slave ID fits in two hex digits.
        message = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "416403010104" & host_to
        message = frmMain.appendCRC(message)

        If frmMain.txrx(message, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " & cbDOC.Text & " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If
        message = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41"

        ' Selection index 0 is sent as the fixed address "64". Any other index is sent as its own
        ' value in hex, so index 3 becomes "03". btnDocGet_Click uses the same rule.
        If cbDOC.SelectedIndex = 0 Then
            message = message & "640300"
        Else
            message = message & Hex(cbDOC.SelectedIndex).PadLeft(2, "0") & "0300"
        End If


        ' btnDocGet_Click puts the same fixed register text after the address, so the flags are
        ' written where the Get button reads them.
        message = message & "110A"

        message = message & get_doc_value()

        message = frmMain.appendCRC(message)


        If frmMain.txrx(message, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " & cbDOC.Text & " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If


        btnDocGet.Enabled = True
        btnDocSend.Enabled = True

        frmMain.showSuccess()

    End Sub
    ''' <summary>
    ''' The stored byte is the two hex characters at offset 14 of the reply text, so the reply must
    ''' be at least 16 characters long. For example, "0C" is 12, which checks node link and host
    ''' fail and clears the other three.
    ''' </summary>
    Private Sub displayDefaultOutput(ByVal tMessage As String)
        Dim t_val As UInt16 = Int("&H" & tMessage.Substring(14, 2))

        Dim mask As Integer = 16
        Dim val As Integer = 0
        val = mask And t_val
        If val > 0 Then
            cbGWLink.Checked = True
        Else
            cbGWLink.Checked = False
        End If

        mask = 8
        val = mask And t_val
        If val > 0 Then
            ' Setting cbHostFail.Checked raises CheckedChanged, which enables or disables
            ' cbModbusTO to match.
            cbHostFail.Checked = True
        Else
            cbHostFail.Checked = False
        End If

        mask = 4
        val = mask And t_val
        If val > 0 Then
            cbNodeLink.Checked = True
        Else
            cbNodeLink.Checked = False
        End If


        mask = 2
        val = mask And t_val
        If val > 0 Then
            cbOutOfSync.Checked = True
        Else
            cbOutOfSync.Checked = False
        End If

        mask = 1
        val = mask And t_val
        If val > 0 Then
            cbPowerUp.Checked = True
        Else
            cbPowerUp.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Makes two reads through readDeviceEEPROM: the flag byte first, then the timeout byte. The
    ''' checkboxes are updated before the second read, so if that read fails the flags are shown but
    ''' the timeout list is left unchanged.
    ''' </summary>
    Private Sub btnDocGet_Click()
        Dim message As String = ""
        Dim f_msg As New Message

        frmMain.showSendingGet()

        If cbDOC.Text = "" Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
            Exit Sub
        End If

        ' Address encoding matches btnDocSend_Click, so Get and Send reach the same device and
        ' register.
        message = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42"
        If cbDOC.SelectedIndex = 0 Then
            message = message & "640400"
        Else

            message = message & Hex(cbDOC.SelectedIndex).PadLeft(2, "0") & "0400"
        End If

        message = message & "110A"

        message = frmMain.appendCRC(message)

        f_msg = frmMain.readDeviceEEPROM(message, 100)
        If f_msg.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " & cbDOC.Text & " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        'if we got this far we can display this info
        displayDefaultOutput(f_msg.rxMessage)

        'ok lets get host tx timeout
        message = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404010104"
        message = frmMain.appendCRC(message)

        f_msg = frmMain.readDeviceEEPROM(message, 100)
        If f_msg.isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " & cbDOC.Text & " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        ' The timeout byte is taken from offset 14 of the reply, as displayDefaultOutput does for
        ' the flags.
        Dim t_val As UInt16 = Int("&H" & f_msg.rxMessage.Substring(14, 2))


        ' This undoes the +1 applied when sending. Stored values 1 to 12 map onto the twelve
        ' timeout entries. A stored 0, or a value past the list such as an erased FF, leaves the
        ' list with nothing selected.
        cbModbusTO.SelectedIndex = If(t_val > cbModbusTO.Items.Count, -1, t_val - 1)
        btnDocGet.Enabled = True
        btnDocSend.Enabled = True

        frmMain.showSuccess()

    End Sub

    ''' <summary>
    ''' Treats the reply byte at offset 14 as a character code and appends it, so "41" is 65, which
    ''' adds "A". A zero byte is skipped, so unused register slots shorten the text instead of
    ''' adding null characters.
    ''' </summary>
    Private Sub appendVersionInfo(ByVal tMessage As String)
        Dim t_val As UInt16 = Int("&H" & tMessage.Substring(14, 2))
        If t_val = 0 Then

            Exit Sub
        End If
        _ver_info = _ver_info & Chr(t_val)
    End Sub
    ''' <summary>
    ''' Reports the device named in cbDevBox, so only the factory-info path uses it.
    ''' </summary>
    Private Sub showErrors()
        frmMain.showError()
        frmMain.CommsErr("Device: " & cbDevBox.Text & " is not responding.", "DX80 UCT ERROR")
    End Sub
    ''' <summary>
    ''' Reads one character per request in this order: RF firmware, RF EEPROM, LCD data (only for
    ''' selection index 0), model, production date and serial number. Any failed read stops the run,
    ''' and fields not yet reached keep showing "---". Each read moves the progress bar up by one.
    ''' </summary>
    Private Sub btnFactoryInfo_Click()
        Dim message As String = ""
        Dim beg As String = ""
        Dim p As Integer = 0
        Dim f_msg As New Message

        frmMain.clearDisplay()
        frmMain.showSendingGet()

        If cbDevBox.Text = "" Then
            frmMain.CommsErr("You must first select a Source Device Number.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
            Exit Sub
        End If

        ' Cleared here so characters left over from an earlier run that stopped part way are not
        ' put in front of the new text.
        _ver_info = ""

        'reset this so that user is shure something happened when they press the button
        rf_ver_box.Text = "---"
        rf_ee_box.Text = "---"
        lcd_ver_box.Text = "---"
        lcd_ee_box.Text = "---"

        model_num_box.Text = "---"
        prod_date_box.Text = "---"
        sn_box.Text = "---"


        ' beg holds the shared prefix: slave ID, fixed text and device address, with index 0 sent
        ' as "64" as on the cbDOC path. Each request then adds a block byte ("00" or "01") and a
        ' two-byte register.
        message = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42"
        If cbDevBox.SelectedIndex = 0 Then
            message = message & "6404"
        Else

            message = message & Hex(cbDevBox.SelectedIndex).PadLeft(2, "0") & "04"
        End If
        beg = message

        'RF_FIRMWARE VERSION
        For p = 0 To 4
            ' Registers FC00 to FC04 give up to five version characters. The loop below reads FC0A
            ' to FC0F, because Hex(10) is "A", padded to "0A".
            message = beg & "00"
            message = message & "FC" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)

            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        'append part number
        _ver_info = _ver_info & " PN:"

        For p = 10 To 15
            message = beg & "00"
            message = message & "FC" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        If cbDevBox.SelectedIndex = 0 Then
            ' For index 0 a dot goes after the first two characters, so "0315 PN:ABC" becomes
            ' "03.15 PN:ABC". " PN:" is always appended, which keeps the string long enough for
            ' Substring(0, 2).
            rf_ver_box.Text = _ver_info.Substring(0, 2) & "." & _ver_info.Substring(2, _ver_info.Length - 2)
        Else
            rf_ver_box.Text = _ver_info
        End If


        'RF_EEPROM VERSION
        _ver_info = ""

        ' The register start depends on the device: 27 for index 0, giving hex "1B" to "1D", and
        ' 26 for other devices, giving "1A" to "1C".
        For p = 0 To 2
            message = beg & "00"
            If cbDevBox.SelectedIndex = 0 Then
                message = message & "00" & Hex(27 + p).PadLeft(2, "0")
            Else
                message = message & "00" & Hex(26 + p).PadLeft(2, "0")
            End If
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        'append part number
        _ver_info = _ver_info & " PN:"

        ' Six part-number registers are read from p to p+5, so index 0 reads 21 to 26, which is
        ' hex "15" to "1A".
        If cbDevBox.SelectedIndex = 0 Then
            p = 21
        Else
            p = 20
        End If
        Dim max As Integer = p + 5

        For p = p To max
            message = beg & "00"

            message = message & "00" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        ' Puts "V" in front of the first character and a dot after it, so "123 PN:X" becomes
        ' "V1.23 PN:X". The appended " PN:" means the string is never empty here.
        rf_ee_box.Text = "V" & _ver_info.Substring(0, 1) & "." & _ver_info.Substring(1, _ver_info.Length - 1)

        _ver_info = ""

        'LCD_VERSION INFO
        If cbDevBox.SelectedIndex = 0 Then


            ' LCD data is read only for selection index 0, using block byte "01" with the same FC
            ' register layout as the RF firmware section.
            For p = 0 To 4
                message = beg & "01"
                message = message & "FC" & Hex(p).PadLeft(2, "0")
                message = frmMain.appendCRC(message)

                f_msg = frmMain.readDeviceEEPROM(message, 100)
                If f_msg.isValid = False Then
                    showErrors()
                    Exit Sub
                End If
                appendVersionInfo(f_msg.rxMessage)

                frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
            Next

            'append part number
            _ver_info = _ver_info & " PN:"

            For p = 10 To 15
                message = beg & "01"
                message = message & "FC" & Hex(p).PadLeft(2, "0")
                message = frmMain.appendCRC(message)

                f_msg = frmMain.readDeviceEEPROM(message, 100)
                If f_msg.isValid = False Then
                    showErrors()
                    Exit Sub
                End If
                appendVersionInfo(f_msg.rxMessage)
                frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
            Next

            If cbDevBox.SelectedIndex = 0 Then
                lcd_ver_box.Text = _ver_info.Substring(0, 2) & "." & _ver_info.Substring(2, _ver_info.Length - 2)
            Else
                lcd_ver_box.Text = _ver_info
            End If

            _ver_info = ""

            'LCD_EEPROM VERSION

            For p = 0 To 2
                message = beg & "01"

                ' LCD EEPROM version registers 29 to 31 are hex "1D" to "1F" under "02". The part
                ' number loop below reads 23 to 28, which is "17" to "1C".
                message = message & "02" & Hex(29 + p).PadLeft(2, "0")

                message = frmMain.appendCRC(message)

                f_msg = frmMain.readDeviceEEPROM(message, 100)
                If f_msg.isValid = False Then
                    showErrors()
                    Exit Sub
                End If
                appendVersionInfo(f_msg.rxMessage)
                frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
            Next

            'append part number
            _ver_info = _ver_info & " PN:"

            For p = 23 To 28
                message = beg & "01"
                message = message & "02" & Hex(p).PadLeft(2, "0")
                message = frmMain.appendCRC(message)

                f_msg = frmMain.readDeviceEEPROM(message, 100)
                If f_msg.isValid = False Then
                    showErrors()
                    Exit Sub
                End If
                appendVersionInfo(f_msg.rxMessage)
                frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
            Next


            lcd_ee_box.Text = "V" & _ver_info.Substring(0, 1) & "." & _ver_info.Substring(1, _ver_info.Length - 1)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 10
            _ver_info = ""
        Else
            ' Devices other than index 0 have no LCD section, so dashes replace the "---"
            ' placeholders.
            lcd_ee_box.Text = "-------"
            lcd_ver_box.Text = "-------"

        End If


        'MODEL NUM
        For p = 6 To 11
            ' Serial number, model and production date come from registers 0 to 5, 6 to 11 and 12
            ' to 17 of block "00".
            message = beg & "00"
            message = message & "00" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next
        ' The string is empty only when all six reads returned zero, because appendVersionInfo
        ' skips zero bytes. In that case "000000" is shown.
        If _ver_info = "" Then
            model_num_box.Text = "000000"
        Else
            model_num_box.Text = _ver_info
        End If
        _ver_info = ""

        'PROD DATE
        For p = 12 To 17
            message = beg & "00"
            message = message & "00" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        If _ver_info = "" Then
            prod_date_box.Text = "000000"
        Else
            prod_date_box.Text = _ver_info
        End If
        _ver_info = ""
        'SN
        For p = 0 To 5
            message = beg & "00"
            message = message & "00" & Hex(p).PadLeft(2, "0")
            message = frmMain.appendCRC(message)

            f_msg = frmMain.readDeviceEEPROM(message, 100)
            If f_msg.isValid = False Then
                showErrors()
                Exit Sub
            End If
            appendVersionInfo(f_msg.rxMessage)
            frmMain.progress_bar.Value = frmMain.progress_bar.Value + 1
        Next

        If _ver_info = "" Then
            sn_box.Text = "000000"
        Else
            sn_box.Text = _ver_info
        End If
        _ver_info = ""
        ' The bar is set to 100 at the end, whatever the per-read increments added up to.
        frmMain.progress_bar.Value = 100
        frmMain.showSuccess()

    End Sub

    Private Sub Label48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label48.Click

    End Sub

    ''' <summary>
    ''' The timeout list can be used only while host fail is checked, which matches btnDocSend_Click
    ''' sending the timeout only in that case.
    ''' </summary>
    Private Sub cbHostFail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHostFail.CheckedChanged
        If cbHostFail.Checked = True Then
            cbModbusTO.Enabled = True
        Else
            cbModbusTO.Enabled = False
        End If

    End Sub
End Class
