Imports DX80_UCT

' Jobs 10-15: device config's sub-pages against the gateway stand-in.
<Collection("Program")>
Public Class DeviceConfigTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    <Fact>
    Public Sub Restore_commands_are_written_after_OK_and_nothing_after_Cancel()
        ' Frames from earlier tests stay in the shared fixture's list, so a baseline count is
        ' taken and only frames after it are checked.
        Dim pg = CType(P.ShowSubPage(1, 2), PgDeviceRestore)
        Dim sent = ProgramFixture.ReceivedCount()
        P.Run(Sub()
                  pg.dr_dev_box.SelectedIndex = 1
                  pg.reset_device.Checked = True
              End Sub)
        ' Answering the confirmation with False must send nothing. The next four confirmed clicks
        ' must send one frame each, in click order, because the assertion below expects exactly
        ' four.
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, False)
        Assert.Empty(ProgramFixture.ReceivedSince(sent))
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.restore_factory.Checked = True)
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.reset_io.Checked = True)
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.df_mgage_dev_box.SelectedIndex = 2)
        P.ClickAndAnswer(pg, pg.btnBaselineMgage, True)
        ' Each expected frame is hex text with no CRC: slave 01, function 06 (write single
        ' register), a two-byte register, then a two-byte value. For example, the first writes
        ' 0100 to register 1E hex (30).
        Assert.Equal({"0106001E0100", "0106001E0300", "0106000E0700", "0106002E1000"}, ProgramFixture.ReceivedSince(sent).ToArray())
        ' This is read from the fixture's gateway store directly rather than through a page, and
        ' 300 hex is the value the second frame carried.
        Assert.Equal(&H300, P.ReadRegister(16 + 6))
    End Sub

    <Fact>
    Public Sub Get_network_lists_the_gateway_and_its_nodes_and_signal_quality_needs_a_node()
        Dim pg = CType(P.ShowSubPage(1, 5), PgNetworkFormation)
        P.ClickAndAnswer(pg, pg.btnQueryNetwork)
        Dim rows = P.Run(Function() pg.tlvNetwork.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        ' Only the nodes the fixture's gateway reports are listed, so the numbering has gaps (no
        ' Node 3 or 4).
        Assert.Equal({"DX80 Gateway", "DX80 Node 1", "DX80 Node 2", "DX80 Node 5"}, rows)
        P.Run(Sub()
                  pg.tlvNetwork.Items(0).Selected = True
                  pg.GetSignalQualityToolStripMenuItem.PerformClick()
              End Sub)
        ' Line breaks are removed before matching because the label's text may contain them.
        Assert.Contains("Site Survey cannot be done on a Gateway", P.Run(Function() P.Main.lblCommsErr.Text.Replace(vbCrLf, "")))
        P.Run(Sub()
                  ' The error is dismissed with the main form's btnErr before row 2, "DX80 Node
                  ' 2", is selected.
                  ProgramFixture.Click(P.Main.btnErr)
                  pg.tlvNetwork.Items(0).Selected = False
                  pg.tlvNetwork.Items(2).Selected = True
                  pg.GetSignalQualityToolStripMenuItem.PerformClick()
              End Sub)
        Dim node2 = P.Run(Function() pg.tlvNetwork.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "DX80 Node 2").SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        ' green, yellow, red and missed percentages computed by the stand-in, with the total heard
        Dim pct = node2.Skip(3).Take(4).Select(Function(t) CInt(t)).ToArray()
        ' Column 2 is the total heard: the sum of green, yellow and red, followed by " %". For
        ' example, 70, 15 and 8 give "93 %".
        Assert.Equal(pct(0) + pct(1) + pct(2) & " %", node2(2))
        ' Only bounds are checked here: the four percentages together lie between 90 and 100, and
        ' green must exceed missed.
        Assert.InRange(pct.Sum(), 90, 100)
        Assert.True(pct(0) > pct(3))
    End Sub

    <Fact>
    Public Sub Parameters_of_both_range_kinds_are_sent_and_read_back()
        Dim pg = CType(P.ShowSubPage(1, 0), PgDeviceParameters)
        P.Run(Sub()
                  pg.ecm_dev_box.SelectedIndex = 1
                  pg.ecm_io_num_box.SelectedIndex = 6
                  pg.ecm_param_box.SelectedIndex = 0
                  pg.ecm_val_box.Value = 42
              End Sub)
        ' Send writes two registers: the value to register 1F hex (31), here 42 as 002A, and 8901
        ' hex to register 1E (30).
        P.ClickAndAnswer(pg, pg.btnECMSend)
        Assert.Contains("0106001F002A", ProgramFixture.Received)
        Assert.Contains("0106001E8901", ProgramFixture.Received)
        P.Run(Sub() pg.ecm_val_box.Value = 0)
        ' The box is cleared to 0 first, so the 42 it shows afterwards must have come back from
        ' the device.
        P.ClickAndAnswer(pg, pg.btnECMGet)
        Assert.Equal(42D, P.Run(Function() pg.ecm_val_box.Value))
        P.Run(Sub()
                  ' Parameter 1 uses the pull-down instead of the number box, and entry 2 must
                  ' read back as "High".
                  pg.ecm_param_box.SelectedIndex = 1
                  pg.ecm_val_pull_down.SelectedIndex = 2
              End Sub)
        P.ClickAndAnswer(pg, pg.btnECMSend)
        P.Run(Sub() pg.ecm_val_pull_down.SelectedIndex = 0)
        P.ClickAndAnswer(pg, pg.btnECMGet)
        Assert.Equal("High", P.Run(Function() pg.ecm_val_pull_down.Text))
        ' the number stored for the other parameter is untouched
        P.Run(Sub() pg.ecm_param_box.SelectedIndex = 0)
        P.ClickAndAnswer(pg, pg.btnECMGet)
        Assert.Equal(42D, P.Run(Function() pg.ecm_val_box.Value))
        Assert.False(P.Run(Function() P.Main.isCommunicating OrElse P.Main.getRegFlag))
        ' a stored value past the parameter's range (0-255) is reported, and the page is free again
        P.WriteRegister(31, 300)
        P.WriteRegister(30, &H8901)
        P.ClickAndAnswer(pg, pg.btnECMGet)
        ' The out-of-range read must show the error panel and status_error_2, and must also clear
        ' isCommunicating.
        Assert.True(P.Run(Function() P.Main.pnlErr.Visible AndAlso P.Main.status_error_2.Visible AndAlso Not P.Main.isCommunicating))
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        Assert.True(P.Run(Function() pg.Enabled))
        ' a Get without a device leaves nothing marked busy
        P.Run(Sub() pg.ecm_dev_box.SelectedIndex = -1)
        P.ClickAndAnswer(pg, pg.btnECMGet)
        Assert.Contains("select a Device first", P.Run(Function() P.Main.lblCommsErr.Text))
        Assert.False(P.Run(Function() P.Main.isCommunicating OrElse P.Main.getRegFlag))
    End Sub

    <Fact>
    Public Sub Factory_information_and_default_output_conditions()
        Dim pg = CType(P.ShowSubPage(1, 1), PgDeviceInformation)
        P.Run(Sub() pg.cbDevBox.SelectedIndex = 0)
        P.ClickAndAnswer(pg, pg.btnFactoryInfo)
        ' These are the values the fixture's gateway reports for device 0; device 1 gives a
        ' different model and serial.
        Assert.Equal({"DX80G2", "101234", "140628", "20.100 PN:RF1234"},
                     P.Run(Function() {pg.model_num_box.Text, pg.sn_box.Text, pg.prod_date_box.Text, pg.rf_ver_box.Text}))
        P.Run(Sub() pg.cbDevBox.SelectedIndex = 1)
        P.ClickAndAnswer(pg, pg.btnFactoryInfo)
        Assert.Equal({"DX80N2", "201111"}, P.Run(Function() {pg.model_num_box.Text, pg.sn_box.Text}))

        P.Run(Sub() pg.cbDOC.SelectedIndex = 1)
        P.ClickAndAnswer(pg, pg.btnDocGet)
        ' The starting state comes from the fixture's gateway: out-of-sync on, power-up off.
        Assert.True(P.Run(Function() pg.cbOutOfSync.Checked AndAlso Not pg.cbPowerUp.Checked))
        P.Run(Sub()
                  pg.cbOutOfSync.Checked = False
                  pg.cbPowerUp.Checked = True
                  pg.cbGWLink.Checked = True
                  pg.cbHostFail.Checked = True
                  pg.cbModbusTO.SelectedIndex = 5
              End Sub)
        ' Received holds every frame since the fixture started, so Contains only shows that this
        ' frame arrived at some point.
        P.ClickAndAnswer(pg, pg.btnDocSend)
        Assert.Contains("014101030011" & "0A19", ProgramFixture.Received)
        P.Run(Sub()
                  pg.cbPowerUp.Checked = False
                  pg.cbGWLink.Checked = False
                  pg.cbHostFail.Checked = False
                  pg.cbModbusTO.SelectedIndex = 0
              End Sub)
        ' The boxes are cleared first, so the Get must restore them from the device: power-up,
        ' gateway link and host-fail on, out-of-sync off, timeout entry 5.
        P.ClickAndAnswer(pg, pg.btnDocGet)
        Assert.Equal({True, False, True, True, 5}, P.Run(Function() New Object() {pg.cbPowerUp.Checked, pg.cbOutOfSync.Checked, pg.cbGWLink.Checked, pg.cbHostFail.Checked, pg.cbModbusTO.SelectedIndex}))
        ' a stored timeout past the twelve entries selects none
        Assert.True(P.Send("01416403010104" & "0D").isValid)
        P.ClickAndAnswer(pg, pg.btnDocGet)
        ' Unlike the parameter page's out-of-range value, an out-of-range timeout leaves no entry
        ' selected and still shows success rather than an error.
        Assert.True(P.Run(Function() pg.cbModbusTO.SelectedIndex = -1 AndAlso P.Main.status_success_2.Visible))
        ' Putting back last byte 06 leaves an in-range stored timeout for later tests that use the
        ' shared fixture.
        Assert.True(P.Send("01416403010104" & "06").isValid)
    End Sub

    <Fact>
    Public Sub Site_survey_updates_its_bars_from_the_node_until_stopped()
        Dim pg = CType(P.ShowSubPage(1, 3), PgSiteSurvey)
        Dim sent = ProgramFixture.ReceivedCount()
        P.Run(Sub()
                  pg.cbSiteSurveyDev.SelectedIndex = 1
                  ProgramFixture.Click(pg.btnStartSiteSurvey)
              End Sub)
        ' WaitFor is used because the survey keeps running after the click returns. Writing 2002
        ' hex to register 0E hex marks the start, and 2000 hex marks the stop.
        Assert.True(P.WaitFor(Function() ProgramFixture.ReceivedSince(sent).Contains("0106000E2002")))
        Dim first = P.Run(Function() pg.ss_green_label.Text)
        ' The green label must change from its first text, which shows the bars are refreshed from
        ' later polls and not set only once.
        Assert.True(P.WaitFor(Function() pg.ss_green_label.Text <> first))
        Dim green = P.Run(Function() CInt(pg.ss_green_label.Text.Replace(" %", "")))
        Assert.InRange(green, 40, 100)
        P.Run(Sub() ProgramFixture.Click(pg.btnStartSiteSurvey))
        Assert.True(P.WaitFor(Function() ProgramFixture.ReceivedSince(sent).Contains("0106000E2000")))
        ' The 500 ms wait lets a frame already under way arrive before the count is taken. Without
        ' it, such a frame could land after the count and make the next equality fail.
        P.Pump(500)
        Dim stopped = ProgramFixture.ReceivedCount()
        P.Pump(1000)
        ' No new frame during the following second shows that polling has stopped.
        Assert.Equal(stopped, ProgramFixture.ReceivedCount())
        Assert.Equal("Start", P.Run(Function() pg.btnStartSiteSurvey.lblText.Text))
        ' leaving the page stops a running survey in the device
        P.Run(Sub() ProgramFixture.Click(pg.btnStartSiteSurvey))
        ' ReceivedSince(stopped) ignores the start and stop frames already seen, so this needs a
        ' new start frame.
        Assert.True(P.WaitFor(Function() ProgramFixture.ReceivedSince(stopped).Contains("0106000E2002")))
        ' Moving to another page, without clicking Stop, must still send the stop write.
        P.ShowPage(5)
        Assert.True(P.WaitFor(Function() ProgramFixture.ReceivedSince(stopped).Contains("0106000E2000")))
    End Sub

    <Fact>
    Public Sub Configuration_files_are_saved_and_loaded_back_with_their_checks()
        Dim pg = CType(P.ShowSubPage(1, 4), PgLoadSave)
        Dim gwFile = IO.Path.Combine(P.UserData, "gateway.xml")
        Dim nodeFile = IO.Path.Combine(P.UserData, "node.xml")
        ' This sets the page's non-public instance field of that name by reflection. If no field
        ' has that name, GetField returns Nothing and SetValue throws.
        Dim pick = Sub(field As String, file As String) pg.GetType().GetField(field, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(pg, file)
        P.Run(Sub()
                  pg.dev_save_cb.SelectedIndex = 0
                  pick("dev_save_filename", gwFile)
              End Sub)
        P.ClickAndAnswer(pg, pg.btnSave)
        Dim doc = XDocument.Load(gwFile)
        Assert.Equal("DX80G2", doc.Root.Element("model_number").Value)
        Assert.Equal("GATEWAY", doc.Root.Element("device_type").Value)
        Assert.Equal(392, doc.Root.Element("io_points").Elements.Count)
        Assert.Equal(64, doc.Root.Element("master_maps").Elements.Count)
        ' The block at address 1109 must match the EEPROM byte read from the fixture's gateway,
        ' written as two upper-case hex digits.
        Dim pollBlock = doc.Descendants("block").First(Function(b) b.Element("address").Value = "1109")
        Dim held = P.ReadEEPROM("64", "00", "1109")
        Assert.Equal(held.ToString("X2"), pollBlock.Element("value").Value)
        ' Xor with 3F hex flips the low six bits, so the file surely differs from the EEPROM (for
        ' example, 05 becomes 3A). A match after loading then shows the load wrote the byte.
        pollBlock.Element("value").Value = (held Xor &H3F).ToString("X2")
        doc.Save(gwFile)
        P.Run(Sub()
                  pg.dev_load_cb.SelectedIndex = 0
                  pick("dev_load_filename", gwFile)
              End Sub)
        P.ClickAndAnswer(pg, pg.btnLoad)
        Assert.Equal(held Xor &H3F, P.ReadEEPROM("64", "00", "1109"))

        P.Run(Sub()
                  pg.dev_save_cb.SelectedIndex = 1
                  pick("dev_save_filename", nodeFile)
              End Sub)
        P.ClickAndAnswer(pg, pg.btnSave)
        Assert.Equal("NODE", XDocument.Load(nodeFile).Root.Element("device_type").Value)
        ' a node's file is refused for the gateway
        P.Run(Sub() pick("dev_load_filename", nodeFile))
        P.ClickAndAnswer(pg, pg.btnLoad)
        Assert.Contains("not for a DX80 Gateway", P.Run(Function() P.Main.lblCommsErr.Text.Replace(vbCrLf, "")))
        ' a node of another model asks first, and Cancel writes nothing
        Dim sent = ProgramFixture.ReceivedCount()
        P.Run(Sub() pg.dev_load_cb.SelectedIndex = 5)
        P.ClickAndAnswer(pg, pg.btnLoad, False)
        ' After the Cancel, no frame may arrive with slave 01 and function code 41 hex.
        Assert.DoesNotContain(ProgramFixture.ReceivedSince(sent), Function(f) f.StartsWith("0141"))
        ' a file that cannot be written is reported, not shown as saved
        P.Run(Sub() pick("dev_save_filename", IO.Path.Combine(P.UserData, "missing", "node.xml")))
        P.ClickAndAnswer(pg, pg.btnSave)
        Assert.True(P.Run(Function() P.Main.pnlErr.Visible AndAlso P.Main.status_error_2.Visible))
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        ' After the error is dismissed, the page must be enabled again, so a failed save does not
        ' leave it locked.
        Assert.True(P.Run(Function() pg.Enabled))
    End Sub
End Class
