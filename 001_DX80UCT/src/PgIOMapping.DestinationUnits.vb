Imports libGauges

Partial Public Class PgIOMapping

#Region "IO_list stuff - needs a home"

    ' This sets up a bunch of arraylists that contain the entire
    ' device list / IO row for each of the possible 5 IO links
    ' these can then be manipulated through iteration.

    ' list of device number combo boxes
    ' list of io combo boxes
    ' list of dest_units combo boxes
    ' list of null boxes
    ' list of span boxes
    ' list of span units boxes
    ' list of null units boxes
    ' list of source units boxes
    ' list of arrows
    ' list of df units boxes


#End Region


    ''' <summary>
    ''' Loads link i (1-based) from the device: four EEPROM bytes at 0A-0D, read in the order null
    ''' low, null high, span low, span high. Returns False only when a read gets no valid reply; an
    ''' unset link still returns True.
    ''' </summary>
    Public Function destination_units_handler(ByVal i As Integer) As Boolean
        Dim cmdString As String = "" ' holds tx string being built
        Dim io_cmdstring As String = ""
        Dim rxmsg As New Message ' holds rx message

        If source_units_list(i - 1).Tag = 0 Or dest_units_list(i - 1).Tag = 0 Or dest_units_list(i - 1).Tag = 3 Or source_units_list(i - 1).Tag = 3 Then
        End If

        If Not (DX80_UCT.frmMain.isCommunicating) Then
            DX80_UCT.frmMain.showSendingGet()

        End If


        ' update io mapping in software

        global_current_index = i
        null_list.Item(i - 1).Enabled = True
        span_list.Item(i - 1).Enabled = True
        ' The null and span unit labels follow the link's df units text.
        null_units_list.Item(i - 1).Text = df_units_list(i - 1).Text
        span_units_list.Item(i - 1).Text = df_units_list(i - 1).Text

        If Not DX80_UCT.frmMain.isCommunicating Then
            ' The command starts with the slave ID as two hex digits followed by "42", e.g. ID 1
            ' gives "0142".
            cmdString = Hex(DX80_UCT.frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42"

            ' Index 0 or a red arrow means the link is not in use, so nothing is read and success
            ' is shown.
            If (devnum_list.Item(i - 1).SelectedIndex = 0 Or arrow_list.Item(i - 1).tag = "red") Then
                dest_units_list(i - 1).Enabled = False

                DX80_UCT.frmMain.showSuccess()
                Return True
            ElseIf devnum_list.Item(i - 1).SelectedIndex = 1 Then
                ' Device list index 1 sends the fixed device byte "64" and does not follow the
                ' index-minus-one rule.
                cmdString &= "640400"
            Else
                ' Other entries send index minus one, e.g. index 3 gives "02".
                cmdString &= Hex(devnum_list.Item(i - 1).SelectedIndex - 1).PadLeft(2, "0") & "0400"
            End If
            ' Index 0 means no I/O is chosen, so there is nothing to read.
            If io_list.Item(i - 1).SelectedIndex = 0 Then
                DX80_UCT.frmMain.showSuccess()
                Return True
            Else
                ' The I/O byte is the list index plus 8, e.g. index 1 gives "09".
                cmdString &= Hex(io_list.Item(i - 1).SelectedIndex + 8).PadLeft(2, "0")
            End If
            ' Each of the four reads starts again from this saved prefix, so a CRC appended for
            ' one read is never carried into the next.
            io_cmdstring = cmdString
            null_list.Item(i - 1).Enabled = True


            ' read the EEPROM for null and span
            ' values are at 0A-0D

            ' read values
            ' null value low byte
            cmdString = io_cmdstring
            cmdString &= "0A"
            cmdString = DX80_UCT.frmMain.appendCRC(cmdString)
            rxmsg = DX80_UCT.frmMain.readDeviceEEPROM(cmdString, 100)
            ' perform error checking on rxmsg
            If rxmsg.isValid = False Then
                ' A failed read stops here, but null or span bytes already read stay applied to
                ' the link.
                DX80_UCT.frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                DX80_UCT.frmMain.isCommunicating = False
                DX80_UCT.frmMain.showError()
                Return False
            End If
            ' update null value in local and GUI
            updateNull(rxmsg.rxMessage, 1, i - 1)
            ' null value high byte 
            cmdString = io_cmdstring
            cmdString &= "0B"
            cmdString = DX80_UCT.frmMain.appendCRC(cmdString)
            rxmsg = DX80_UCT.frmMain.readDeviceEEPROM(cmdString, 100)
            ' perform error checking on rxmsg
            If rxmsg.isValid = False Then
                DX80_UCT.frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                DX80_UCT.frmMain.isCommunicating = False
                DX80_UCT.frmMain.showError()
                Return False
            End If
            ' update null value in local and GUI
            updateNull(rxmsg.rxMessage, 2, i - 1)

            ' span value low byte
            cmdString = io_cmdstring
            cmdString &= "0C"
            cmdString = DX80_UCT.frmMain.appendCRC(cmdString)
            rxmsg = DX80_UCT.frmMain.readDeviceEEPROM(cmdString, 100)
            ' perform error checking on rxmsg
            If rxmsg.isValid = False Then
                DX80_UCT.frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                DX80_UCT.frmMain.isCommunicating = False
                DX80_UCT.frmMain.showError()
                Return False
            End If
            ' update span value in local and GUI
            updateSpan(rxmsg.rxMessage, 1, i - 1)
            ' span value high byte 
            cmdString = io_cmdstring
            cmdString &= "0D"
            cmdString = DX80_UCT.frmMain.appendCRC(cmdString)
            rxmsg = DX80_UCT.frmMain.readDeviceEEPROM(cmdString, 100)
            ' perform error checking on rxmsg
            If rxmsg.isValid = False Then
                DX80_UCT.frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                DX80_UCT.frmMain.isCommunicating = False
                DX80_UCT.frmMain.showError()
                Return False
            End If
            ' update span value in local and GUI
            updateSpan(rxmsg.rxMessage, 2, i - 1)


            DX80_UCT.frmMain.showSuccess()
        End If

        ' re-enable the manipulator after link setup
        ' dont do it untill a sucessful comms has completed

        If Not DX80_UCT.frmMain.isCommunicating Then
            ' Skipped on every early return above, so these controls come back only after this
            ' point is reached with no transfer in progress.
            btnSendIOLinking.Enabled = True
            dev_num_box.Enabled = True
        End If
        Return True
    End Function

    ''' <summary>
    ''' Codes 4, 5 and 10 show as "0-10 V". Codes 1, 2, 6-9 and 12 show as a mA range. Codes outside
    ''' 0-12 show "Invalid" but are still stored in Tag.
    ''' </summary>
    Public Function set_dest_units(ByVal data_num As Integer) As Boolean
        ' set the GUI
        Dim dataType As String
        If (data_num = 0) Then dataType = "Raw Value"
        If (data_num = 1) Then dataType = "4-20 mA"
        If (data_num = 2) Then dataType = "0-20 mA"
        If (data_num = 3) Then dataType = "Discrete"
        If (data_num = 4) Then dataType = "0-10 V"
        If (data_num = 5) Then dataType = "0-10 V"
        If (data_num = 6) Then dataType = "0-20 mA"
        If (data_num = 7) Then dataType = "0-20 mA"
        If (data_num = 8) Then dataType = "4-20 mA"
        If (data_num = 9) Then dataType = "4-20 mA"
        If (data_num = 10) Then dataType = "0-10 V"
        If (data_num = 11) Then dataType = "16 bit"
        If (data_num = 12) Then dataType = "4-20 mA"
        If (data_num < 0 Or data_num > 12) Then dataType = "Invalid"

        ' set the text of the current combo box in the list
        Dim current_combo As ComboBox = dest_units_list(global_current_index - 1)
        current_combo.Text = dataType

        ' set the tag value to the data_num
        current_combo.Tag = data_num

        ' Must come after Tag is set, because the item list is rebuilt from it, and before
        ' SelectedItem, because rebuilding clears the items.
        update_io()

        ' set the GUI value to data type
        dest_units_list(global_current_index - 1).SelectedItem = dataType
        Return True
    End Function

    ''' <summary>
    ''' Narrows the destination drop-down to the choices its code allows and marks raw or discrete
    ''' mismatches with a yellow arrow. The arrow is only ever set to yellow here and is left as it
    ''' is when units match.
    ''' </summary>
    Private Sub update_io()
        ' test the destination unit

        ' defaults are 0 for the early IO's and any link that
        ' does not go to either a discrete or 16 bit integer value
        ' 0-10V (4,5,10) not compatible with 0-20 (1,2,6,7,8,9,12)

        ' the user can only toggle between the early version
        ' for links that go to those outputs

        If dest_units_list(global_current_index - 1).Tag <> 0 And dest_units_list(global_current_index - 1).Tag <> 3 And dest_units_list(global_current_index - 1).Tag <> 11 Then
            ' mA codes get both mA choices so the user can toggle between them. "0-20 mA" is added
            ' first, so it is index 0, which get_io_type_new relies on.
            If dest_units_list(global_current_index - 1).Tag = 1 Or dest_units_list(global_current_index - 1).Tag = 2 _
            Or dest_units_list(global_current_index - 1).Tag = 6 Or dest_units_list(global_current_index - 1).Tag = 7 _
            Or dest_units_list(global_current_index - 1).Tag = 8 Or dest_units_list(global_current_index - 1).Tag = 9 _
            Or dest_units_list(global_current_index - 1).Tag = 12 Then

                ' destination is one of the early inputs
                ' change the drop down to early inputs and re enable it
                dest_units_list(global_current_index - 1).Items.Clear()
                dest_units_list(global_current_index - 1).Items.Add("0-20 mA")
                dest_units_list(global_current_index - 1).Items.Add("4-20 mA")
            Else
                ' Reached for 4, 5, 10 and any code outside 0-12.
                dest_units_list(global_current_index - 1).Items.Clear()
                dest_units_list(global_current_index - 1).Items.Add("0-10 V")
            End If
        End If


        If dest_units_list(global_current_index - 1).Tag = 0 Then
            dest_units_list(global_current_index - 1).Items.Clear()
            dest_units_list(global_current_index - 1).Items.Add("Raw Value")

            If source_units_list(global_current_index - 1).Tag <> 0 Then
                arrow_list(global_current_index - 1).Image = My.Resources.Arrow_yellow
                arrow_list(global_current_index - 1).tag = "yellow"
            End If
        End If
        If dest_units_list(global_current_index - 1).Tag = 3 Then
            dest_units_list(global_current_index - 1).Items.Clear()
            dest_units_list(global_current_index - 1).Items.Add("Discrete")

            If source_units_list(global_current_index - 1).Tag <> 3 Then
                arrow_list(global_current_index - 1).Image = My.Resources.Arrow_yellow
                arrow_list(global_current_index - 1).tag = "yellow"
            End If

        End If
        If dest_units_list(global_current_index - 1).Tag = 11 Then
            dest_units_list(global_current_index - 1).Items.Clear()
            dest_units_list(global_current_index - 1).Items.Add("16 bit")

        End If

        ' A raw source feeding any non-raw destination is flagged the same way.
        If dest_units_list(global_current_index - 1).Tag <> 0 And source_units_list(global_current_index - 1).Tag = 0 Then
            arrow_list(global_current_index - 1).Image = My.Resources.Arrow_yellow
            arrow_list(global_current_index - 1).tag = "yellow"
        End If

        ' Likewise for a discrete source feeding a non-discrete destination.
        If dest_units_list(global_current_index - 1).Tag <> 3 And source_units_list(global_current_index - 1).Tag = 3 Then
            arrow_list(global_current_index - 1).Image = My.Resources.Arrow_yellow
            arrow_list(global_current_index - 1).tag = "yellow"
        End If
    End Sub


    ''' <summary>
    ''' Parses tString as hex, e.g. "0A" gives 10 and returns True. Only 5-10 and 12 give True. A
    ''' parse failure reports the error and returns False.
    ''' </summary>
    Public Function getDestUnitTruthVal(ByVal tString As String) As Boolean
        ' returns false for output 0-20 or discrete
        Dim result As Integer = 0
        Try
            result = Int("&H" & tString)
            If result >= 0 And result < 5 Then
                Return False
            ElseIf result = 11 Then
                Return False
            ElseIf result >= 5 And result < 11 Then
                Return True
            ElseIf result = 12 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            DX80_UCT.frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works out the two-digit hex output type for link i. Codes 0, 3 and 11 pass straight through.
    ''' For mA outputs from sources 6-9, a zero span picks 02 or 01, otherwise 06, 08 or 09 by
    ''' source. For other sources, null and span both zero picks 01 or 02, otherwise 0C or 07.
    ''' </summary>
    Public Function get_io_type_new(ByVal i As Integer) As String
        Try
            If dest_units_list(i - 1).Tag = 0 Then
                Return "00"
            End If
            If dest_units_list(i - 1).Tag = 3 Then
                Return "03"
            End If
            If dest_units_list(i - 1).Tag = 11 Then
                Return "0B"
            End If
            If dest_units_list(i - 1).Tag = 1 Or dest_units_list(i - 1).Tag = 2 _
                Or dest_units_list(i - 1).Tag = 6 Or dest_units_list(i - 1).Tag = 7 _
                Or dest_units_list(i - 1).Tag = 8 Or dest_units_list(i - 1).Tag = 9 _
                Or dest_units_list(i - 1).Tag = 12 Then

                If source_units_list(i - 1).Tag = 6 Or source_units_list(i - 1).Tag = 7 _
                    Or source_units_list(i - 1).Tag = 8 Or source_units_list(i - 1).Tag = 9 Then

                    ' Either the index or the text counts, so a label set by set_dest_units still
                    ' matches.
                    If dest_units_list(i - 1).SelectedIndex = 0 Or dest_units_list(i - 1).Text = "0-20 mA" Then
                        If span_list.Item(i - 1).Value = 0 Then
                            Return "02"
                        Else
                            Return "06"
                        End If
                    ElseIf dest_units_list(i - 1).SelectedIndex = 1 Or dest_units_list(i - 1).Text = "4-20 mA" Then

                        If source_units_list(i - 1).Tag = 6 Or source_units_list(i - 1).Tag = 8 Then
                            If span_list.Item(i - 1).Value = 0 Then
                                Return "01"
                            Else
                                Return "08"
                            End If
                        ElseIf source_units_list(i - 1).Tag = 7 Or source_units_list(i - 1).Tag = 9 Then
                            If span_list.Item(i - 1).Value = 0 Then
                                Return "01"
                            Else
                                Return "09"
                            End If
                        End If
                    Else
                        ' Falls back to the stored code, e.g. Tag 12 gives "0C".
                        Return Hex(dest_units_list(i - 1).Tag).PadLeft(2, "0")
                    End If
                Else
                    If dest_units_list(i - 1).SelectedIndex = 1 Or dest_units_list(i - 1).Text = "4-20 mA" Then
                        If null_list.Item(i - 1).Value = 0 And span_list.Item(i - 1).Value = 0 Then
                            Return "01"
                        Else
                            Return "0C"
                        End If
                    ElseIf dest_units_list(i - 1).SelectedIndex = 0 Or dest_units_list(i - 1).Text = "0-20 mA" Then
                        If null_list.Item(i - 1).Value = 0 And span_list.Item(i - 1).Value = 0 Then
                            Return "02"
                        Else
                            Return "07"
                        End If
                    Else
                        Return Hex(dest_units_list(i - 1).Tag).PadLeft(2, "0")
                    End If
                End If
            Else
                ' 0-10 V outputs use 05 for sources 6-9. Otherwise they use 04 when null and span
                ' are both zero, and 0A when either is not.
                If dest_units_list(i - 1).Tag = 4 Or dest_units_list(i - 1).Tag = 5 Or dest_units_list(i - 1).Tag = 10 Then
                    If source_units_list(i - 1).Tag = 6 Or source_units_list(i - 1).Tag = 7 Or source_units_list(i - 1).Tag = 8 Or source_units_list(i - 1).Tag = 9 Then
                        Return "05"
                    Else
                        If null_list.Item(i - 1).Value = 0 And Me.span_list(i - 1).Value = 0 Then
                            Return "04"
                        Else
                            Return "0A"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            DX80_UCT.frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try
        ' Returned when no branch matched or an error was reported.
        Return ""
    End Function

End Class
