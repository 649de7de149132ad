' A device site survey is run from this page, with the button only setting flags and the Timer1
' tick doing all device traffic. Pressing Start with a device chosen sets _start_ss and _get_ss.
' The next tick sends the start command once and reads two status registers; each later tick reads
' them again and shows the four percentages as labels and as bar heights. Pressing Stop, or hiding
' the page, sets _end_ss so a tick sends the end command. Each command is a hex string of slave
' ID, function code, register and data, with frmMain.appendCRC adding the check value.
Imports System.Drawing
Imports Microsoft.VisualBasic

Public Class PgSiteSurvey

    ''' <summary>
    ''' Set for the length of a tick's exchanges. The many Application.DoEvents calls can let
    ''' another tick run in the middle of one, and this flag makes that inner tick skip its work.
    ''' </summary>
    Private _is_busy As Boolean = False
    Private _end_ss As Boolean = False
    Private _start_ss As Boolean = False
    Private _get_ss As Boolean = False
    ''' <summary>
    ''' Holds the weak-signal percentage from the first register read, so the total label filled
    ''' after the second read can include it.
    ''' </summary>
    Private _red_ct As Integer = 0

    ''' <summary>
    ''' The click handler goes on the inner label, since that is the part of the HighlightButton
    ''' that takes the click.
    ''' </summary>
    Private Sub PgSiteSurvey_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        addToolTips()


        AddHandler btnStartSiteSurvey.lblText.Click, AddressOf buttonClick
    End Sub

    ''' <summary>
    ''' Each bar's text is set on every control in its group, so hovering anywhere on that bar, its
    ''' labels or its panels shows the same tip.
    ''' </summary>
    Private Sub addToolTips()

        SetTip(ss_green_panel_table, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")
        SetTip(ss_green_label, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")
        SetTip(Label122, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")
        SetTip(Label126, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")
        SetTip(Panel12, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")
        SetTip(ss_green_panel, "Packets received at a strong signal strength. A strong signal strength is greater than −90 dBm at the receiver.")

        SetTip(ss_yellow_panel_table, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")
        SetTip(ss_yellow_label, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")
        SetTip(Label123, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")
        SetTip(Label127, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")
        SetTip(Panel11, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")
        SetTip(ss_yellow_panel, "Packets received at a good signal strength. A good signal is between −90 and −100 dBm at the receiver.")

        SetTip(ss_red_panel_table, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")
        SetTip(ss_red_label, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")
        SetTip(Label124, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")
        SetTip(Label128, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")
        SetTip(Panel15, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")
        SetTip(ss_red_panel, "Packets received at a weak signal strength. A weak signal is less than −100 dBm at the receiver.")

        SetTip(ss_missed_panel_table, "Packets not received on the first transmission and requiring a retry.")
        SetTip(ss_missed_label, "Packets not received on the first transmission and requiring a retry.")
        SetTip(Label125, "Packets not received on the first transmission and requiring a retry.")
        SetTip(Label129, "Packets not received on the first transmission and requiring a retry.")
        SetTip(Panel17, "Packets not received on the first transmission and requiring a retry.")
        SetTip(ss_missed_panel, "Packets not received on the first transmission and requiring a retry.")

    End Sub

    ''' <summary>
    ''' The text goes through frmMain.SplitToolTip and is then registered on frmMain's shared
    ''' ttSubMenu tooltip.
    ''' </summary>
    Private Sub SetTip(Ctl As Control, sTip As String)
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))
    End Sub

    ''' <summary>
    ''' sender is the clicked label, and its parent is cast to HighlightButton. The colours are
    ''' changed for any button, but only the start button's name leads to an action.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim btn As HighlightButton
        btn = CType(sender.Parent, HighlightButton)

        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        If btn.Name = btnStartSiteSurvey.Name Then

            ss_start_button_Click()

        End If
    End Sub

    ''' <summary>
    ''' The button's own text holds the state: "Start" means idle. With no device selected an error
    ''' is shown and no flag changes. Stop sends nothing at once; it clears _get_ss and sets _end_ss
    ''' for the next tick to act on.
    ''' </summary>
    Private Sub ss_start_button_Click()
        If cbSiteSurveyDev.SelectedIndex < 0 Then
            frmMain.CommsErr("You must first select a device.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
            Exit Sub
        End If

        If btnStartSiteSurvey.lblText.Text = "Start" Then
            ssPanel.Visible = True
            cbSiteSurveyDev.Enabled = False
            btnStartSiteSurvey.lblText.Text = "Stop"

            _is_busy = False
            _start_ss = True
            _get_ss = True
        Else
            btnStartSiteSurvey.lblText.Text = "Start"
            cbSiteSurveyDev.Enabled = True
            _get_ss = False
            _end_ss = True
        End If
        frmMain.showSuccess()
    End Sub

    Private Sub start_site_survey()
        Dim command As String = ""
        Dim response As New Message

        btnStartSiteSurvey.Enabled = False

        ' Example with slave ID 1 and the first device selected: "01" + "06" + "000E" + "20" +
        ' "01" gives "0106000E2001" before the CRC. Combo position 0 is sent as device 1.
        command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) + "06"
        command &= Hex(14).PadLeft(4, "0"c)         'Start SS Register
        command &= "20"                             'Start SS Command
        command &= Hex(cbSiteSurveyDev.SelectedIndex + 1).PadLeft(2, "0"c)
        command = frmMain.appendCRC(command)


        ' The retry count comes from My.Settings, and the result is checked only through isValid.
        response = frmMain.txrx(command, My.Settings.txrxRetryCount, False, False, "")
        If response.isValid = False Then
            ' _start_ss is cleared on either outcome, so the start command is sent only once per
            ' press. A failed start also ends the polling and resets the button.
            _start_ss = False
            _get_ss = False
            btnStartSiteSurvey.lblText.Text = "Start"
            cbSiteSurveyDev.Enabled = True
            btnStartSiteSurvey.Enabled = True
            frmMain.CommsErr("Device: " + cbSiteSurveyDev.Text + " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
        Else
            btnStartSiteSurvey.Enabled = True
            _start_ss = False
        End If

    End Sub

    ''' <summary>
    ''' Writes 0x2000 to the same register 14, so the low byte that held the device number in the
    ''' start command is zero here. _end_ss is cleared on both outcomes, so the end command is tried
    ''' once per request.
    ''' </summary>
    Public Sub end_site_survey()
        Dim command As String = ""

        btnStartSiteSurvey.Enabled = False

        command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) + "06"
        command &= Hex(14).PadLeft(4, "0"c)       'Start SS Register
        command &= "2000"                           'End SS Command
        command = frmMain.appendCRC(command)

        If frmMain.txrx(command, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            btnStartSiteSurvey.Enabled = True
            _end_ss = False
            frmMain.CommsErr("Device: " + cbSiteSurveyDev.Text + " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
        Else
            btnStartSiteSurvey.Enabled = True
            _end_ss = False
        End If

    End Sub

    ''' <summary>
    ''' Reads one register at address 6, then one at address 7. The second read happens only if the
    ''' first reply is valid. A reply that is too short throws in Substring, and the tick's Catch
    ''' reports it.
    ''' </summary>
    Public Sub get_site_survey()
        Dim command As String = ""
        Dim response As New Message

        Application.DoEvents()
        command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) + "03"
        command += Hex(6).PadLeft(4, "0"c) + "0001"       'Get first register
        command = frmMain.appendCRC(command)

        response = frmMain.txrx(command, My.Settings.txrxRetryCount, False, False, "")
        If response.isValid = False Then
            frmMain.CommsErr("Device: " + cbSiteSurveyDev.Text + " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
        Else
            ' The characters at positions 6–7 and 8–9 of the hex reply are its fourth and fifth
            ' bytes, read here as the weak and missed percentages.
            ss_red_label.Text = Int("&H" & response.rxMessage.Substring(6, 2)).ToString + " %"
            ss_missed_label.Text = Int("&H" & response.rxMessage.Substring(8, 2)).ToString + " %"

            ' Each bar is a two-row table: row 1 gets the value and row 0 the rest of 100. For a
            ' byte of 0x19 the label reads "25 %", row 1 is 25 high and row 0 is 75 high.
            ss_red_panel_table.RowStyles.Item(1).Height = Int("&H" & response.rxMessage.Substring(6, 2))
            ss_red_panel_table.RowStyles.Item(0).Height = 100 - Int("&H" & response.rxMessage.Substring(6, 2))
            _red_ct = Int("&H" & response.rxMessage.Substring(6, 2))
            ss_missed_panel_table.RowStyles.Item(1).Height = Int("&H" & response.rxMessage.Substring(8, 2))
            ss_missed_panel_table.RowStyles.Item(0).Height = 100 - Int("&H" & response.rxMessage.Substring(8, 2))

            command = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) + "03"
            command += Hex(7).PadLeft(4, "0"c) + "0001"       'Get 2nd register
            command = frmMain.appendCRC(command)

            response = frmMain.txrx(command, My.Settings.txrxRetryCount, False, False, "")
            If response.isValid = False Then
                frmMain.CommsErr("Device: " + cbSiteSurveyDev.Text + " is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
            Else
                ss_green_label.Text = Int("&H" & response.rxMessage.Substring(6, 2)).ToString + " %"
                ss_yellow_label.Text = Int("&H" & response.rxMessage.Substring(8, 2)).ToString + " %"

                ' Any exception while setting the green and yellow heights is dropped here, so the
                ' total label below is still updated.
                Try
                    ss_green_panel_table.RowStyles.Item(1).Height = Int("&H" & response.rxMessage.Substring(6, 2))
                    ss_green_panel_table.RowStyles.Item(0).Height = 100 - Int("&H" & response.rxMessage.Substring(6, 2))

                    ss_yellow_panel_table.RowStyles.Item(1).Height = Int("&H" & response.rxMessage.Substring(8, 2))
                    ss_yellow_panel_table.RowStyles.Item(0).Height = 100 - Int("&H" & response.rxMessage.Substring(8, 2))
                Catch ex As Exception

                End Try

                ' The total is green plus yellow plus the stored weak count; the missed percentage
                ' is not included. For 60, 15 and 25 it shows "100 %".
                total_rcvd_pckts_lbl.Text = (Int("&H" & response.rxMessage.Substring(6, 2)) + Int("&H" & response.rxMessage.Substring(8, 2)) + _red_ct).ToString + " %"
            End If
        End If

    End Sub

    ''' <summary>
    ''' While visible, one tick runs start, then read, then end, in that order. Straight after
    ''' Start, the start command and the first read share a tick. A failed start clears _get_ss, so
    ''' that tick skips the read.
    ''' </summary>
    Private Sub Timer1_Tick_1(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Application.DoEvents()
        Try
            If Me.Visible = False Then
                btnStartSiteSurvey.lblText.Text = "Start"
                cbSiteSurveyDev.Enabled = True
                ' A running survey is stopped in the device too. The flag is cleared first, so a
                ' tick that runs during the stop does not send it again.
                If _get_ss And Not _is_busy Then
                    _get_ss = False
                    end_site_survey()
                End If
                _get_ss = False
                ' This is set on every hidden tick, even after the stop above has cleared it. As a
                ' result, the first visible tick after the page is shown again sends the end
                ' command.
                _end_ss = True
            Else
                If _is_busy = False Then
                    Application.DoEvents()
                    _is_busy = True

                    If _start_ss = True Then
                        start_site_survey()
                    End If
                    If _get_ss = True Then
                        get_site_survey()
                    End If
                    If _end_ss = True Then
                        end_site_survey()
                    End If

                    _is_busy = False
                    Application.DoEvents()
                End If
            End If
        Catch ex As Exception
            ' Clearing the busy flag here keeps a thrown error, such as a short reply, from
            ' blocking every later tick.
            _is_busy = False
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try
        Application.DoEvents()
    End Sub

End Class
