Imports DX80_UCT

' Jobs 17-20: system parameters' sub-pages against the gateway stand-in.
<Collection("Program")>
Public Class SystemParameterTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    <Fact>
    Public Sub Network_size_mode_and_ID_are_sent_and_read_back()
        ' Sub-page 0 of the system parameters menu is the network size page.
        Dim pg = CType(P.ShowSubPage(3, 0), PgNetworkSize)
        P.Run(Sub()
                  pg.nn_box.SelectedIndex = 2
                  pg.rbLowPower.Checked = True
              End Sub)
        ' Answering True accepts the warning so the settings are written. The EEPROM byte is then
        ' checked directly on the gateway.
        P.ClickAndAnswer(pg, pg.btnSendNetworkSize, True)
        Assert.Equal(&H32, P.ReadEEPROM("64", "00", "1100"))
        ' Changing both controls before the read means the page only passes if the read restores
        ' index 2 and low power.
        P.Run(Sub()
                  pg.nn_box.SelectedIndex = 0
                  pg.rbStandardBeacon.Checked = True
              End Sub)
        P.ClickAndAnswer(pg, pg.btnGetNetworkSize)
        Assert.Equal(2, P.Run(Function() pg.nn_box.SelectedIndex))
        Assert.True(P.Run(Function() pg.rbLowPower.Checked))
        P.Run(Sub()
                  ' Puts the network back to index 1 with standard beacon for later tests.
                  pg.nn_box.SelectedIndex = 1
                  pg.rbStandardBeacon.Checked = True
              End Sub)
        P.ClickAndAnswer(pg, pg.btnSendNetworkSize, True)

        ' The same box holds the network ID for the ID buttons. It is zeroed before the read so 17
        ' must come from the device.
        P.Run(Sub() pg.nudNetworkSize.Value = 17)
        P.ClickAndAnswer(pg, pg.btnSetNetworkID)
        P.Run(Sub() pg.nudNetworkSize.Value = 0)
        P.ClickAndAnswer(pg, pg.btnGetNetworkID)
        Assert.Equal(17D, P.Run(Function() pg.nudNetworkSize.Value))
        ' an ID past the box's 31 held by the gateway is reported, and the page is free again
        P.WriteRegister(15, 40)
        ' Register 15 gets 40, beyond the box's maximum, so the read must raise the error panel
        ' and leave isCommunicating False.
        P.WriteRegister(14, &H9321)
        P.ClickAndAnswer(pg, pg.btnGetNetworkID)
        Assert.True(P.Run(Function() P.Main.pnlErr.Visible AndAlso Not P.Main.isCommunicating))
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        Assert.True(P.Run(Function() pg.Enabled))
        ' Puts back ID 17 so the gateway is left as this test found it.
        P.WriteRegister(15, 17)
        P.WriteRegister(14, &H9321)
    End Sub

    <Fact>
    Public Sub Polling_settings_are_sent_and_read_back_and_the_calculator_follows_the_boxes()
        Dim pg = CType(P.ShowSubPage(3, 1), PgPollingConfig)
        P.Run(Sub()
                  ' At polling choice 7, the expected texts are four times their boxes: 20 bad
                  ' polls give "80" and 4 re-links give "16".
                  pg.custom_polling.SelectedIndex = 7
                  pg.custom_max_bad.Value = 20
                  pg.custom_re_link.Value = 4
                  pg.cbAutoRecoverMode.Checked = False
              End Sub)
        Assert.Equal("80", P.Run(Function() pg.timeout.Text))
        Assert.Equal("16", P.Run(Function() pg.re_link_interval.Text))
        P.ClickAndAnswer(pg, pg.btnSendPollingInfo, True)
        P.Run(Sub()
                  pg.custom_polling.SelectedIndex = 5
                  pg.custom_max_bad.Value = 1
                  pg.cbAutoRecoverMode.Checked = True
              End Sub)
        ' The controls are scrambled first, so matching 7, 20 and 4 and the unticked auto-recover
        ' box after the read proves they came from the device.
        P.ClickAndAnswer(pg, pg.btnGetPollingInfo)
        Assert.Equal({7, 20, 4}, P.Run(Function() New Integer() {pg.custom_polling.SelectedIndex, CInt(pg.custom_max_bad.Value), CInt(pg.custom_re_link.Value)}))
        Assert.False(P.Run(Function() pg.cbAutoRecoverMode.Checked))
        Assert.Equal("80", P.Run(Function() pg.timeout.Text))
    End Sub

    <Fact>
    Public Sub Link_timeout_is_read_sent_after_the_warning_and_read_back()
        Dim pg = CType(P.ShowSubPage(3, 2), PgHeartbeatConfig)
        ' The TDMA value is the low four bits of the same EEPROM byte the network size page
        ' writes. It is read before sending because the gateway interval depends on it.
        Dim tdma = P.ReadEEPROM("64", "00", "1100") And &HF
        P.ClickAndAnswer(pg, pg.btnGetLinkTO)
        P.Run(Sub()
                  pg.nudHeartbeatInterval.Value = 6
                  pg.nudNumMisses.Value = 3
              End Sub)
        P.ClickAndAnswer(pg, pg.btnSendLinkTO, True)
        ' node interval 6 s = 96 sixteenths; gateway interval = 2^TDMA x misses + 16 + 96
        Assert.Equal(96, P.ReadEEPROM("64", "00", "1117"))
        ' The gateway interval is stored low byte first across two bytes. For example, with TDMA 2
        ' the sum is 4 x 3 + 16 + 96 = 124.
        Assert.Equal(CInt(2 ^ tdma) * 3 + 16 + 96, P.ReadEEPROM("64", "00", "1119") + 256 * P.ReadEEPROM("64", "00", "111A"))
        P.Run(Sub()
                  ' Both boxes are changed before the read, so only a read of 6 and 3 from the
                  ' device passes.
                  pg.nudHeartbeatInterval.Value = 1
                  pg.nudNumMisses.Value = 0
              End Sub)
        P.ClickAndAnswer(pg, pg.btnGetLinkTO)
        Assert.Equal({6D, 3D}, P.Run(Function() {pg.nudHeartbeatInterval.Value, pg.nudNumMisses.Value}))
    End Sub

    <Fact>
    Public Sub A_nodes_health_settings_are_sent_and_read_back()
        Dim pg = CType(P.ShowSubPage(3, 3), PgDeviceHealthConfig)
        P.Run(Sub()
                  pg.cb_health_params.SelectedIndex = 1
                  pg.two_sec_node_initiated_health_rb.Checked = True
              End Sub)
        P.ClickAndAnswer(pg, pg.btnSendHealth)
        ' Health settings go to the EEPROM of device "02", not the gateway's.
        Assert.Equal({2, 1}, {P.ReadEEPROM("02", "00", "1107"), P.ReadEEPROM("02", "00", "111E")})
        ' Choosing a different radio button before the read means the read must select the
        ' node-initiated option again.
        P.Run(Sub() pg.gw_initiated_health_ps_off_rb.Checked = True)
        P.ClickAndAnswer(pg, pg.btnGetHealth)
        Assert.True(P.Run(Function() pg.two_sec_node_initiated_health_rb.Checked))
    End Sub
End Class
