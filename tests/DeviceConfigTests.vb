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
End Class
