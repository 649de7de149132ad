Imports DX80_UCT

' Job 16: I/O mapping reads a source device's rows, changes destinations and sends the links.
<Collection("Program")>
Public Class IOMappingTests
    ''' <summary>
    ''' This is one fixture for the whole "Program" collection. Every test here drives the same
    ''' frmMain and gateway process, and any device state a test leaves behind is seen by the next
    ''' test.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    Private Function Row(pg As PgIOMapping, i As Integer) As String
        ' Builds "device/io/arrow tag" for the zero-based row i from controls named with one-based
        ' suffixes, all read on the UI thread. An unlinked row gives "No Link/--/gray".
        Return P.Run(Function() Dev(pg, i).Text & "/" & IO(pg, i).Text & "/" & CStr(ProgramFixture.Find(pg, "arrow_" & (i + 1)).Tag))
    End Function

    Private Shared Function Dev(pg As PgIOMapping, i As Integer) As ComboBox
        Return CType(ProgramFixture.Find(pg, "dest_devnum_" & (i + 1)), ComboBox)
    End Function

    Private Shared Function IO(pg As PgIOMapping, i As Integer) As ComboBox
        Return CType(ProgramFixture.Find(pg, "dest_io_" & (i + 1)), ComboBox)
    End Function

    Private Sub Choose(pg As PgIOMapping, device As Integer)
        P.Run(Sub()
                  ' Any error panel is dismissed first. The device box is then disabled until the
                  ' page finishes with the new device, so the wait below treats "enabled again" as
                  ' the read being done.
                  If P.Main.pnlErr.Visible Then ProgramFixture.Click(P.Main.btnErr)
                  pg.dev_num_box.SelectedIndex = device
              End Sub)
        ' If the box never re-enables, the failure message carries the program's comms error text.
        Assert.True(P.WaitFor(Function() pg.dev_num_box.Enabled), P.Run(Function() P.Main.lblCommsErr.Text))
    End Sub

    Private Function Send(pg As PgIOMapping) As String
        P.Run(Sub()
                  If P.Main.pnlErr.Visible Then ProgramFixture.Click(P.Main.btnErr)
                  ' The click runs through Run, so its handler has returned before the error panel
                  ' is checked.
                  ProgramFixture.Click(pg.btnSendIOLinking)
              End Sub)
        ' Returns "" when no error panel shows. Otherwise it returns the error text with its line
        ' breaks removed, so the Contains and EndsWith checks can match across lines.
        Return P.Run(Function() If(P.Main.pnlErr.Visible, P.Main.lblCommsErr.Text.Replace(vbCrLf, ""), ""))
    End Function

    <Fact>
    Public Sub Rows_are_read_for_the_chosen_device_and_sent_links_are_kept()
        Dim pg = CType(P.ShowPage(2), PgIOMapping)
        ' Node 1 I/O 3 to Node 2 I/O 9, set in the device
        Assert.True(P.Send("016401030209").isValid)
        Choose(pg, 1)
        Assert.StartsWith("Node 2/9/", Row(pg, 2))
        Assert.Equal("No Link/--/gray", Row(pg, 0))
        ' row 1 to Node 5 I/O 10; the destination is read when it changes
        Dim sent = ProgramFixture.ReceivedCount()
        P.Run(Sub()
                  Dev(pg, 0).SelectedIndex = 6
                  IO(pg, 0).SelectedIndex = 2
              End Sub)
        ' Received frames are logged as hex without their CRC, so the expected frame is written
        ' the same way.
        Assert.Contains("010300570001", ProgramFixture.ReceivedSince(sent))
        Assert.Equal("", Send(pg))
        Assert.Contains("016401010" & "50A", ProgramFixture.Received)
        ' Switching to another device and back makes the page read the rows again from the device
        ' and not reuse what it showed.
        Choose(pg, 0)
        Choose(pg, 1)
        Assert.StartsWith("Node 5/10/", Row(pg, 0))
        Assert.StartsWith("Node 2/9/", Row(pg, 2))
        ' The first 12 hex characters of the device's reply are compared with the frame sent
        ' earlier.
        Assert.Equal("016501010" & "50A", P.Send("01650101").rxMessage.Substring(0, 12))
    End Sub

    <Fact>
    Public Sub A_whole_destination_row_is_sent_and_read_back()
        Dim pg = CType(P.ShowPage(2), PgIOMapping)
        ' Choosing device 3 first makes selecting device 0 a real change, so device 0's rows are
        ' read fresh.
        Choose(pg, 3)
        Choose(pg, 0)
        ' the gateway's I/O 1 and 2 (4-20 mA inputs) to Node 1's outputs 9 and 10
        P.Run(Sub()
                  Dev(pg, 0).SelectedIndex = 2 : IO(pg, 0).SelectedIndex = 1
                  Dev(pg, 1).SelectedIndex = 2 : IO(pg, 1).SelectedIndex = 2
              End Sub)
        ' Picking a device and I/O on the row must enable the unit, null, span and default-output
        ' controls before they can be set.
        Assert.True(P.Run(Function() pg.dest_units_1.Enabled AndAlso pg.dest_null_1.Enabled AndAlso pg.dest_span_1.Enabled AndAlso
                                     pg.df_output_0.Enabled AndAlso pg.df_check_box_0.Enabled))
        P.Run(Sub()
                  pg.dest_units_1.SelectedItem = "0-20 mA"
                  pg.dest_null_1.Value = 6 : pg.dest_span_1.Value = 8 : pg.df_output_0.Value = 12
                  pg.df_check_box_1.Checked = True
              End Sub)
        Assert.Equal("", Send(pg))
        Choose(pg, 1)
        Choose(pg, 0)
        Assert.Equal("0-20 mA/6/8/12/False", P.Run(Function() String.Join("/", pg.dest_units_1.Text, pg.dest_null_1.Value,
                                                                       pg.dest_span_1.Value, pg.df_output_0.Value, pg.df_check_box_0.Checked)))
        ' Hold Last State
        Assert.True(P.Run(Function() pg.df_check_box_1.Checked AndAlso Not pg.df_output_1.Enabled))
    End Sub

    <Fact>
    Public Sub Send_refuses_without_a_device_out_of_range_null_and_span_and_two_rows_to_one_destination()
        Dim pg = CType(P.ShowPage(2), PgIOMapping)
        ' With no device selected, Send refuses before any link frame goes out.
        P.Run(Sub() pg.dev_num_box.SelectedIndex = -1)
        Assert.Contains("You must first select a Device", Send(pg))
        Choose(pg, 2)
        Dim sent = ProgramFixture.ReceivedCount()
        ' Node 2's I/O 1 is 4-20 mA: null 15 and span 10 pass 20
        P.Run(Sub()
                  Dev(pg, 0).SelectedIndex = 2 : IO(pg, 0).SelectedIndex = 1
                  pg.dest_null_1.Value = 15 : pg.dest_span_1.Value = 10
              End Sub)
        ' The error names the I/O point by its one-based number.
        Assert.Contains("Null and Span are out of range for I/O point 1", Send(pg))
        P.Run(Sub()
                  For Each i In {3, 5}
                      Dev(pg, i).SelectedIndex = 10
                      IO(pg, i).SelectedIndex = 1
                  Next
              End Sub)
        ' Rows 3 and 5 now share one destination. The error text ends with that destination. The
        ' two spaces in "I/O  9" are part of the text, and TrimEnd drops any trailing whitespace.
        Assert.EndsWith("Device 9 I/O  9", Send(pg).TrimEnd())
        ' None of the refused sends so far has put a frame starting "0164" on the line.
        Assert.DoesNotContain(ProgramFixture.ReceivedSince(sent), Function(f) f.StartsWith("0164"))
        ' a default output of 20 mA does not fit the 4-20 mA scale: the send stops with an error
        P.Run(Sub()
                  ' Rows 3 and 5 are returned to index 0, which removes the shared destination and
                  ' leaves only the default output to fail.
                  For Each i In {3, 5}
                      IO(pg, i).SelectedIndex = 0
                      Dev(pg, i).SelectedIndex = 0
                  Next
                  pg.dest_null_1.Value = 5 : pg.dest_span_1.Value = 5 : pg.df_output_0.Value = 20
              End Sub)
        Assert.Contains("too large", Send(pg))
        ' After the refused send the program has left its communicating state.
        Assert.False(P.Run(Function() P.Main.isCommunicating))
        ' a destination that does not answer is named, and shown as an error
        Dim settings = Global.DX80_UCT.My.MySettings.Default
        Try
            P.Run(Sub()
                      ' A 200 ms timeout makes the unanswered query fail quickly.
                      settings.mbTimeout = 200
                      P.Main.GetSettingsPage.DX80_SLAVE_ID.Value = 9
                      Dev(pg, 6).SelectedIndex = 6
                      IO(pg, 6).SelectedIndex = 1
                  End Sub)
            ' The error appears from changing the destination alone, without a Send.
            Assert.Contains("Node 5 is not responding", P.Run(Function() P.Main.lblCommsErr.Text.Replace(vbCrLf, " ")))
            Assert.True(P.Run(Function() P.Main.status_error_2.Visible AndAlso Not P.Main.status_success_2.Visible))
        Finally
            P.Run(Sub()
                      P.Main.GetSettingsPage.DX80_SLAVE_ID.Value = 1
                      settings.mbTimeout = 2000
                  End Sub)
        End Try
    End Sub
End Class
