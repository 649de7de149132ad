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
        Dim pg = CType(P.ShowSubPage(1, 2), PgDeviceRestore)
        Dim sent = ProgramFixture.ReceivedCount()
        P.Run(Sub()
                  pg.dr_dev_box.SelectedIndex = 1
                  pg.reset_device.Checked = True
              End Sub)
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, False)
        Assert.Empty(ProgramFixture.ReceivedSince(sent))
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.restore_factory.Checked = True)
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.reset_io.Checked = True)
        P.ClickAndAnswer(pg, pg.btnDeviceRestore, True)
        P.Run(Sub() pg.df_mgage_dev_box.SelectedIndex = 2)
        P.ClickAndAnswer(pg, pg.btnBaselineMgage, True)
        Assert.Equal({"0106001E0100", "0106001E0300", "0106000E0700", "0106002E1000"}, ProgramFixture.ReceivedSince(sent).ToArray())
        Assert.Equal(&H300, P.ReadRegister(16 + 6))
    End Sub

    <Fact>
    Public Sub Get_network_lists_the_gateway_and_its_nodes_and_signal_quality_needs_a_node()
        Dim pg = CType(P.ShowSubPage(1, 5), PgNetworkFormation)
        P.ClickAndAnswer(pg, pg.btnQueryNetwork)
        Dim rows = P.Run(Function() pg.tlvNetwork.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal({"DX80 Gateway", "DX80 Node 1", "DX80 Node 2", "DX80 Node 5"}, rows)
        P.Run(Sub()
                  pg.tlvNetwork.Items(0).Selected = True
                  pg.GetSignalQualityToolStripMenuItem.PerformClick()
              End Sub)
        Assert.Contains("Site Survey cannot be done on a Gateway", P.Run(Function() P.Main.lblCommsErr.Text))
        P.Run(Sub()
                  ProgramFixture.Click(P.Main.btnErr)
                  pg.tlvNetwork.Items(0).Selected = False
                  pg.tlvNetwork.Items(2).Selected = True
                  pg.GetSignalQualityToolStripMenuItem.PerformClick()
              End Sub)
        Dim node2 = P.Run(Function() pg.tlvNetwork.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "DX80 Node 2").SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        ' green, yellow, red and missed percentages computed by the stand-in, with the total heard
        Dim pct = node2.Skip(3).Take(4).Select(Function(t) CInt(t)).ToArray()
        Assert.Equal(pct(0) + pct(1) + pct(2) & " %", node2(2))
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
        P.ClickAndAnswer(pg, pg.btnECMSend)
        Assert.Contains("0106001F002A", ProgramFixture.Received)
        Assert.Contains("0106001E8901", ProgramFixture.Received)
        P.Run(Sub() pg.ecm_val_box.Value = 0)
        P.ClickAndAnswer(pg, pg.btnECMGet)
        Assert.Equal(42D, P.Run(Function() pg.ecm_val_box.Value))
        P.Run(Sub()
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
    End Sub

    <Fact>
    Public Sub Factory_information_and_default_output_conditions()
        Dim pg = CType(P.ShowSubPage(1, 1), PgDeviceInformation)
        P.Run(Sub() pg.cbDevBox.SelectedIndex = 0)
        P.ClickAndAnswer(pg, pg.btnFactoryInfo)
        Assert.Equal({"DX80G2", "101234", "140628", "20.100 PN:RF1234"},
                     P.Run(Function() {pg.model_num_box.Text, pg.sn_box.Text, pg.prod_date_box.Text, pg.rf_ver_box.Text}))
        P.Run(Sub() pg.cbDevBox.SelectedIndex = 1)
        P.ClickAndAnswer(pg, pg.btnFactoryInfo)
        Assert.Equal({"DX80N2", "201111"}, P.Run(Function() {pg.model_num_box.Text, pg.sn_box.Text}))

        P.Run(Sub() pg.cbDOC.SelectedIndex = 1)
        P.ClickAndAnswer(pg, pg.btnDocGet)
        Assert.True(P.Run(Function() pg.cbOutOfSync.Checked AndAlso Not pg.cbPowerUp.Checked))
        P.Run(Sub()
                  pg.cbOutOfSync.Checked = False
                  pg.cbPowerUp.Checked = True
                  pg.cbGWLink.Checked = True
                  pg.cbHostFail.Checked = True
                  pg.cbModbusTO.SelectedIndex = 5
              End Sub)
        P.ClickAndAnswer(pg, pg.btnDocSend)
        Assert.Contains("014101030011" & "0A19", ProgramFixture.Received)
        P.Run(Sub()
                  pg.cbPowerUp.Checked = False
                  pg.cbGWLink.Checked = False
                  pg.cbHostFail.Checked = False
                  pg.cbModbusTO.SelectedIndex = 0
              End Sub)
        P.ClickAndAnswer(pg, pg.btnDocGet)
        Assert.Equal({True, False, True, True, 5}, P.Run(Function() New Object() {pg.cbPowerUp.Checked, pg.cbOutOfSync.Checked, pg.cbGWLink.Checked, pg.cbHostFail.Checked, pg.cbModbusTO.SelectedIndex}))
    End Sub
End Class
