Imports DX80_UCT

' Jobs 21-23: the master-mode rule grid, the mode change and the error replies' status window.
<Collection("Program")>
Public Class MasterModeTests
    ''' <summary>
    ''' This is the same shared fixture, so a rule table left in the device carries over to later
    ''' tests.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    Private Function Page() As PgMasterMode
        Return CType(P.ShowPage(4), PgMasterMode)
    End Function

    ''' <summary>
    ''' Writes all six fields of rule i in one UI-thread call. The action and remote type are set by
    ''' Text, so the strings must match the list entries exactly.
    ''' </summary>
    Private Sub SetRule(pg As PgMasterMode, i As Integer, local As Integer, action As String, remoteType As String, remote As Integer, slave As Integer, poll As Integer)
        P.Run(Sub()
                  With pg.mCRemIO
                      .lstLocalRegisters(i).Value = local
                      .lstActions(i).Text = action
                      .lstRemoteTypes(i).Text = remoteType
                      .lstRemoteRegisters(i).Value = remote
                      .lstSlaveIDs(i).Value = slave
                      .lstPollTimeouts(i).Value = poll
                  End With
              End Sub)
    End Sub

    Private Function Rule(pg As PgMasterMode, i As Integer) As String
        ' The fields are joined with commas in the same order SetRule takes them, so an expected
        ' string reads like a SetRule argument list.
        Return P.Run(Function()
                         With pg.mCRemIO
                             Return String.Join(",", .lstLocalRegisters(i).Value, .lstActions(i).Text, .lstRemoteTypes(i).Text,
                                                .lstRemoteRegisters(i).Value, .lstSlaveIDs(i).Value, .lstPollTimeouts(i).Value)
                         End With
                     End Function)
    End Function

    Private Sub ClickAndWait(pg As PgMasterMode, button As Control)
        ' The click runs to completion on the UI thread. The page being enabled again is taken as
        ' the sign that the device exchange has finished.
        P.Run(Sub() ProgramFixture.Click(button))
        Assert.True(P.WaitFor(Function() pg.Enabled))
    End Sub

    Private Sub Clear(pg As PgMasterMode)
        ' Post is used and not Run because the click opens a modal message box, which would block
        ' Run until answered. OnMessageBox answers it from this thread.
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemIODefaults))
        Assert.Contains("clear all table entries", P.OnMessageBox(DialogResult.Yes))
        Assert.True(P.WaitFor(Function() pg.Enabled))
    End Sub

    <Fact>
    Public Sub Rules_sent_cleared_and_read_back_are_the_same()
        Dim pg = Page()
        Clear(pg)
        SetRule(pg, 0, 12, "Reads From", "Holding Register", 100, 5, 1000)
        SetRule(pg, 1, 20, "Writes To", "Input Register", 7, 9, 450)
        ClickAndWait(pg, pg.cmdRemoteIOSend)
        ' The stored rules are read straight from the device, and the first 20 hex characters of
        ' the reply are compared.
        Assert.Equal("016701A0349CA4050002", P.Send("016701").rxMessage.Substring(0, 20))
        Clear(pg)
        ' The cleared row 0 shows a poll timeout of 450, while an empty row read back from the
        ' device shows 500 (row 2). So Clear and Get fill empty rows differently.
        Assert.Equal("0,None,None,0,1,450", Rule(pg, 0))
        ClickAndWait(pg, pg.cmdRemoteIOGet)
        Assert.Equal("12,Reads From,Holding Register,100,5,1000", Rule(pg, 0))
        Assert.Equal("20,Writes To,Input Register,7,9,450", Rule(pg, 1))
        Assert.Equal("0,None,None,0,1,500", Rule(pg, 2))
    End Sub

    <Fact>
    Public Sub Invalid_rules_and_rules_after_a_blank_one_are_not_sent()
        Dim pg = Page()
        Clear(pg)
        ' A read with no remote type is invalid. The message box names the rule by its one-based
        ' number and the field.
        SetRule(pg, 0, 12, "Reads From", "None", 100, 5, 1000)
        Dim sent = ProgramFixture.ReceivedCount()
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemoteIOSend))
        Assert.Contains("Rule 1 : RemoteType", P.OnMessageBox(DialogResult.OK))
        Assert.True(P.WaitFor(Function() pg.Enabled))
        Assert.True(P.Run(Function() P.Main.status_error_2.Visible))
        ' Row 0 is blank and row 1 is valid. Send then asks a yes/no question, and answering No
        ' sends nothing.
        SetRule(pg, 0, 0, "None", "None", 0, 1, 450)
        SetRule(pg, 1, 12, "Reads From", "Coil (output)", 3, 5, 500)
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemoteIOSend))
        Assert.Contains("Valid rules exist after a blank rule", P.OnMessageBox(DialogResult.No))
        Assert.True(P.WaitFor(Function() pg.Enabled))
        ' Neither refused attempt put a frame starting "0166" on the line.
        Assert.DoesNotContain(ProgramFixture.ReceivedSince(sent), Function(f) f.StartsWith("0166"))
    End Sub

    <Fact>
    Public Sub Mode_changes_to_master_and_back_to_slave_with_the_prompts_and_Cancel_stops_it()
        Dim pg = Page()
        P.Run(Sub()
                  pg.optRemIOMaster.Checked = True
                  pg.nudRemIOMasterTimeout.Value = 60
              End Sub)
        Dim sent = ProgramFixture.ReceivedCount()
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemIOChange))
        ' Cancel at the first prompt stops the change before anything is sent.
        Assert.True(P.OnDialog(Of frmMsg)(Sub(m) m.DialogResult = DialogResult.Cancel))
        Assert.True(P.WaitFor(Function() pg.Enabled))
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemIOChange))
        Assert.True(P.OnDialog(Of frmMsg)(Sub(m) m.DialogResult = DialogResult.OK))
        ' The frame carries 3C, which is 60 in hex, the same value as the timeout set above.
        Assert.True(P.WaitFor(Function() ProgramFixture.ReceivedSince(sent).Contains("01683C")))
        Assert.True(P.WaitFor(Function() pg.Enabled))
        P.Run(Sub() pg.optRemIOSlave.Checked = True)
        P.Post(Sub() ProgramFixture.Click(pg.cmdRemIOChange))
        Assert.True(P.OnDialog(Of frmMsg)(Sub(m) m.DialogResult = DialogResult.OK))
        ' The pause lets the program reach its next prompt. OnDialog skips forms that already have
        ' a DialogResult, so the prompt just answered is not matched again.
        P.Pump(300)
        Assert.True(P.OnDialog(Of frmMsg)(Sub(m) m.DialogResult = DialogResult.OK))
        Dim entered As String = Nothing
        Assert.True(P.OnDialog(Of frmMsg)(Sub(m)
                                              entered = m.Label1.Text
                                              m.DialogResult = DialogResult.OK
                                          End Sub))
        Assert.Equal("The gateway has entered slave mode.", entered)
        Assert.True(P.WaitFor(Function() pg.Enabled))
        ' Exactly two "0168" frames were sent, one for each mode change, and "016800" is among
        ' them.
        Assert.Equal(2, ProgramFixture.ReceivedSince(sent).Where(Function(f) f.StartsWith("0168")).Count())
        Assert.Contains("016800", ProgramFixture.ReceivedSince(sent))
    End Sub

    <Fact>
    Public Sub An_error_reply_is_listed_in_the_status_window()
        Dim pg = Page()
        Clear(pg)
        ' The global message list is emptied so that only this test's error is counted.
        P.Run(Sub() glstMsgs.Clear())
        ' a rule that reads from the gateway's own slave ID is refused by the device
        SetRule(pg, 0, 12, "Reads From", "Holding Register", 100, 1, 1000)
        ClickAndWait(pg, pg.cmdRemoteIOSend)
        Dim status As frmStatus = Nothing
        ' The status window opens by itself after the refused rule is sent.
        Assert.True(P.OnDialog(Of frmStatus)(Sub(f) status = f))
        Assert.Equal(1, P.Run(Function() status.lstStatus.Items.Count))
        Assert.EndsWith("Error Code Received : 230 : 3", P.Run(Function() CStr(status.lstStatus.Items(0))))
        P.Run(Sub()
                  status.cmdClear.PerformClick()
                  ' Clear without chkConfirm leaves the list alone, and Refresh reloads the same
                  ' single entry from glstMsgs.
                  status.cmdRefresh.PerformClick()
              End Sub)
        Assert.Equal(1, P.Run(Function() status.lstStatus.Items.Count))
        P.Run(Sub()
                  status.chkConfirm.Checked = True
                  status.cmdClear.PerformClick()
              End Sub)
        ' With chkConfirm checked, Clear empties both the window and glstMsgs.
        Assert.Equal(0, P.Run(Function() status.lstStatus.Items.Count))
        Assert.Empty(P.Run(Function() glstMsgs.ToList()))
        P.Run(Sub() status.Close())
        ' The empty rule table is sent again, leaving the device with no rules for the tests that
        ' follow.
        Clear(pg)
        ClickAndWait(pg, pg.cmdRemoteIOSend)
    End Sub
End Class
