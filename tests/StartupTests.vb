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
        Assert.Equal("Connected: /dev/ttyACM0@19200 bps", P.Run(Function() P.Main.status_com_2.Text))
        Dim items = P.Run(Function() P.Main.subMenuTbl.Controls.Cast(Of Control).Select(Function(c) c.Text).ToList())
        Assert.Equal({"register view", "device config", "i/o mapping", "system parameters", "master mode", "settings", "help"}, items)
    End Sub

    <Fact>
    Public Sub Each_menu_item_shows_its_page()
        Dim types = {GetType(PgRegisterView), GetType(MenuDeviceConfig), GetType(PgIOMapping), GetType(MenuSystemParameters),
                     GetType(PgMasterMode), GetType(PgSettings), GetType(PgHelp)}
        For i = 0 To 6
            Dim page = P.ShowPage(i)
            Assert.IsType(types(i), page)
            Assert.True(P.Run(Function() page.Visible))
        Next
    End Sub

    <Fact>
    Public Sub Error_panel_close_button_reenables_the_window()
        P.Run(Sub() P.Main.CommsErr("Auto Detect Failed. test"))
        Assert.False(P.Run(Function() P.Main.Panel3.Enabled))
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        Assert.True(P.Run(Function() P.Main.Panel3.Enabled))
        Assert.False(P.Run(Function() P.Main.pnlErr.Visible))
    End Sub
End Class
