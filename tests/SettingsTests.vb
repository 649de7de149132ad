Imports System.IO
Imports DX80_UCT

' Jobs 3, 4 and 25: the settings page and the help page, against the gateway stand-in.
<Collection("Program")>
Public Class SettingsTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>
    ''' Index 5 of the main menu is the settings page.
    ''' </summary>
    Private Function Page() As PgSettings
        Return CType(P.ShowPage(5), PgSettings)
    End Function

    <Fact>
    Public Sub Connect_and_disconnect_by_hand()
        Dim s = Page()
        P.Run(Sub()
                  s.ComPortsBox.Text = "/dev/ttyACM0"
                  s.BaudRateBox.SelectedItem = "19200"
                  s.parity_box.SelectedIndex = 2
              End Sub)
        ' ClickAndAnswer clicks the button and answers the message box it raises.
        P.ClickAndAnswer(s, s.btnDisconnect)
        Assert.Equal("Device Not Connected", P.Run(Function() P.Main.status_com_2.Text))
        P.ClickAndAnswer(s, s.btnConnect)
        Assert.Equal("Connected: /dev/ttyACM0@19200 bps", P.Run(Function() P.Main.status_com_2.Text))
        Assert.False(P.Run(Function() s.ComPortsBox.Enabled))
        ' Connect with no port chosen reports it and leaves the program not connected
        P.ClickAndAnswer(s, s.btnDisconnect)
        P.Run(Sub()
                  ' Clearing both the selection and the text leaves no port at all, which Connect
                  ' must report through the error panel instead of connecting.
                  s.ComPortsBox.SelectedIndex = -1
                  s.ComPortsBox.Text = ""
              End Sub)
        P.ClickAndAnswer(s, s.btnConnect)
        Assert.True(P.Run(Function() P.Main.pnlErr.Visible AndAlso Not P.Main.validCommunication))
        ' The error panel's close button re-enables the window, and only then can the page be used
        ' again.
        P.Run(Sub() ProgramFixture.Click(P.Main.btnErr))
        Assert.True(P.Run(Function() s.Enabled))
        P.Run(Sub() s.ComPortsBox.Text = "/dev/ttyACM0")
        P.ClickAndAnswer(s, s.btnConnect)
        Assert.True(P.Run(Function() P.Main.validCommunication))
    End Sub

    <Fact>
    Public Sub Timeout_and_retry_boxes_feed_the_settings()
        Dim s = Page()
        P.Run(Sub()
                  ' The boxes write straight into the user settings. The final values 2000 and 10
                  ' are put back for the rest of the collection.
                  s.nudTimeout.Value = 1800
                  s.nudRetries.Value = 6
              End Sub)
        Assert.Equal(1800, P.Run(Function() Global.DX80_UCT.My.MySettings.Default.mbTimeout))
        Assert.Equal(6, P.Run(Function() Global.DX80_UCT.My.MySettings.Default.txrxRetryCount))
        P.Run(Sub()
                  s.nudTimeout.Value = 2000
                  s.nudRetries.Value = 10
              End Sub)
    End Sub

    <Fact>
    Public Sub Device_baud_and_parity_are_set_after_the_warning_and_read_back()
        Dim s = Page()
        P.Run(Sub()
                  s.cbDevBaudRate.SelectedItem = "38400"
                  s.cbDevParity.SelectedItem = "EVEN"
              End Sub)
        ' Declining the warning must send nothing, so reading back still gives the device's 19200
        ' and NONE.
        P.ClickAndAnswer(s, s.btnDevSetComms, False)
        P.ClickAndAnswer(s, s.btnDevGetComms)
        Assert.Equal("19200", P.Run(Function() CStr(s.cbDevBaudRate.SelectedItem)))
        Assert.Equal("NONE", P.Run(Function() CStr(s.cbDevParity.SelectedItem)))
        P.Run(Sub()
                  s.cbDevBaudRate.SelectedItem = "38400"
                  s.cbDevParity.SelectedItem = "EVEN"
              End Sub)
        P.ClickAndAnswer(s, s.btnDevSetComms, True)
        P.Run(Sub()
                  ' Clearing both boxes means the values seen after the read can only have come
                  ' from the device.
                  s.cbDevBaudRate.SelectedIndex = -1
                  s.cbDevParity.SelectedIndex = -1
              End Sub)
        P.ClickAndAnswer(s, s.btnDevGetComms)
        Assert.Equal("38400", P.Run(Function() CStr(s.cbDevBaudRate.SelectedItem)))
        Assert.Equal("EVEN", P.Run(Function() CStr(s.cbDevParity.SelectedItem)))
        ' Setting the device back to 19200 and NONE keeps the program's 19200 bps connection
        ' working for later tests.
        P.Run(Sub()
                  s.cbDevBaudRate.SelectedItem = "19200"
                  s.cbDevParity.SelectedItem = "NONE"
              End Sub)
        P.ClickAndAnswer(s, s.btnDevSetComms, True)
    End Sub

    <Fact>
    Public Sub Device_slave_ID_is_set_after_the_warning()
        Dim s = Page()
        ' Once the device takes address 7, the program's own slave ID must follow it, or every
        ' request goes unanswered. Both IDs are put back to 1 at the end, device first.
        P.Run(Sub() s.nudDevSlaveAddr.Value = 7)
        P.ClickAndAnswer(s, s.btnSetDevSlaveID, True)
        ' the device now answers only to 7
        P.Run(Sub() s.DX80_SLAVE_ID.Value = 7)
        P.ClickAndAnswer(s, s.btnDevGetComms)
        Assert.Equal("19200", P.Run(Function() CStr(s.cbDevBaudRate.SelectedItem)))
        P.Run(Sub() s.nudDevSlaveAddr.Value = 1)
        P.ClickAndAnswer(s, s.btnSetDevSlaveID, True)
        P.Run(Sub() s.DX80_SLAVE_ID.Value = 1)
    End Sub

    <Fact>
    Public Sub Help_page_writes_each_document_to_a_temporary_file_and_opens_it()
        Dim h = CType(P.ShowPage(6), PgHelp)
        ' Each tuple pairs a button, the file name it writes in the temp folder, and the resource
        ' bytes it must hold.
        For Each pair In {Tuple.Create(CType(h.btnHelp, Control), "DX80_UCT_Help.pdf", Global.DX80_UCT.My.Resources.Resources._140628_HelpFile),
                          Tuple.Create(CType(h.btnUserConfigHelp, Control), "DX80_UCT_User_Configuration_Help.pdf", Global.DX80_UCT.My.Resources.Resources._140628UserConfigHelpFile)}
            Dim file = Path.Combine(Path.GetTempPath(), pair.Item2)
            ' Deleting the file first proves the click wrote it. File.Delete does not throw when
            ' the file is absent. The type is written as IO.File because VB names are
            ' case-insensitive and the local file hides File.
            IO.File.Delete(file)
            P.Run(Sub() ProgramFixture.Click(pair.Item1))
            Assert.False(P.Run(Function() P.Main.pnlErr.Visible))
            Assert.Equal(pair.Item3, IO.File.ReadAllBytes(file))
            P.Run(Sub() If P.Main.pnlErr.Visible Then ProgramFixture.Click(P.Main.btnErr))
        Next
    End Sub
End Class
