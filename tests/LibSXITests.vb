Imports System.IO
Imports libSXI.SXI.DX80
Imports libSXI.SXI.Modbus

' The libSXI stand-in's frames, master maps, conversions and settings files.
Public Class LibSXITests

    ''' <summary>frmMain.receive's check: the frame without its CRC, with the CRC appended, is the frame.</summary>
    Private Shared Sub AssertCrcAccepted(frame As String)
        Assert.Equal(frame, DX80_UCT.My.MyProject.Forms.frmMain.appendCRC(frame.Substring(0, frame.Length - 4)))
    End Sub

    <Fact>
    Public Sub Each_command_builds_its_whole_frame_with_a_CRC_the_program_accepts()
        Dim x03 = clsModbusCommand.ReadHoldingRegisters(16, 16)
        Assert.Equal("01030010001045C3", x03.GetModbusCommand())
        Dim x66 As IModbusCommand_x66_WriteMasterMap = New clsModbusCommand With {.ID = "02"}
        x66.Init(3, 41012, 30100, 7, 450, 0, 0)
        Assert.StartsWith("026603A03475940701C20000", x66.GetModbusCommand())
        Dim x67 As IModbusCommand_x67_ReadMasterMap = New clsModbusCommand
        x67.Init(5)
        Assert.StartsWith("016705", x67.GetModbusCommand())
        Dim x68 As IModbusCommand_x68_MasterModeTimeDelay = New clsModbusCommand
        x68.Init(90)
        Assert.StartsWith("01685A", x68.GetModbusCommand())
        For Each f In {x03.GetModbusCommand(), x66.GetModbusCommand(), x67.GetModbusCommand(), x68.GetModbusCommand()}
            AssertCrcAccepted(f)
        Next
    End Sub

    <Fact>
    Public Sub Parse_reads_each_reply_kind()
        Dim r = clsModbusCommand.Parse(clsModbusCommand.AppendCRC("010304002A8001"))
        Assert.Equal(ModbusCommands.x03_ReadHoldingRegister, r.CommandType)
        Assert.Equal({42, 32769}, r.Values.ToArray())
        Assert.Equal(ModbusCommands.x06_WriteSingleRegister, clsModbusCommand.Parse(clsModbusCommand.AppendCRC("0106000E0100")).CommandType)
        Assert.Equal(ModbusCommands.x10_WriteMultipleRegisters, clsModbusCommand.Parse(clsModbusCommand.AppendCRC("011000080001")).CommandType)
        Assert.Equal(ModbusCommands.x68_MasterModeTimeDelay, clsModbusCommand.Parse(clsModbusCommand.AppendCRC("01685A")).CommandType)
        Dim e As IModbusCommand_ErrorResponse = clsModbusCommand.Parse(clsModbusCommand.AppendCRC("01E603"))
        Assert.Equal(ModbusCommands.x74_ERROR_RESPONSE, CType(e, clsModbusCommand).CommandType)
        Assert.Equal(&HE6, e.ErrorCode)
        Assert.Equal(3, e.ExceptionCode)
        Assert.ThrowsAny(Of Exception)(Function() clsModbusCommand.Parse("0103"))
    End Sub

    <Fact>
    Public Sub A_master_map_written_with_x66_reads_back_the_same_with_x67()
        Dim w As IModbusCommand_x66_WriteMasterMap = New clsModbusCommand
        w.Init(12, 40999, 10005, 247, 14, 0, 0)
        Dim frame = w.GetModbusCommand()
        Dim reply = clsModbusCommand.AppendCRC("0167" & frame.Substring(4, 20))
        Dim r As IModbusCommand_x67_ReadMasterMap = clsModbusCommand.Parse(reply)
        Assert.Equal(12, r.Index)
        Assert.Equal(40999, r.LocalRegister)
        Assert.Equal(10005, r.RemoteRegister)
        Assert.Equal(247, r.RemoteID)
        Assert.Equal(14, r.PollTimeout)
        Assert.Equal(frame.Substring(4, 20), CType(r, clsModbusCommand).MasterMapPayload())
    End Sub

    <Theory>
    <InlineData(41012, 12)>
    <InlineData(40012, 12)>
    <InlineData(41000, 0)>
    <InlineData(30100, 100)>
    <InlineData(10005, 5)>
    <InlineData(5, 5)>
    Public Sub GetBaseAddress_strips_the_offsets(address As Integer, expected As Integer)
        Assert.Equal(expected, clsModbusCommand.GetBaseAddress(address))
    End Sub

    <Theory>
    <InlineData(DeviceOutputTypes.Raw, 1234, "1234 Raw")>
    <InlineData(DeviceOutputTypes.mA4to20, 32768, "12 mA")>
    <InlineData(DeviceOutputTypes.mA0to20, 32760, "10 mA")>
    <InlineData(DeviceOutputTypes.Discrete, 1, "1 0/1")>
    <InlineData(DeviceOutputTypes.Volts0to10, 32765, "5 Volts")>
    <InlineData(DeviceOutputTypes.RelativeHumidity, 4550, "45.5 RH")>
    <InlineData(DeviceOutputTypes.TempC, 65516, "-1 °C")>
    <InlineData(DeviceOutputTypes.TempF, 1000, "50 °F")>
    <InlineData(DeviceOutputTypes.TempCLowRes, 65535, "-0.5 °C")>
    <InlineData(DeviceOutputTypes.TempFLowRes, 100, "50 °F")>
    <InlineData(DeviceOutputTypes.Double, 7, "7 DBL")>
    <InlineData(DeviceOutputTypes.Analog, 7, "7 ALG")>
    Public Sub Each_type_converts_and_formats_a_raw_register(t As DeviceOutputTypes, raw As Integer, shown As String)
        Assert.Equal(shown, clsDeviceMonitorGauge.FormatValueWithUnits(raw, t))
        ' a converted value is formatted as it is, not converted twice
        Assert.Equal(shown, clsDeviceMonitorGauge.FormatValueWithUnits(clsDeviceMonitorGauge.ConvertRegisterValue(t, raw), t))
    End Sub

    <Fact>
    Public Sub Read_covers_the_device_block_up_to_its_highest_used_IO()
        Dim d As New clsDeviceMonitorSettings With {.Name = "Node 3", .DeviceEnabled = True}
        d.IOEnabled(4) = True
        Assert.Equal(clsModbusCommand.AppendCRC("010300300005"), d.GetReadModbusCommands(True)(0).GetModbusCommand())
        Assert.Equal(clsModbusCommand.AppendCRC("010300300010"), d.GetReadModbusCommands(False)(0).GetModbusCommand())
        Dim off As New clsDeviceMonitorSettings With {.Name = "Gateway", .DeviceEnabled = False}
        off.IOEnabled(9) = True
        Dim l As New clsDeviceMonitorSettingsList From {d, off}
        Assert.Equal(Enumerable.Range(0, 16).Select(Function(i) i = 4).ToArray(), l.GetIOsUsed())
    End Sub

    <Fact>
    Public Sub Ranges_lack_an_unknown_type()
        Dim r = clsDeviceMonitorGauge.LoadGaugeRanges()
        Assert.Equal(1000.0F, r(DeviceOutputTypes.Raw).RangeScalar)
        Assert.Null(r(CType(12, DeviceOutputTypes)))
    End Sub

    <Fact>
    Public Sub LoadGaugesFromSettings_styles_real_gauges()
        Dim gauges = Enumerable.Range(1, 3).Select(Function(i) clsDeviceMonitorGauge.GetMultiGaugePanel(i)).ToList()
        Assert.Equal("UctMultiGauge2", gauges(1).Name)
        Dim s As New clsDeviceMonitorGaugeSettingsList From {
            New clsDeviceMonitorGaugeSettings With {.Device = "Node 1", .IONumber = 2, .Style = DeviceOutputTypes.mA4to20, .GaugeStyle = clsDeviceMonitorGaugeSettings.GaugeStyles.Analogue},
            New clsDeviceMonitorGaugeSettings With {.Style = DeviceOutputTypes.Discrete, .GaugeStyle = clsDeviceMonitorGaugeSettings.GaugeStyles.Boolean}}
        clsDeviceMonitorGauge.LoadGaugesFromSettings(s, New Panel, gauges, clsDeviceMonitorGauge.LoadGaugeRanges())
        Assert.True(gauges(0).Dial.Visible)
        Assert.Equal(4.0F, gauges(0).Dial.Gauge.MinValue)
        Assert.Equal(20.0F, gauges(0).Dial.Gauge.MaxValue)
        Assert.Equal("Node 1 I/O 2", gauges(0).GaugeLabelMid2.Text)
        Assert.True(gauges(1).OnOff.Visible)
        Assert.False(gauges(1).Dial.Visible)
        Assert.False(gauges(2).Visible)
    End Sub

    <Fact>
    Public Sub Custom_settings_and_a_preset_are_written_and_loaded_back_and_broken_files_give_empty_lists()
        Dim dir = Path.Combine(Path.GetTempPath(), "sxi-" & Guid.NewGuid.ToString("N"))
        Dim old = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
        Try
            Using f As New frmDX80GaugeSettings(False)
                f.Show()
                Dim saved = 0, presets = 0
                AddHandler f.SettingsSaved, Sub() saved += 1
                AddHandler f.PresetSaved, Sub() presets += 1
                f.cboDevice.SelectedIndex = 2
                f.chkDeviceEnabled.Checked = True
                f.dgvIO.Rows(3).Cells(1).Value = True
                f.dgvIO.Rows(3).Cells(2).Value = "TempC"
                f.dgvGauges.Rows(0).Cells(0).Value = "Node 2"
                f.dgvGauges.Rows(0).Cells(1).Value = "4"
                f.dgvGauges.Rows(0).Cells(3).Value = "Triple"
                f.btnSave.PerformClick()
                f.txtPresetName.Text = "Mine"
                f.btnSavePreset.PerformClick()
                Assert.Equal(1, saved)
                Assert.Equal(1, presets)
            End Using
            For Each preset In {Nothing, "Mine"}
                Dim io = clsDeviceMonitorGauge.LoadIOSettings(preset).Single()
                Assert.Equal("Node 2", io.Name)
                Assert.True(io.IOEnabled(3))
                Assert.Equal(DeviceOutputTypes.TempC, io.IOType(3))
                Dim g = clsDeviceMonitorGauge.LoadGaugeSettings(preset)(0)
                Assert.Equal(4, g.IONumber)
                Assert.Equal(clsDeviceMonitorGaugeSettings.GaugeStyles.Triple, g.GaugeStyle)
            Next
            Dim cbo As New ComboBox
            clsDeviceMonitorPreset.InitDevicePresets(cbo)
            Assert.Equal({clsDeviceMonitorPreset.CustomPresetName, "Mine"}, cbo.Items.Cast(Of String).ToArray())
            File.WriteAllText(clsDeviceMonitorSettings.SettingsFileIO, "<broken")
            Assert.Empty(clsDeviceMonitorGauge.LoadIOSettings(Nothing))
            Assert.Empty(clsDeviceMonitorGauge.LoadGaugeSettings("missing"))
        Finally
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", old)
        End Try
    End Sub
End Class
