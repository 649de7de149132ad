Imports DX80_UCT

' Jobs 1-4 and 25: start and auto-detect, navigation, the settings page, help.
<Collection("Program")>
Public Class StartupTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    <Fact>
    Public Sub Start_detects_the_gateway_and_shows_the_seven_item_menu()
        ' The fixture's start has already run auto-detect, so the status bar already shows the
        ' connection.
        Assert.Equal("Connected: /dev/ttyACM0@19200 bps", P.Run(Function() P.Main.status_com_2.Text))
        Dim items = P.Run(Function() P.Main.subMenuTbl.Controls.Cast(Of Control).Select(Function(c) c.Text).ToList())
        Assert.Equal({"register view", "device config", "i/o mapping", "system parameters", "master mode", "settings", "help"}, items)
    End Sub

    <Fact>
    Public Sub Each_menu_item_shows_its_page()
        Dim types = {GetType(PgRegisterView), GetType(MenuDeviceConfig), GetType(PgIOMapping), GetType(MenuSystemParameters),
                     GetType(PgMasterMode), GetType(PgSettings), GetType(PgHelp)}
        ' Menu index i must show the page type at types(i).
        For i = 0 To 6
            Dim page = P.ShowPage(i)
            Assert.IsType(types(i), page)
            Assert.True(P.Run(Function() page.Visible))
        Next
    End Sub

    <Fact>
    Public Sub Error_panel_close_button_reenables_the_window()
        ' CommsErr shows the error panel and disables Panel3 until the close button is clicked.
        P.Run(Sub() P.Main.CommsErr("Auto Detect Failed. test"))
        Assert.False(P.Run(Function() P.Main.Panel3.Enabled))
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        Assert.True(P.Run(Function() P.Main.Panel3.Enabled))
        Assert.False(P.Run(Function() P.Main.pnlErr.Visible))
    End Sub

    <Fact>
    Public Sub The_CRC_of_a_known_frame_and_tool_tip_wrapping()
        ' appendCRC returns its input with four hex digits of CRC added after it.
        Assert.Equal("313233343536373839374B", P.Main.appendCRC("313233343536373839"))
        Assert.Equal("01030007000135CB", P.Main.appendCRC("010300070001"))
        ' Twelve nine-letter words joined by spaces make 119 characters. These must split into
        ' exactly two lines, the first between 51 and 61 characters long.
        Dim words = String.Join(" ", Enumerable.Repeat("abcdefghi", 12))
        Dim lines = P.Main.SplitToolTip(words).Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal(2, lines.Length)
        Assert.True(lines(0).Length > 50 AndAlso lines(0).Length <= 61)
        ' a short tail joins the line before it
        Assert.Single(P.Main.SplitToolTip(String.Join(" ", Enumerable.Repeat("abcdefghi", 6)) & " ab").Split({vbCrLf}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub Txrx_sends_half_its_retry_count_to_a_device_that_does_not_answer()
        ' A 200 timeout keeps the unanswered attempts short. The Finally block puts back 2000.
        Dim settings = Global.DX80_UCT.My.MySettings.Default
        P.Run(Sub() settings.mbTimeout = 200)
        Try
            Dim sent = ProgramFixture.ReceivedCount()
            Dim m = P.Run(Function() P.Main.txrx(P.Main.appendCRC("0903000F0001"), 6))
            Assert.False(m.isValid)
            P.Pump(300)
            ' Slave 09 never answers, so a retry count of 6 should produce 3 copies of the request
            ' in the frames the fixture received. Pump(300) waits out the last timeout first.
            Assert.Equal(3, ProgramFixture.ReceivedSince(sent).Where(Function(f) f = "0903000F0001").Count())
            Assert.True(P.Run(Function() P.Main.txrx(P.Main.appendCRC("0103000F0001"), 6).isValid))
            ' while another transfer is still running, a second one gets no reply to use
            Dim busy = GetType(frmMain).GetField("gBusyComms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.False(P.Run(Function()
                                   busy.SetValue(P.Main, True)
                                   Return P.Main.txrx(P.Main.appendCRC("0103000F0001"), 6).isValid
                               End Function))
        Finally
            P.Run(Sub() settings.mbTimeout = 2000)
        End Try
    End Sub
End Class
