' Reads DX80 device registers over Modbus, shows them in a grid and on three gauges, and writes
' eight IO values (the IO9 to IO16 controls) to a selected device. Reads go through RefreshDevMon,
' started by the Get button or by tmrGaugeAuto. Each read is bracketed by InitDeviceMonitoringSend
' and EndSendDeviceMonitoringCommand, which set and clear get_monitoring_flag and switch the
' buttons off and on. Replies pass through HandleMonitoringRX into the shared clsDeviceMonitoring
' instance, then fill grid rows and SetGauges. Gauge, IO and range settings live in that instance
' and are reloaded when the preset dropdown changes or the settings window saves. The Load handler
' must run first: it copies older preset and settings files forward, builds the gauge panels and
' wires the button labels.
Option Explicit On

Imports libSXI
Imports libSXI.SXI.DX80

Public Class PgRegisterView
    ''' <summary>
    ''' Set once the settings window has been opened, so the next RefreshDevMon clears the grid
    ''' binding and rebinds it, picking up changed columns.
    ''' </summary>
    Private mbDirtySettings As Boolean = False
    Private Const dgvGAUGE_TOOLTIP As String = "The values displaying here are selected by clicking the Settings button and selecting the Nodes in the I/O Setup screen."
    ''' <summary>
    ''' True from InitDeviceMonitoringSend until EndSendDeviceMonitoringCommand. While it is set,
    ''' RefreshDevMon returns at once and btnSendPollingInfo_Click waits or refuses.
    ''' </summary>
    Dim get_monitoring_flag As Boolean = False
    ''' <summary>
    ''' Parallel to cbRegsList: index i in both lists is the value box and the enable box for IO
    ''' 9+i. btnSendPollingInfo_Click builds the register address from that shared index.
    ''' </summary>
    Private WriteRegsList As New List(Of NumericUpDown)
    Private cbRegsList As New List(Of CheckBox)
    ''' <summary>
    ''' Created with the form, so its constructor loads settings for an empty preset name before
    ''' Load runs. It holds the settings, replies and gauge controls that every method here shares.
    ''' </summary>
    Private mCDevSets As New clsDeviceMonitoring


    Private Sub RegisterView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        addToolTips()

        ' A failure here only shows a message, and the rest of Load still runs with whatever
        ' gauges were built.
        Try
            InitDeviceMonitoring()
        Catch ex As Exception
            MsgBox("Gauge status tab did not initialize properly" & vbCrLf & vbCrLf & ex.Message)
        End Try

        ' The current size is saved so it can be restored after the temporary resize at the end of
        ' Load.
        Dim sz As System.Drawing.Size
        sz = Me.Size

        ' The order of these adds fixes the pairing of index i with IO 9+i, matching cbRegsList
        ' below.
        WriteRegsList.Add(nudWriteIO9)
        WriteRegsList.Add(nudWriteIO10)
        WriteRegsList.Add(nudWriteIO11)
        WriteRegsList.Add(nudWriteIO12)
        WriteRegsList.Add(nudWriteIO13)
        WriteRegsList.Add(nudWriteIO14)
        WriteRegsList.Add(nudWriteIO15)
        WriteRegsList.Add(nudWriteIO16)

        cbRegsList.Add(cbWriteIO9)
        cbRegsList.Add(cbWriteIO10)
        cbRegsList.Add(cbWriteIO11)
        cbRegsList.Add(cbWriteIO12)
        cbRegsList.Add(cbWriteIO13)
        cbRegsList.Add(cbWriteIO14)
        cbRegsList.Add(cbWriteIO15)
        cbRegsList.Add(cbWriteIO16)

        ' Clicks land on each HighlightButton's inner lblText, so the handlers go there, and
        ' buttonClick maps the label back to its button.
        AddHandler cmdGaugeGet.lblText.Click, AddressOf buttonClick
        AddHandler SendWriteRegsButton.lblText.Click, AddressOf buttonClick
        AddHandler cmdGaugeSettings.lblText.Click, AddressOf buttonClick

        Try
            ' Only a positive saved interval replaces the one already in nudGaugeAuto.
            If My.Settings.AutoStartInterval > 0 Then
                nudGaugeAuto.Value = My.Settings.AutoStartInterval
            End If
            ' AutoStartGauges was read from settings at the end of InitDeviceMonitoring. Checking
            ' poll_all fires its CheckedChanged handler, which starts the timer. The empty Catch
            ' ignores failures reading settings or the main form.
            If mCDevSets.AutoStartGauges AndAlso frmMain.status_com_2.Text.Contains("Connected:") Then
                poll_all.Checked = True
            End If
        Catch
        End Try
        ' Doubling the size and then restoring it raises Resize twice, so handlers such as
        ' HandleGaugeResize lay out the gauges again. Refresh repaints between the two changes.
        Me.Size = New Size(Me.Size.Width * 2, Me.Size.Height * 2)
        Me.Refresh()
        Me.Size = sz
    End Sub

    ''' <summary>
    ''' The sender is the inner label, and its Parent is the HighlightButton. The clicked label is
    ''' recoloured, then the action is chosen by comparing button names.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim btn As HighlightButton
        btn = sender.Parent

        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow


        If btn.Name = cmdGaugeGet.Name Then
            RefreshDevMon()
        ElseIf btn.Name = SendWriteRegsButton.Name Then
            btnSendPollingInfo_Click()
        ElseIf btn.Name = cmdGaugeSettings.Name Then
            cmdGaugeSettings_Click()
        End If
    End Sub

    Private Sub addToolTips()
        SetTip(dgvGaugeReads, dgvGAUGE_TOOLTIP)
        SetTip(cboGaugePreset, "Use the Custom Gauge Presets for most applications. The default values in this dropdown list are for use with Contoso’s demonstration kits.")
        SetTip(cmdGaugeGet.lblText, "Click the Get button to read the current register values from the devices.")
        SetTip(cmdGaugeSettings.lblText, "To customize the information displayed on the gauges, click the Settings button and configure your displays using the tabs.")
        SetTip(chkGaugeDecimal, "Select Show Decimal, Show Hex, and/or Show Converted Values to control how the register information is displayed in the table on the left side of the screen.")
        SetTip(chkGaugeHex, "Select Show Decimal, Show Hex, and/or Show Converted Values to control how the register information is displayed in the table on the left side of the screen.")
        SetTip(chkGaugeConverted, "Select Show Decimal, Show Hex, and/or Show Converted Values to control how the register information is displayed in the table on the left side of the screen.")
        SetTip(poll_all, "By default, the software reads I/O data every two seconds. To change this value, unselect the Read Every checkbox. Change the read interval, and then select the Read Every checkbox. The read interval can only be changed when the checkbox is unselected.")
        SetTip(nudGaugeAuto, "By default, the software reads I/O data every two seconds. To change this value, unselect the Read Every checkbox. Change the read interval, and then select the Read Every checkbox. The read interval can only be changed when the checkbox is unselected.")
    End Sub
    ''' <summary>
    ''' Wraps the text with frmMain.SplitToolTip and registers it on the main form's shared ToolTip.
    ''' </summary>
    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        Dim cleanText As String = frmMain.SplitToolTip(sTip)
        frmMain.ttSubMenu.SetToolTip(Ctl, cleanText)
    End Sub

    ''' <summary>
    ''' Sends each checked IO value as its own Modbus function 0x10 (Write Multiple Registers)
    ''' request carrying one register. It stops at the first failed transaction, and writes already
    ''' sent stay applied.
    ''' </summary>
    Private Sub btnSendPollingInfo_Click()

        Dim wasAutoStart As Boolean
        Dim sCommand As String = ""
        Dim i As Integer = 0

        ' With no device selected the address cannot be computed, so nothing is sent.
        If cbWriteRegs.SelectedIndex < 0 Then
            MsgBox("You must first select a device.")
            Exit Sub
        End If

        ' Waits for a running read to finish, checking up to ten times with a 25 ms sleep each
        ' (about 250 ms). DoEvents lets the UI and its timer run meanwhile.
        Do While get_monitoring_flag And i < 10
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            i += 1
        Loop

        ' Once ten checks have passed the write is refused. The counter i is reused as the loop
        ' index below.
        If i = 10 Then
            MsgBox("Unable to write registers right now. Please try again.")
            Exit Sub
        End If

        ' Switching to one-time mode stops tmrGaugeAuto through the CheckedChanged handlers, so no
        ' timed read runs between the writes.
        wasAutoStart = poll_all.Checked
        poll_all.Checked = False
        poll_one_time.Checked = True

        ' This must come after the two Checked changes, because their handlers overwrite
        ' AutoStartGauges. It then holds the mode to restore at the end or on failure.
        mCDevSets.AutoStartGauges = wasAutoStart
        ' Blocks user input during the writes. Both exit paths below re-enable the form.
        Me.Enabled = False

        frmMain.showSending()
        For i = 0 To cbRegsList.Count - 1
            If cbRegsList(i).Checked = True Then
                ' The frame is built as hex text: slave ID (2 digits), function 10, start address
                ' (4), quantity 0001, byte count 02, value (4), then the CRC. For example, slave
                ' ID 1, device index 0, i = 0 and value 100 give 01 10 0008 0001 02 0064 before
                ' the CRC.
                sCommand = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0")
                sCommand &= "10"
                ' The address is device index × 16 + 8 + i. For device index 2 and IO10 (i = 1)
                ' this gives 32 + 9 = 41, hex 0029.
                sCommand &= Hex(cbWriteRegs.SelectedIndex * 16 + 9 + i - 1).PadLeft(4, "0")
                sCommand &= Hex(1).PadLeft(4, "0")
                sCommand &= Hex(2).PadLeft(2, "0")
                sCommand &= Hex(WriteRegsList(i).Value).PadLeft(4, "0")
                sCommand = frmMain.appendCRC(sCommand)
                ' On a failed transaction the saved polling mode is restored and the form enabled
                ' again before leaving.
                If Not frmMain.txrx(sCommand, My.Settings.txrxRetryCount, False, False, "").isValid Then
                    frmMain.showError()
                    frmMain.CommsErr("Device: " & cbWriteRegs.Text & " is not responding.", "DX80 UCT ERROR")
                    poll_all.Checked = mCDevSets.AutoStartGauges
                    poll_one_time.Checked = Not mCDevSets.AutoStartGauges
                    Me.Enabled = True
                    Exit Sub
                End If
            End If
        Next

        ' Restores the polling mode saved before the writes. In auto mode this restarts the timer
        ' through the CheckedChanged handlers.
        poll_all.Checked = mCDevSets.AutoStartGauges
        poll_one_time.Checked = Not mCDevSets.AutoStartGauges
        Me.Enabled = True

        frmMain.showSuccess()
    End Sub

    Private Sub cmdGaugeSettings_Click()
        Try
            ' Passes callbacks for save, error, read request and preset save, plus whether
            ' tooltips are enabled. The grid is marked dirty whatever the user does in the window.
            clsDeviceMonitorGauge.ShowSettingsWindow(frmMain, AddressOf DeviceMonitorSettingsSaved, AddressOf DeviceMonitorError, AddressOf DeviceMonitorReadRequest, AddressOf DeviceMonitorPresetSaved, frmMain.GetSettingsPage.tool_tips_enabled.Checked)
            mbDirtySettings = True

        Catch ex As Exception
            DbgEx("ShowSettings", ex)
        End Try
    End Sub

    ''' <summary>
    ''' First copies presets and settings files from the pre-Vista locations into the current ones.
    ''' It then builds four gauge controls, fills the preset list, applies any -Preset= argument and
    ''' reads the auto-start flag.
    ''' </summary>
    Private Sub InitDeviceMonitoring()
        ' fDest is the pre-Vista presets directory and is the source of the copy. fTest is the
        ' current presets directory and is the target.
        Dim fDest As New System.IO.DirectoryInfo(libSXI.SXI.DX80.clsDeviceMonitorPreset.PresetsDirectoryPreVista)
        Dim fTest As New System.IO.DirectoryInfo(libSXI.SXI.DX80.clsDeviceMonitorPreset.PresetsDirectory)
        ' Creates the user directory and the current presets directory if they are missing.
        ' Failures are ignored, and the copy below is skipped when either directory is absent.
        Try
            If Not IO.Directory.Exists(libSXI.SXI.DX80.clsDeviceMonitorPreset.BannerUserDirectory) Then
                IO.Directory.CreateDirectory(libSXI.SXI.DX80.clsDeviceMonitorPreset.BannerUserDirectory)
            End If
            If Not fTest.Exists Then
                fTest.Create()
            End If
            fTest = New System.IO.DirectoryInfo(libSXI.SXI.DX80.clsDeviceMonitorPreset.PresetsDirectory) 'only seems to be used in the following code
        Catch
        End Try

        If fDest.Exists AndAlso fTest.Exists Then
            Dim fDestList() As System.IO.FileInfo = fDest.GetFiles
            Dim fTestList() As System.IO.FileInfo = fTest.GetFiles
            Dim fTarget As String
            Dim bNewerFileExists As Boolean
            ' A file is copied unless a file with the same name in the target list is at least as
            ' new.
            For Each fTry As IO.FileInfo In fDestList
                ' Names are compared case-insensitively. A file with no same-named counterpart
                ' keeps bNewerFileExists True and is copied.
                fTarget = libSXI.SXI.DX80.clsDeviceMonitorPreset.PresetsDirectory & "\" & fTry.Name
                bNewerFileExists = True
                For Each fExisting As IO.FileInfo In fTestList
                    If fExisting.Name.ToLower = fTry.Name.ToLower Then
                        If fTry.CreationTime <= fExisting.CreationTime Then
                            bNewerFileExists = False
                            Exit For
                        End If
                    End If
                Next fExisting
                Try
                    If bNewerFileExists Then
                        ' An older file of the same name is overwritten.
                        System.IO.File.Copy(fTry.FullName, fTarget, True)
                    End If
                Catch
                End Try
            Next fTry
        End If
        ' Pass 1 handles the gauge settings file and pass 2 the IO settings file. One failed copy
        ' ends both passes through the outer Catch.
        Try
            For iTypePass As Integer = 1 To 2
                Dim sourcePath As String
                Dim targetPath As String
                If iTypePass = 1 Then
                    sourcePath = libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.SettingsFileGaugesPreVista
                    targetPath = libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.SettingsFileGauges
                Else
                    sourcePath = libSXI.SXI.DX80.clsDeviceMonitorSettings.SettingsFileIOPreVista
                    targetPath = libSXI.SXI.DX80.clsDeviceMonitorSettings.SettingsFileIO
                End If
                Dim fSource As New System.IO.FileInfo(sourcePath)
                Dim fTarget As New System.IO.FileInfo(targetPath)
                Dim bCanCopy As Boolean = fSource.Exists 'we can only copy the old setting to the new location if the old file actually exists
                If fSource.Exists AndAlso fTarget.Exists AndAlso fSource.CreationTime <= fTarget.CreationTime Then
                    'if we're comparing the old file and the new file (because the new file exists), then we only want to copy the old over the new if the old one was created AFTER the new one
                    bCanCopy = False
                End If
                If bCanCopy Then
                    ' An older target is overwritten.
                    System.IO.File.Copy(sourcePath, targetPath, True)
                End If
            Next
        Catch
        End Try

        ' The mask is raised before and after the gauges are built, with the full-screen panel
        ' raised between, so the mask ends on top.
        pnlGaugeFullScreenMask.BringToFront()
        ' Panel 0 is the full-screen panel. Panels 1 to 3 are pnlGauge1 to pnlGauge3, found by
        ' name inside pnlGaugesMain and given the font of lblGaugePanelFont.
        For iPanel As Integer = 0 To 3
            Dim pnlMy As Panel
            Select Case iPanel
                Case 0
                    pnlMy = pnlGaugeFullScreen
                Case 1, 2, 3
                    pnlMy = pnlGaugesMain.Controls("pnlGauge" & iPanel.ToString)
                    pnlMy.Font = lblGaugePanelFont.Font
                Case 4
                    pnlMy = pnlGaugesMain.Controls("pnlGauge" & iPanel.ToString)
            End Select
            Dim uct As libGauges.ctlMultiGauge = clsDeviceMonitorGauge.GetMultiGaugePanel(iPanel)
            Dim sz As Integer

            ' Moves the mid-left label to (0, 75) and narrows it to 90%, so a width of 200 becomes
            ' 180.
            With uct.GaugeLabelMidLeft
                .Location = New Point(0, 75)
                .Width = .Width * 0.9
            End With

            ' Narrows the label to 80% and shifts it right by half the width lost, keeping it
            ' centred. A width of 100 becomes 80 with Left moved by 10.
            With uct.GaugeLabelMid2
                sz = .Width
                .Width = .Width * 0.8
                .Left += CInt((sz - .Width) / 2)
            End With


            ' With animation off, a value set in SetGauges shows at once.
            With uct
                .BorderStyle = BorderStyle.FixedSingle
                .Animate = False
                .AnimateIncrement = 1.0F
                .AnimateInterval = 16 'faster the better, but 16 gives a rate that's hard to differentiate
            End With

            ' Only gauges 1 to 3 go into mCDevSets.Gauges and follow their panel's size. Gauge 0
            ' is passed to GoBigOrGoHome instead.
            Select Case iPanel
                Case 0
                    clsDeviceMonitorGauge.GoBigOrGoHome(uct)
                Case Else
                    AddHandler pnlMy.Resize, AddressOf HandleGaugeResize
                    mCDevSets.Gauges.Add(uct)
            End Select
            ' The gauge becomes its panel's first child, which HandleGaugeResize reads as
            ' Controls(0).
            pnlMy.Controls.Add(uct)
        Next
        pnlGaugeFullScreen.BringToFront()

        pnlGaugeFullScreenMask.BringToFront()

        ' Fills the dropdown. Index 0 is treated elsewhere as the custom preset.
        libSXI.SXI.DX80.clsDeviceMonitorPreset.InitDevicePresets(cboGaugePreset)

        ' Accepts -Preset=Name with a case-insensitive prefix and quotes removed, and matches it
        ' to an item by trimmed, case-insensitive text. The last matching argument wins, and an
        ' unknown name changes nothing. For example, -Preset="Demo A" selects the item Demo A.
        For Each strCmdLine As String In My.Application.CommandLineArgs
            If Len(strCmdLine) > Len("-Preset=") AndAlso
                Mid(strCmdLine, 1, Len("-Preset=")).Equals("-Preset=", StringComparison.OrdinalIgnoreCase) Then
                Dim strName As String = Nothing
                strName = Replace(Mid(strCmdLine, (Len("-Preset=") + 1)), ControlChars.Quote, "")
                With cboGaugePreset
                    For iPreset As Integer = 0 To .Items.Count - 1
                        If .Items(iPreset).ToString.ToLower.Trim = strName.ToLower.Trim Then
                            mCDevSets.PresetVersion = .Items(iPreset).ToString
                        End If
                    Next
                End With
            End If
        Next

        ' Setting the selection fires SelectedIndexChanged, which reloads the settings for that
        ' preset.
        If Len(mCDevSets.PresetVersion) > 0 Then
            cboGaugePreset.SelectedItem = mCDevSets.PresetVersion
        Else
            cboGaugePreset.SelectedIndex = 0
        End If

        'the following line of code is just in the event that we somehow don't get the AutoStartGauges
        'value from the settings (even though it's defaulted to false anyway right now... leaving this here, though)
        mCDevSets.AutoStartGauges = False
        ' If the setting cannot be read, the False assigned above remains.
        Try
            mCDevSets.AutoStartGauges = My.Settings.AutoStartGauges
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' The sender is one of the gauge panels wired in InitDeviceMonitoring, and its first child is
    ''' its gauge. Errors are ignored.
    ''' </summary>
    Private Sub HandleGaugeResize(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim pnl As Panel = sender
            Dim uct As libGauges.ctlMultiGauge = pnl.Controls(0)
            clsDeviceMonitorGauge.ResizeGauge(uct, pnl.Size)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 0 clears the preset name so the custom settings files load, and it enables the Gauge
    ''' Setup button. Other indices use the combo text as the preset name. Index -1 disables the
    ''' button and skips the reload. ReloadSettings is called with throwing on, so load failures
    ''' reach the Catch and are logged.
    ''' </summary>
    Private Sub ReloadGaugeTypesFromDropdown()
        Try
            Dim bSuccess As Boolean = True
            Dim bStyleButtonEnabled As Boolean = False

            Dim iSel As Integer = cboGaugePreset.SelectedIndex
            If iSel < 0 Then
                bSuccess = False
            ElseIf iSel = 0 Then
                mCDevSets.PresetVersion = Nothing
                bStyleButtonEnabled = True
            Else
                mCDevSets.PresetVersion = cboGaugePreset.Text
            End If
            cmdGaugeSettings.Enabled = bStyleButtonEnabled


            If bSuccess Then
                mCDevSets.ReloadSettings(pnlGaugesMain, True)
            End If

        Catch ex As Exception
            DbgEx("ReloadSettingsFromDropdown", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called by the settings window after a save, so the gauges reload from the saved files.
    ''' </summary>
    Private Sub DeviceMonitorSettingsSaved(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ReloadGaugeTypesFromDropdown()
        Catch ex As Exception
            DbgEx("HandleDevMonSettingsSaved", ex)
        End Try
    End Sub

    Private Sub DeviceMonitorError(ByVal sender As Object, ByVal e As frmDX80GaugeSettings.DX80GaugeErrorEventArgs)
        DbgEx("DevMonError", e.Ex)
    End Sub
    Private Sub DeviceMonitorReadRequest(ByVal sender As Object, ByVal e As frmDX80GaugeSettings.DX80DeviceReadRequestEventArgs)
    End Sub

    ''' <summary>
    ''' Called after a preset is saved, so the dropdown is rebuilt and lists it.
    ''' </summary>
    Private Sub DeviceMonitorPresetSaved(ByVal sender As Object, ByVal e As EventArgs)
        ReloadPresets()
    End Sub

    ''' <summary>
    ''' Keeps the current choice across the rebuild by matching its text. If the assignment throws,
    ''' the selection falls back to index 0.
    ''' </summary>
    Private Sub ReloadPresets()
        Try
            Dim sVal As String = cboGaugePreset.Text
            libSXI.SXI.DX80.clsDeviceMonitorPreset.InitDevicePresets(cboGaugePreset)
            Try
                cboGaugePreset.SelectedItem = sVal
            Catch
                cboGaugePreset.SelectedIndex = 0
            End Try
        Catch ex As Exception
            DbgEx("Reload Presets", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads each enabled device once and builds a fresh DataTable. Each device gets up to three
    ''' rows: decimal, hex and converted values. The table is bound to dgvGaugeReads and matching
    ''' gauges are updated along the way.
    ''' </summary>
    Private Sub RefreshDevMon()
        Try
            ' Skipped while another read holds get_monitoring_flag.
            If get_monitoring_flag Then Exit Sub

            Dim dgv As DataGridView = dgvGaugeReads
            Dim oTable As New DataTable
            Dim aRowTitles As New List(Of String)
            Dim response As New Message
            Dim iValue As Integer
            Dim readResponse As libSXI.SXI.Modbus.clsModbusCommand
            ' Without IO settings no read happens, and the grid is bound to an empty table.
            If mCDevSets IsNot Nothing AndAlso mCDevSets.IOSettings IsNot Nothing Then
                ' One column is made per used IO, titled with its 1-based number. aColTitles is
                ' indexed by zero-based IO. For example, used = [False, True, True] gives columns
                ' "2" and "3", and aColTitles(0) stays Nothing.
                Dim aUsed() As Boolean = mCDevSets.IOSettings.GetIOsUsed
                Dim iMax As Integer = aUsed.GetUpperBound(0)
                Dim aColTitles(iMax) As String
                For iIDX As Integer = 0 To iMax
                    If aUsed(iIDX) Then
                        Dim iIO As Integer = iIDX + 1
                        Dim sTitle As String = iIO.ToString
                        aColTitles(iIDX) = sTitle
                        oTable.Columns.Add(sTitle, GetType(String))
                    End If
                Next

                ' Any device failure clears this, but the loop goes on to the next device. The
                ' Finally block reports the overall result.
                Dim bGotData As Boolean = True

                Try
                    ' Sets the flag, disables the buttons and starts a new ReadResponses list.
                    ' Because this is inside the Try, the Finally block always undoes it.
                    InitDeviceMonitoringSend(DeviceMonitoringTypes.GetByConfig)
                    For Each sett As libSXI.SXI.DX80.clsDeviceMonitorSettings In mCDevSets.IOSettings

                        If sett.DeviceEnabled Then

                            Dim readCommands As List(Of libSXI.SXI.Modbus.IModbusCommand_x03_ReadHoldingRegister) _
                                = sett.GetReadModbusCommands(True)
                            If readCommands IsNot Nothing AndAlso readCommands.Count > 0 Then
                                ' Rows are created and added before the read, in the order Dec,
                                ' Hex, Converted, the same order as aRowTitles below. A failed
                                ' read leaves them with empty cells.
                                Dim oRowHex As DataRow = oTable.NewRow
                                Dim oRowDec As DataRow = oTable.NewRow
                                Dim oRowCvt As DataRow = oTable.NewRow
                                If chkGaugeDecimal.Checked Then oTable.Rows.Add(oRowDec)
                                If chkGaugeHex.Checked Then oTable.Rows.Add(oRowHex)
                                If chkGaugeConverted.Checked Then oTable.Rows.Add(oRowCvt)
                                Try
                                    ' Cleared for each device, so Item(0) below is this device's
                                    ' reply.
                                    mCDevSets.ReadResponses.Clear()
                                    If chkGaugeDecimal.Checked Then aRowTitles.Add(sett.Name & " (Dec)")
                                    If chkGaugeHex.Checked Then aRowTitles.Add(sett.Name & " (Hex)")
                                    If chkGaugeConverted.Checked Then aRowTitles.Add(sett.Name)
                                    frmMain.showSendingGet()
                                    ' Only the first read command is sent. Its ID is replaced by
                                    ' the slave ID from the settings page as two hex digits.
                                    CType(readCommands(0), libSXI.SXI.Modbus.clsModbusCommand).ID = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0")
                                    response = frmMain.txrx(readCommands(0).GetModbusCommand, My.Settings.txrxRetryCount, False, False, "")
                                    If response.isValid Then
                                        ' Only function 0x03 replies are stored. If the reply is
                                        ' not stored, Item(0) throws and the device counts as
                                        ' failed.
                                        HandleMonitoringRX(response.rxMessage)
                                        For iIO As Integer = 0 To iMax
                                            If sett.IOEnabled(iIO) Then
                                                readResponse = mCDevSets.ReadResponses.Item(0)
                                                ' Takes the value at the zero-based IO index of the
                                                ' first reply. A value of 300 gives Dec "300", Hex
                                                ' "12C", and converted text based on the IO's output
                                                ' type.
                                                iValue = readResponse.Values.Item(iIO)
                                                oRowDec.Item(aColTitles(iIO)) = iValue.ToString
                                                oRowHex.Item(aColTitles(iIO)) = Hex(iValue)

                                                Dim eOut As SXI.DX80.DeviceOutputTypes = sett.IOType(iIO)
                                                oRowCvt.Item(aColTitles(iIO)) = libSXI.SXI.DX80.clsDeviceMonitorGauge.FormatValueWithUnits(iValue, eOut)

                                                ' Gauge IO numbers are 1-based, hence iIO + 1.
                                                Me.SetGauges(sett.Name, iIO + 1, iValue)
                                            End If
                                        Next
                                    Else
                                        ' An invalid reply is routed to the Catch, which marks the
                                        ' read as failed.
                                        Throw New Exception("No Response")
                                    End If

                                Catch ex As Exception
                                    bGotData = False
                                End Try
                            End If
                        End If
                    Next sett
                Finally
                    ' Always runs, clearing the flag and setting the buttons back.
                    EndSendDeviceMonitoringCommand(bGotData)
                End Try
            End If
            ' After a settings change the old binding is dropped, so the new table's columns
            ' replace the old ones.
            If mbDirtySettings Then
                dgv.DataBindings.Clear()
                dgv.DataSource = Nothing
                dgv.Refresh()
                mbDirtySettings = False
            End If
            ' The scroll position is saved before rebinding and restored only when it is positive
            ' and within the new row or column count.
            Dim irowFirst As Integer = dgv.FirstDisplayedScrollingRowIndex
            Dim icolFirst As Integer = dgv.FirstDisplayedScrollingColumnIndex
            dgv.DataSource = oTable
            Try
                If icolFirst > 0 AndAlso icolFirst <= dgv.ColumnCount Then
                    dgv.FirstDisplayedScrollingColumnIndex = icolFirst
                End If
                If irowFirst > 0 AndAlso irowFirst <= dgv.RowCount Then
                    dgv.FirstDisplayedScrollingRowIndex = irowFirst
                End If
            Catch
            End Try
            ' Row headers are assigned by position, so they rely on the table rows being in the
            ' same order as aRowTitles.
            For iRow As Integer = 0 To aRowTitles.Count - 1
                dgv.Rows(iRow).HeaderCell.Value = aRowTitles(iRow)
            Next
            ' Sorting is turned off so the rows keep the order their header titles were assigned
            ' in.
            For iColumn As Integer = 0 To dgv.Columns.Count - 1
                dgv.Columns(iColumn).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            dgv.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
            dgv.Font = lblGaugePanelFont.Font
            dgv.Refresh()
            dgv = Nothing

            ' Reapplies the grid tooltip after rebinding.
            SetTip(dgvGaugeReads, dgvGAUGE_TOOLTIP)

        Catch ex As Exception
            DbgEx("GetGaugesByConfig", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The String parameter is converted by Hex, giving a 4-digit hex value and a 5-wide decimal.
    ''' For example, "16" gives "0010/   16".
    ''' </summary>
    Private Function DebugHex(ByVal iDecimal As String) As String
        Return Hex(iDecimal).PadLeft(4, "0"c) & "/" & iDecimal.ToString.PadLeft(5, Space(1))
    End Function

    ''' <summary>
    ''' Holds names, tooltip texts and limits for a remote I/O mapping table. The limits are slave
    ''' ID 1 to 247, registers 0 to 999, and poll timeout 8 to 64000 ms with a default of 450.
    ''' </summary>
    Public Class clsRemoteIOTable
        Friend Const TIP_REMIO_LOCREG As String = "Defines the Modbus register within the Gateway master device and wireless system."
        Friend Const TIP_REMIO_ACTION As String = "Select an action to define the operation perform between the registers of the master device and the slave device. Read From sets the master device to read the remote slave register and copies the result into the local register. Write To writes the local register contents to the remote slave register. Select None if this table entry is empty."
        Friend Const TIP_REMIO_REMTYPE As String = "Defines the data type (bit or 2-byte word) in the remote slave device."
        Friend Const TIP_REMIO_REMREG As String = "Defines the slave device register to read/write."
        Friend Const TIP_REMIO_SLID As String = "Selects the unique Modbus slave ID number used for each slave. DX80 devices can have a Slave ID from 1 to 247."
        Friend Const TIP_REMIO_POLL As String = "Defines how long (in ms) the master waits for a slave response when performing that map action. If the slave device’s response is not received within the timeout period, the master device continues to the next table entry."

        Friend Const COL_COUNT As Integer = 7
        Friend Const ROW_COUNT_DEFAULT As Integer = 32
        Friend Const NAME_INDEX_LEN As Integer = 4
        Friend Const NAME_NUD As String = "nudRemIO"
        Friend Const NAME_TXT As String = "txtRemIO"
        Friend Const NAME_CBO As String = "cboRemIO"
        Friend Const NAME_LBL As String = "lblRemIO"

        Friend Const NAME_CTL_MAP As String = "Map"
        Friend Const NAME_CTL_LOCREG As String = "LocReg"
        Friend Const NAME_CTL_ACT As String = "Act"
        Friend Const NAME_CTL_REMTYPE As String = "RemTyp"
        Friend Const NAME_CTL_REMREG As String = "RemReg"
        Friend Const NAME_CTL_SLAVID As String = "SlId"
        Friend Const NAME_CTL_POLL As String = "Poll"

        Friend Const CBOVAL_NONE As String = "None"
        Friend Const CBOVAL_ACT_READ As String = "Reads From"
        Friend Const CBOVAL_ACT_WRITE As String = "Writes To"
        Friend Const CBOVAL_REGTYPE_COIL As String = "Coil (output)"
        Friend Const CBOVAL_REGTYPE_DISCRETE As String = "Discrete Input"
        Friend Const CBOVAL_REGTYPE_INPUT As String = "Input Register"
        Friend Const CBOVAL_REGTYPE_HOLD As String = "Holding Register"

        Friend Const TXRX_RETRIES As Integer = 100

        Friend Const MIN_LOCREG As Decimal = 0
        Friend Const MIN_REMREG As Decimal = 0
        Friend Const MIN_SLAVID As Decimal = 1
        Friend Const MIN_POLL As Decimal = 8
        Friend Const MAX_LOCREG As Decimal = 999
        Friend Const MAX_REMREG As Decimal = 999
        Friend Const MAX_SLAVID As Decimal = 247
        Friend Const MAX_POLL As Decimal = 64000
        Friend Const DEF_POLL As Decimal = 450

        Public RemoteIOList As New libSXI.SXI.DX80.clsRemoteIOEntryList

        Public lstLocalRegisters As New List(Of NumericUpDown)
        Public lstRemoteRegisters As New List(Of NumericUpDown)
        Public lstSlaveIDs As New List(Of NumericUpDown)
        Public lstPollTimeouts As New List(Of NumericUpDown)
        Public lstActions As New List(Of ComboBox)
        Public lstRemoteTypes As New List(Of ComboBox)

        Public RowCount As Integer
        Public RowCountDevice As Integer
    End Class


    ''' <summary>
    ''' Stored in MonitorType during a read. RefreshDevMon uses GetByConfig, and
    ''' EndSendDeviceMonitoringCommand resets it to Undefined.
    ''' </summary>
    Public Enum DeviceMonitoringTypes
        Undefined = 0
        GetSingle = 1
        GetByConfig = 2
    End Enum

    ''' <summary>
    ''' Each state sets a status label text, and None hides the label.
    ''' </summary>
    Public Enum GaugeUpdateTypes
        None
        Updating
        UpdateAttempted
        UpdateComplete
    End Enum

    ''' <summary>
    ''' Starts a read. It disables Get, Write and Gauge Setup, sets get_monitoring_flag and gives
    ''' the read a new ReadResponses list. Errors are swallowed.
    ''' </summary>
    Private Sub InitDeviceMonitoringSend(ByVal InType As DeviceMonitoringTypes)
        Try
            cmdGaugeGet.Enabled = False
            SendWriteRegsButton.Enabled = False
            cmdGaugeSettings.Enabled = False

            GaugeUpdating(GaugeUpdateTypes.Updating)
            get_monitoring_flag = True

            mCDevSets.ReadResponses = New List(Of libSXI.SXI.Modbus.IModbusCommand_x03_ReadHoldingRegister)
            mCDevSets.MonitorType = InType

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Parses a raw reply into a Modbus command. Parse errors are logged, and ReadResponses is then
    ''' left unchanged.
    ''' </summary>
    Private Sub HandleMonitoringRX(ByVal sBuffer As String)
        Dim dbg As New System.Text.StringBuilder
        Dim iCommand As libSXI.SXI.Modbus.clsModbusCommand
        dbg.Append(Now.ToString & " : HandleMonitoringRX : " & sBuffer & " : ")
        Try
            iCommand = libSXI.SXI.Modbus.clsModbusCommand.Parse(sBuffer)
            dbg.Append(iCommand.ID & " : " & DebugHex(iCommand.CommandType))
            ' Only function 0x03 replies are kept. Write replies are accepted and dropped.
            Select Case iCommand.CommandType
                Case libSXI.SXI.Modbus.ModbusCommands.x03_ReadHoldingRegister
                    mCDevSets.ReadResponses.Add(iCommand)
                Case libSXI.SXI.Modbus.ModbusCommands.x06_WriteSingleRegister
                Case libSXI.SXI.Modbus.ModbusCommands.x10_WriteMultipleRegisters
            End Select


        Catch ex As Exception
            dbg.Append(ex.Message)
            DbgEx("HandleMonitoringRX", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks gauge settings 1 to 3 for one whose 1-based IO number and device name
    ''' (case-insensitive) match, then shows the value there.
    ''' </summary>
    Private Sub SetGauges(ByVal sDeviceName As String, ByVal iIO As Integer, ByVal iValue As Integer)
        Try

            Dim iGauge As Integer = 1
            Dim gauge As libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings
            Dim eType As libSXI.SXI.DX80.DeviceOutputTypes
            For iGauge = 1 To 3
                ' Gauge settings 1 to 3 drive pnlGauge1 to pnlGauge3. Each gauge control is found
                ' by the name "UctMultiGauge" & iGauge, and a missing one makes the code below throw
                ' into the Catch.
                If mCDevSets.GaugeSettings IsNot Nothing AndAlso
                            mCDevSets.GaugeSettings.Count >= iGauge Then
                    gauge = mCDevSets.GaugeSettings.Item(iGauge - 1)
                    If gauge.IONumber = iIO AndAlso
                                                gauge.Device.Equals(sDeviceName, StringComparison.OrdinalIgnoreCase) Then
                        eType = gauge.Style
                        ' The register value is converted for the output type, then divided by the
                        ' range scalar. A converted 2500 with scalar 1000 gives 2.5, and a digital
                        ' gauge shows 2.5 formatted with units followed by "(x1000)".
                        Dim fValueBefore As Single = libSXI.SXI.DX80.clsDeviceMonitorGauge.ConvertRegisterValue(eType, iValue)
                        Dim pnlParent As Panel = pnlGaugesMain.Controls("pnlGauge" & iGauge.ToString)
                        Dim eStyle As libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.GaugeStyles = gauge.GaugeStyle
                        Dim UctMulti As libGauges.ctlMultiGauge = pnlParent.Controls("UctMultiGauge" & iGauge.ToString)
                        Dim fValue As Single = fValueBefore
                        Dim fScalar As Single = mCDevSets.GetRangeScalar(eType)
                        If fScalar > 0 Then fValue = fValue / fScalar
                        UctMulti.Value = fValue
                        Select Case eStyle
                            Case libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.GaugeStyles.Digital
                                UctMulti.GaugeLabelMid1.Text = libSXI.SXI.DX80.clsDeviceMonitorGauge.FormatValueWithUnits(fValue, eType)
                                If fScalar > 0 AndAlso fScalar <> 1 Then
                                    Dim lblValue As Label = UctMulti.GaugeLabelMid1
                                    lblValue.Text &= Space(1) & "(x" & fScalar.ToString & ")"
                                End If
                            Case libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.GaugeStyles.Boolean
                                ' Boolean gauges show On or Off according to the gauge's own IsOn
                                ' test of the value just set.
                                If UctMulti.IsOn(False) Then
                                    UctMulti.GaugeLabelMid1.Text = "On"
                                Else
                                    UctMulti.GaugeLabelMid1.Text = "Off"
                                End If
                            Case libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.GaugeStyles.Analogue, libSXI.SXI.DX80.clsDeviceMonitorGaugeSettings.GaugeStyles.Triple
                                UctMulti.GaugeLabelMidLeft.Text = libSXI.SXI.DX80.clsDeviceMonitorGauge.FormatValueWithUnits(fValue, eType)
                                If fScalar > 0 AndAlso fScalar <> 1 Then
                                    Dim lblValue As Label = UctMulti.GaugeLabelMidLeft
                                    lblValue.Text &= vbCrLf & "(x" & fScalar.ToString & ")"
                                End If
                        End Select
                    End If
                End If
            Next

        Catch ex As Exception
            DbgEx("SetGauges", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ends a read. It reports success or failure, updates the status label and resets MonitorType.
    ''' The Finally block clears the flag and sets the buttons even if the status calls throw.
    ''' </summary>
    Private Sub EndSendDeviceMonitoringCommand(ByVal bSuccess As Boolean)
        Try
            If bSuccess Then
                frmMain.showSuccess()
                GaugeUpdating(GaugeUpdateTypes.UpdateComplete)
            Else
                DbgTrace("Device Monitoring Communication Failed")
                frmMain.showError()
                GaugeUpdating(GaugeUpdateTypes.UpdateAttempted)
            End If
            If mCDevSets IsNot Nothing Then mCDevSets.MonitorType = DeviceMonitoringTypes.Undefined

        Finally
            get_monitoring_flag = False
            ' Automatic polling keeps Get and Write off, and only the custom preset has Gauge Setup.
            cmdGaugeGet.Enabled = poll_one_time.Checked
            SendWriteRegsButton.Enabled = poll_one_time.Checked
            cmdGaugeSettings.Enabled = (cboGaugePreset.SelectedIndex = 0)
        End Try
    End Sub

    ''' <summary>
    ''' The label is visible only when the ShowGaugeUpdate setting is True and the state is not
    ''' None. A setting that cannot be read counts as False.
    ''' </summary>
    Private Sub GaugeUpdating(ByVal InType As GaugeUpdateTypes)
        Try
            Dim lbl As Label = lblGaugeUpdating
            Dim bShow As Boolean = False
            Try
                bShow = My.Settings.ShowGaugeUpdate
            Catch
            End Try
            Select Case InType
                Case GaugeUpdateTypes.UpdateAttempted
                    lbl.Text = "Update Attempted"
                Case GaugeUpdateTypes.UpdateComplete
                    lbl.Text = "Update Complete"
                Case GaugeUpdateTypes.Updating
                    lbl.Text = "Updating..."
                Case Else
                    bShow = False
            End Select
            lbl.Visible = bShow
            lbl = Nothing
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Logs an exception message with a label and an "ERROR -" prefix through DbgTrace.
    ''' </summary>
    Private Sub DbgEx(ByVal sDescription As String, ByVal ex As Exception)
        DbgTrace("ERROR - " & sDescription & " : " & ex.Message)
    End Sub

    ''' <summary>
    ''' Writes through Debug.Print, which produces output only in builds with DEBUG defined.
    ''' </summary>
    Private Sub DbgTrace(ByVal sTrace As String, Optional ByVal bTime As Boolean = True)
        Dim sOut As String = ""
        If bTime Then sOut = Now.ToString & " : "
        sOut &= sTrace
        Debug.Print(sOut)
    End Sub

    ''' <summary>
    ''' Wraps text by words: each word plus a space is added to the current line, and once that line
    ''' exceeds 70 characters it is ended with CRLF.
    ''' </summary>
    Friend Function SplitToolTip(ByVal strOrig As String) As String
        Dim sSpace As String = " "
        Dim sNewLine As String
        sNewLine = vbCrLf
        Dim aWords() As String
        Dim sLine As String = ""
        Dim sResult As String = ""
        aWords = strOrig.Split(CChar(sSpace))
        For Each sWord As String In aWords
            sLine = sLine & sWord & sSpace
            If Len(sLine) > 70 Then
                sResult = sResult & sLine & sNewLine
                sLine = ""
            End If
        Next
        ' A last piece under 8 characters loses the preceding CRLF (two characters), so it joins
        ' the previous line. A trailing "it. " (4 characters) ends up on the line before.
        If Len(sLine) < 8 AndAlso sResult.Length >= 2 Then sResult = sResult.Substring(0, sResult.Length - 2)
        Return sResult & sLine
    End Function

    ''' <summary>
    ''' Shared holder for the IO settings, gauge settings, range properties, read replies, gauge
    ''' controls, preset name and auto-start flag.
    ''' </summary>
    <Serializable()> _
    Public Class clsDeviceMonitoring
        Private _IoSets As New libSXI.SXI.DX80.clsDeviceMonitorSettingsList
        Private _GSets As New libSXI.SXI.DX80.clsDeviceMonitorGaugeSettingsList
        Private _Responses As List(Of libSXI.SXI.Modbus.IModbusCommand_x03_ReadHoldingRegister)
        Private _Type As DeviceMonitoringTypes
        Private _Gauges As New List(Of libGauges.ctlMultiGauge)
        Private sPresetVer As String
        Private CRanges As New libSXI.SXI.DX80.clsDeviceMonitorGaugePropertiesList
        Private bAutoStart As Boolean

        Public Sub New()
            InitDefaults()
        End Sub

        Private Sub InitDefaults()
            ' The constructor loads settings for an empty preset name, without a panel and with
            ' errors suppressed.
            Me.ReloadSettings(Nothing, False)
        End Sub

        ''' <summary>
        ''' Loads IO settings, gauge settings and ranges in that order. If one fails, those loaded
        ''' earlier keep their new values. The error is rethrown only when bThrowError is True.
        ''' </summary>
        Public Sub ReloadSettings(Optional ByVal pnlParent As Panel = Nothing, Optional ByVal bThrowError As Boolean = True)
            Try
                _IoSets = clsDeviceMonitorGauge.LoadIOSettings(sPresetVer)
                _GSets = clsDeviceMonitorGauge.LoadGaugeSettings(sPresetVer)
                CRanges = clsDeviceMonitorGauge.LoadGaugeRanges

                If pnlParent IsNot Nothing Then ApplyLoadedSettings(pnlParent)
            Catch ex As Exception
                If bThrowError Then Throw
            End Try
        End Sub

        ''' <summary>
        ''' Applies the loaded gauge settings and ranges to the panel's gauges and to the _Gauges
        ''' list.
        ''' </summary>
        Public Sub ApplyLoadedSettings(ByVal pnlParent As Panel)
            clsDeviceMonitorGauge.LoadGaugesFromSettings(_GSets, pnlParent, _Gauges, CRanges)
        End Sub

        ''' <summary>
        ''' Returns 1.0 unless a positive RangeScalar is found for the type, so callers that divide
        ''' by it never divide by zero.
        ''' </summary>
        Public Function GetRangeScalar(ByVal IOType As SXI.DX80.DeviceOutputTypes) As Single
            Dim ret As Single = 1.0F
            If Me.CRanges IsNot Nothing Then
                Dim cProp As SXI.DX80.clsDeviceMonitorGaugeProperties = Me.CRanges.Item(IOType)
                If cProp IsNot Nothing Then
                    If cProp.RangeScalar > 0.0F Then ret = cProp.RangeScalar
                End If
            End If
            Return ret
        End Function

        Public Property IOSettings() As SXI.DX80.clsDeviceMonitorSettingsList
            Set(ByVal value As SXI.DX80.clsDeviceMonitorSettingsList)
                _IoSets = value
            End Set
            Get
                Return _IoSets
            End Get
        End Property

        Public Property GaugeSettings() As SXI.DX80.clsDeviceMonitorGaugeSettingsList
            Set(ByVal value As SXI.DX80.clsDeviceMonitorGaugeSettingsList)
                _GSets = value
            End Set
            Get
                Return _GSets
            End Get
        End Property

        Public Property ReadResponses() As List(Of libSXI.SXI.Modbus.IModbusCommand_x03_ReadHoldingRegister)
            Set(ByVal value As List(Of libSXI.SXI.Modbus.IModbusCommand_x03_ReadHoldingRegister))
                _Responses = value
            End Set
            Get
                Return _Responses
            End Get
        End Property

        Public Property MonitorType() As DeviceMonitoringTypes
            Get
                Return _Type
            End Get
            Set(ByVal value As DeviceMonitoringTypes)
                _Type = value
            End Set
        End Property

        Public Property Gauges() As List(Of libGauges.ctlMultiGauge)
            Set(ByVal value As List(Of libGauges.ctlMultiGauge))
                _Gauges = value
            End Set
            Get
                Return _Gauges
            End Get
        End Property

        Public Property PresetVersion() As String
            Get
                Return sPresetVer
            End Get
            Set(ByVal value As String)
                sPresetVer = value
            End Set
        End Property

        Public Property Ranges() As SXI.DX80.clsDeviceMonitorGaugePropertiesList
            Get
                Return CRanges
            End Get
            Set(ByVal value As SXI.DX80.clsDeviceMonitorGaugePropertiesList)
                CRanges = value
            End Set
        End Property

        Public Property AutoStartGauges As Boolean
            Get
                Return bAutoStart
            End Get
            Set(ByVal value As Boolean)
                bAutoStart = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' While the form is hidden, switching to one-time mode stops the timer instead of reading.
    ''' </summary>
    Private Sub tmrGaugeAuto_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrGaugeAuto.Tick
        If Me.Visible Then
            RefreshDevMon()
        Else
            poll_one_time.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Both polling handlers branch only on poll_one_time.Checked, so either event leaves the same
    ''' state. In one-time mode Get, Write and the interval box are enabled and the timer is
    ''' stopped. Otherwise they are disabled and the timer starts.
    ''' </summary>
    Private Sub poll_one_time_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles poll_one_time.CheckedChanged
        If poll_one_time.Checked = True Then
            cmdGaugeGet.Enabled = True
            nudGaugeAuto.Enabled = True
            mCDevSets.AutoStartGauges = False
            SendWriteRegsButton.Enabled = True
            tmrGaugeAuto.Enabled = False
        Else
            cmdGaugeGet.Enabled = False
            nudGaugeAuto.Enabled = False
            mCDevSets.AutoStartGauges = True 'we get here on startup since our default is always to start with the no commanded auto updates (file config)
            SendWriteRegsButton.Enabled = False
            ' The interval box is in seconds, so 3 becomes 3000 ms.
            tmrGaugeAuto.Interval = Convert.ToInt32(nudGaugeAuto.Value) * 1000
            tmrGaugeAuto.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors poll_one_time_CheckedChanged, so whichever of the two controls raises its event, the
    ''' resulting state is the same.
    ''' </summary>
    Private Sub poll_all_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles poll_all.CheckedChanged
        If poll_one_time.Checked = True Then
            cmdGaugeGet.Enabled = True
            nudGaugeAuto.Enabled = True
            mCDevSets.AutoStartGauges = False
            SendWriteRegsButton.Enabled = True
            tmrGaugeAuto.Enabled = False
        Else
            cmdGaugeGet.Enabled = False
            nudGaugeAuto.Enabled = False
            mCDevSets.AutoStartGauges = True 'we get here on startup since our default is always to start with AutoStartInterval != 0
            SendWriteRegsButton.Enabled = False
            tmrGaugeAuto.Interval = Convert.ToInt32(nudGaugeAuto.Value) * 1000
            tmrGaugeAuto.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Every index change reloads the gauge settings, including changes made from code in
    ''' InitDeviceMonitoring and ReloadPresets.
    ''' </summary>
    Private Sub cboGaugePreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGaugePreset.SelectedIndexChanged
        ReloadGaugeTypesFromDropdown()
    End Sub

    Private Sub pnlGaugesMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlGaugesMain.Paint

    End Sub

    Private Sub dgvGaugeReads_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGaugeReads.CellContentClick

    End Sub
End Class
