Imports System.IO
Imports DX80_UCT
Imports libSXI.SXI.DX80

' Jobs 5-9: the register view reads, polls and writes the stand-in's registers, and loads its
' gauges from settings and presets.
<Collection("Program")>
Public Class RegisterViewTests
    ''' <summary>
    ''' Shared collection fixture that drives the running program. Tests in the "Program" collection
    ''' run one after another against the same main window, so each test puts back any setting it
    ''' changes.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>Custom settings: the gateway's I/O 1 (4-20 mA) and 10 (raw); gauge 1 shows I/O 1 on its dial.</summary>
    Private Function PageWithCustomSettings() As PgRegisterView
        Dim gw As New clsDeviceMonitorSettings With {.Name = "Gateway", .DeviceEnabled = True}
        gw.IOEnabled(0) = True : gw.IOType(0) = DeviceOutputTypes.mA4to20
        gw.IOEnabled(9) = True
        Dim node As New clsDeviceMonitorSettings With {.Name = "Node 2", .DeviceEnabled = False}
        node.IOEnabled(4) = True
        clsDeviceMonitorGauge.SaveSettings(clsDeviceMonitorSettings.SettingsFileIO, {gw, node}, Nothing)
        clsDeviceMonitorGauge.SaveSettings(clsDeviceMonitorGaugeSettings.SettingsFileGauges, Nothing,
            {New clsDeviceMonitorGaugeSettings With {.Device = "Gateway", .IONumber = 1, .Style = DeviceOutputTypes.mA4to20}})
        ' The page is shown only after both files are written, so the page picks up these settings
        ' rather than ones left by an earlier test.
        Dim page = CType(P.ShowPage(0), PgRegisterView)
        P.Run(Sub()
                  ' Selecting one-time polling stops any automatic polling left running. Preset 0,
                  ' reloaded through the private method, puts the page back on the saved settings.
                  ' The two boxes add the "(Hex)" and converted rows that the tests read.
                  page.poll_one_time.Checked = True
                  page.cboGaugePreset.SelectedIndex = 0
                  ProgramFixture.CallPrivate(page, "ReloadGaugeTypesFromDropdown")
                  page.chkGaugeHex.Checked = True
                  page.chkGaugeConverted.Checked = True
              End Sub)
        Return page
    End Function

    ''' <summary>
    ''' Flattens the grid into keys of the form "row header/column name", for example "Gateway
    ''' (Dec)/1". Convert.ToString turns an empty cell into "", so a missing value compares as text.
    ''' </summary>
    Private Function Grid(page As PgRegisterView) As Dictionary(Of String, String)
        Return P.Run(Function()
                         Dim d As New Dictionary(Of String, String)
                         For Each r As DataGridViewRow In page.dgvGaugeReads.Rows
                             For Each c As DataGridViewColumn In page.dgvGaugeReads.Columns
                                 d(CStr(r.HeaderCell.Value) & "/" & c.Name) = Convert.ToString(r.Cells(c.Index).Value)
                             Next
                         Next
                         Return d
                     End Function)
    End Function

    ''' <summary>
    ''' Returns Nothing instead of throwing when the key is absent, so WaitFor can poll before the
    ''' row or column exists.
    ''' </summary>
    Private Function Cell(page As PgRegisterView, key As String) As String
        Dim v As String = Nothing
        Grid(page).TryGetValue(key, v)
        Return v
    End Function

    ''' <summary>
    ''' Looks up the dial by its two control names. If the panel is missing, the lookup fails with a
    ''' null reference.
    ''' </summary>
    Private Function Gauge(page As PgRegisterView, n As Integer) As libGauges.ctlMultiGauge
        Return P.Run(Function() CType(page.pnlGaugesMain.Controls("pnlGauge" & n).Controls("UctMultiGauge" & n), libGauges.ctlMultiGauge))
    End Function

    <Fact>
    Public Sub Read_once_fills_the_grid_in_each_form_and_the_gauge()
        Dim page = PageWithCustomSettings()
        ' Register index 0 holds I/O 1 and index 9 holds I/O 10. The value 32768 is half the
        ' 16-bit range, so the 4-20 mA row is expected to show the midpoint, 12 mA, and the hex
        ' row to show 8000.
        P.WriteRegister(0, 32768)
        P.WriteRegister(9, 77)
        P.Run(Sub() ProgramFixture.Click(page.cmdGaugeGet))
        Dim g = Grid(page)
        ' Only the enabled I/O of the enabled device become columns, named by their one-based
        ' numbers.
        Assert.Equal({"1", "10"}, P.Run(Function() page.dgvGaugeReads.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray()))
        Assert.Equal("32768", g("Gateway (Dec)/1"))
        Assert.Equal("8000", g("Gateway (Hex)/1"))
        Assert.Equal("12 mA", g("Gateway/1"))
        Assert.Equal("77 Raw", g("Gateway/10"))
        Dim dial = Gauge(page, 1)
        Assert.Equal(12.0F, P.Run(Function() dial.Value))
        Assert.Equal("12 mA", P.Run(Function() dial.GaugeLabelMidLeft.Text))
        Assert.Equal("Update Complete", P.Run(Function() page.lblGaugeUpdating.Text))
    End Sub

    <Fact>
    Public Sub A_read_that_fails_shows_the_error_and_leaves_the_page_usable()
        Dim page = PageWithCustomSettings()
        ' The program now addresses slave 9, which the gateway does not answer, so the read fails.
        ' The Finally block puts the ID back to 1 for the rest of the collection.
        P.Run(Sub() P.Main.GetSettingsPage.DX80_SLAVE_ID.Value = 9)
        Try
            P.Run(Sub() ProgramFixture.Click(page.cmdGaugeGet))
            Assert.Equal("Update Attempted", P.Run(Function() page.lblGaugeUpdating.Text))
            Assert.True(P.Run(Function() page.cmdGaugeGet.Enabled AndAlso page.Enabled))
        Finally
            P.Run(Sub() P.Main.GetSettingsPage.DX80_SLAVE_ID.Value = 1)
        End Try
    End Sub

    <Fact>
    Public Sub Automatic_reads_repeat_at_the_interval_until_stopped()
        Dim page = PageWithCustomSettings()
        P.WriteRegister(9, 1)
        P.Run(Sub()
                  ' Polling every interval starts as soon as poll_all is ticked. Each WaitFor
                  ' allows up to 20 for a new value to reach the grid.
                  page.nudGaugeAuto.Value = 1
                  page.poll_all.Checked = True
              End Sub)
        Try
            Assert.True(P.WaitFor(Function() Cell(page, "Gateway (Dec)/10") = "1", 20))
            P.WriteRegister(9, 2)
            Assert.True(P.WaitFor(Function() Cell(page, "Gateway (Dec)/10") = "2", 20))
        Finally
            ' Stopping the polling in Finally keeps the timer from running into later tests if an
            ' assertion fails.
            P.Run(Sub() page.poll_one_time.Checked = True)
        End Try
        ' The new value must never reach the grid. After 2500 of pumping, the grid still holding 2
        ' shows the timer stopped.
        P.WriteRegister(9, 3)
        P.Pump(2500)
        Assert.Equal("2", Grid(page)("Gateway (Dec)/10"))
    End Sub

    <Fact>
    Public Sub Auto_start_follows_the_settings()
        Dim settings = Global.DX80_UCT.My.MySettings.Default
        ' The page reads this setting when it loads, so the setting is set before the page is
        ' created. The Using block disposes the throwaway form and page.
        P.Run(Sub() settings("AutoStartGauges") = True)
        Try
            Dim started = P.Run(Function()
                                    Using f As New Form, page As New PgRegisterView
                                        f.Controls.Add(page)
                                        f.Show()
                                        Return page.poll_all.Checked AndAlso page.tmrGaugeAuto.Enabled
                                    End Using
                                End Function)
            Assert.True(started)
        Finally
            P.Run(Sub() settings("AutoStartGauges") = False)
        End Try
    End Sub

    <Fact>
    Public Sub Write_sends_the_ticked_outputs_to_the_device()
        Dim page = PageWithCustomSettings()
        ' The second write block's registers start at 16, so I/O 10 of that block is register 16 +
        ' 9.
        P.WriteRegister(8 + 16, 0)
        P.Run(Sub()
                  page.cbWriteRegs.SelectedIndex = 1
                  page.cbWriteIO10.Checked = True
                  page.nudWriteIO10.Value = 1234
                  page.cbWriteIO12.Checked = False
                  page.nudWriteIO12.Value = 99
                  ProgramFixture.Click(page.SendWriteRegsButton)
                  ' Only ticked outputs are sent. I/O 12 is unticked with 99, so its register must
                  ' not become 99.
                  page.cbWriteIO10.Checked = False
              End Sub)
        Assert.Equal(1234, P.ReadRegister(16 + 9))
        Assert.NotEqual(99, P.ReadRegister(16 + 11))
    End Sub

    <Fact>
    Public Sub A_preset_chosen_from_the_list_loads_its_devices_and_gauges()
        Dim page = PageWithCustomSettings()
        ' the preset shipped beside the program was copied from the old location on start
        Assert.True(File.Exists(Path.Combine(clsDeviceMonitorPreset.PresetsDirectory, "Demo Kit.xml")))
        ' Choosing a preset replaces the page's own settings and locks the gauge setup button.
        ' Register index 1 is I/O 2, which the preset shows on an on/off gauge.
        P.Run(Sub() page.cboGaugePreset.SelectedItem = "Demo Kit")
        Assert.False(P.Run(Function() page.cmdGaugeSettings.Enabled))
        Assert.Equal("Gateway I/O 2", P.Run(Function() Gauge(page, 2).GaugeLabelMid2.Text))
        Assert.True(P.Run(Function() Gauge(page, 2).OnOff.Visible))
        Assert.True(P.Run(Function() Gauge(page, 3).Therm.Visible))
        P.WriteRegister(1, 1)
        P.Run(Sub() ProgramFixture.Click(page.cmdGaugeGet))
        Assert.Equal("On", P.Run(Function() Gauge(page, 2).GaugeLabelMid1.Text))
        Assert.Contains("Node 1/1", Grid(page).Keys)
        ' Goes back to preset 0 so later tests use the saved settings again.
        P.Run(Sub() page.cboGaugePreset.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub Gauge_setup_saves_settings_that_change_the_next_read_and_saves_a_named_preset()
        Dim page = PageWithCustomSettings()
        ' The third device's registers start at 32, so I/O 5 of "Node 2" is register 32 + 4. The
        ' test expects 5000 to read as "50 RH".
        P.WriteRegister(32 + 4, 5000)
        ' The click opens a modal dialog, so Post is used instead of Run so the test thread can
        ' reach the dialog through OnDialog.
        P.Post(Sub() ProgramFixture.Click(page.cmdGaugeSettings))
        Assert.True(P.OnDialog(Of frmDX80GaugeSettings)(
            Sub(f)
                ' Device index 2 is "Node 2". Enabling it and setting I/O 5 to humidity, then
                ' pointing gauge row 1 (dial 2) at it, must change the next read.
                f.cboDevice.SelectedIndex = 2
                f.chkDeviceEnabled.Checked = True
                f.dgvIO.Rows(4).Cells(2).Value = "RelativeHumidity"
                f.dgvGauges.Rows(1).Cells(0).Value = "Node 2"
                f.dgvGauges.Rows(1).Cells(1).Value = "5"
                f.dgvGauges.Rows(1).Cells(2).Value = "RelativeHumidity"
                f.dgvGauges.Rows(1).Cells(3).Value = "Digital"
                ' The settings are saved before the preset is named, and the preset is saved
                ' after, so both files hold the new setup.
                f.btnSave.PerformClick()
                f.txtPresetName.Text = "Setup Test"
                f.btnSavePreset.PerformClick()
                f.Close()
            End Sub))
        ' The dialog must be gone before the page is read, because the page reloads its preset
        ' list and settings when it closes.
        Assert.True(P.WaitFor(Function() Not Application.OpenForms.OfType(Of frmDX80GaugeSettings).Any()))
        Assert.Contains("Setup Test", P.Run(Function() page.cboGaugePreset.Items.Cast(Of String).ToList()))
        P.Run(Sub() ProgramFixture.Click(page.cmdGaugeGet))
        Assert.Equal("50 RH", Grid(page)("Node 2/5"))
        Assert.Equal("50 RH", P.Run(Function() Gauge(page, 2).GaugeLabelMid1.Text))
    End Sub
End Class
