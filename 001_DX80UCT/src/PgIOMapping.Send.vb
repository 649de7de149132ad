' Pushes the I/O mapping for the selected device out as hex-string frames, one exchange at a time
' through frmMain.txrx. Before anything is sent, the click handler rejects a missing device,
' duplicate destination keys and null-plus-span sums outside the null control's range. For each of
' the eight source points it then writes the destination link. For destinations other than index 0
' it also writes the unit type, default output, offset and deadband registers, each frame sealed
' with frmMain.appendCRC. frmMain.isCommunicating is set for the run and cleared again by each
' early Exit Sub after that point, as well as at the normal end.
Partial Public Class PgIOMapping

    Private Sub btnSendIOLinking_Click()
        Dim counter As Integer
        Dim curstr As String
        ' Header for every link frame: the slave ID as two hex digits plus the "64" command byte;
        ' the target device byte is appended below.
        Dim msgstring As String = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "64"
        Dim dest_id As String = ""
        Dim setonstring As String
        Dim spanstring As String
        Dim controlstr As String
        Dim dest_index As Integer
        counter = 0
        setonstring = ""
        spanstring = ""
        controlstr = ""
        Dim val As Short
        Dim uval As UShort
        Dim val_str, span_str, messagestr As String
        Dim high, low As String
        Dim highbyte, lowbyte As String

        ' Returns before isCommunicating is set, so this exit has nothing to clear.
        If dev_num_box.SelectedIndex = -1 Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            Exit Sub  'No device selected
        End If
        frmMain.isCommunicating = True
        frmMain.showSending()
        ' Index 0 sends "64" as the device byte; any other index is sent as its own value in hex,
        ' so index 3 gives "03".
        If dev_num_box.SelectedIndex = 0 Then
            msgstring = msgstring & "64"
        Else
            msgstring = msgstring & Hex(dev_num_box.SelectedIndex).PadLeft(2, "0")
        End If
        curstr = ""
        dest_index = 0
        'Check to see if there are any multiple links.  If so, there probably
        'shouldn't be.
        multiple_link_list.Clear()
        ' Each key is the destination device index followed by the I/O index as decimal text, so
        ' device 2 with I/O 5 gives "25"; equal keys mean two sources share one destination.
        multiple_link_list.Add(dest_devnum_1.SelectedIndex.ToString + dest_io_1.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_2.SelectedIndex.ToString + dest_io_2.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_3.SelectedIndex.ToString + dest_io_3.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_4.SelectedIndex.ToString + dest_io_4.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_5.SelectedIndex.ToString + dest_io_5.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_6.SelectedIndex.ToString + dest_io_6.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_7.SelectedIndex.ToString + dest_io_7.SelectedIndex.ToString)
        multiple_link_list.Add(dest_devnum_8.SelectedIndex.ToString + dest_io_8.SelectedIndex.ToString)
        ' Compares each key with every later one, so the outer loop stops at the seventh entry and
        ' the inner loop covers the rest.
        For counter = 0 To 6
            curstr = CStr(multiple_link_list(counter))
            ' "00" is the key of a row with both boxes at index 0, and such rows may repeat
            ' freely.
            If curstr = "00" Then Continue For  'Skip empty fields
            For dest_index = counter + 1 To 7
                If curstr = multiple_link_list(dest_index) Then
                    ' The key is read back as the device index and its last digit, the I/O
                    ' index. For example, "103" shows as Device 9, I/O 11.
                    frmMain.CommsErr("You have two or more Source I/O points mapped to a single Destination I/O point: " & _
                        "Device" & Str(CInt(curstr.Substring(0, curstr.Length - 1)) - 1) & " I/O " & _
                        Str(CInt(curstr.Substring(curstr.Length - 1)) + 8), "DX80 UCT ERROR")
                    frmMain.showError()
                    frmMain.isCommunicating = False
                    Exit Sub
                End If
            Next
        Next

        'First check for nulls and spans which are out of range to the max
        'NOTE: NULL+SPAN < MIN or NULL+SPAN > MAX is actually an error condition
        For counter = 1 To 8
            ' Only points whose null control is enabled are checked, and the sum is tested against
            ' that control's own Minimum and Maximum.
            If CBool(null_list(counter - 1).Enabled) Then
                If CBool((null_list(counter - 1).Value + span_list(counter - 1).Value > null_list(counter - 1).Maximum) Or _
                        (null_list(counter - 1).Value + span_list(counter - 1).Value < null_list(counter - 1).Minimum)) Then
                    frmMain.CommsErr("Null and Span are out of range for I/O point " & counter.ToString, "DX80 UCT ERROR")
                    frmMain.showError()
                    frmMain.isCommunicating = False
                    Exit Sub
                End If
            End If
        Next
        'First, set up the destination links
        For counter = 1 To 8
            ' The frame body starts with the source point number as two hex digits, "01" to "08".
            dest_id = Hex(counter).PadLeft(2, "0")
            'First check to see if a valid entry exists; NOTE: NO DUAL I/O MAPPING
            If CBool((io_list(counter - 1).SelectedIndex = 0 And devnum_list(counter - 1).SelectedIndex <> 0) _
                Or (io_list(counter - 1).SelectedIndex <> 0 And devnum_list(counter - 1).SelectedIndex = 0)) Then
                frmMain.CommsErr("Invalid Entry.  Please enter valid Destination information for Source I/O Number" & Str(counter), "DX80 UCT ERROR")
                frmMain.isCommunicating = False
                frmMain.clearDisplay()
                Exit Sub
            End If
            ' Worked case: device index 3 with I/O index 2 gives device byte "02" and I/O byte
            ' "0A", since the I/O index is shifted up by 8 on every branch except index 0.
            If CBool(devnum_list(counter - 1).SelectedIndex = 1) Then
                'This is the case for DX80#1 I/O9-16
                dest_id = dest_id & Hex(100).PadLeft(2, "0")
                dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex + 8).PadLeft(2, "0")
            ElseIf CBool(devnum_list(counter - 1).SelectedIndex = 0) Then
                ' This is the case for DX71
                dest_id = dest_id & Hex(0).PadLeft(2, "0")
                dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex).PadLeft(2, "0")
            Else
                'This is the case of DX80#2-8 I/O1-16
                dest_id = dest_id & Hex(devnum_list(counter - 1).SelectedIndex - 1).PadLeft(2, "0")
                dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex + 8).PadLeft(2, "0")
            End If
            'Second, assign the destinations
            dest_id = msgstring & dest_id
            dest_id = frmMain.appendCRC(dest_id)
            ' On a failed exchange the send stops; frames already sent for earlier points stay
            ' written, because nothing here undoes them.
            If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                frmMain.isCommunicating = False
                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
                Exit Sub
            End If
            'NOTE: Must do destination link first to prevent null and span data from being written over
            dest_id = ""
            ' Register frames use the "41" command after the slave ID instead of the "64" link
            ' command.
            dest_id = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41"
            'Third, assign null and span (Datapoints to be updated)
            If devnum_list(counter - 1).SelectedIndex = 0 Then
            Else
                ' Device index 1 is addressed as "64", and higher indexes as the index minus one,
                ' matching the link frame above.
                If devnum_list(counter - 1).SelectedIndex = 1 Then
                    dest_id = dest_id & "640300"
                Else
                    dest_id = dest_id & Hex(devnum_list(counter - 1).SelectedIndex - 1).PadLeft(2, "0") & "0300"
                End If
                dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex + 8).PadLeft(2, "0")
                ' messagestr keeps the device-and-I/O prefix so that the offset and deadband
                ' frames further down can reuse it.
                messagestr = dest_id
                'Now, need to get destination info -- need to have units for destination
                'as well as source (this tells us inverted, unipolar)
                If dest_units_list(counter - 1).Enabled = True Then
                    ' The unit code comes from get_io_type_new; an empty result is treated as an
                    ' invalid unit and ends the send.
                    dest_id = dest_id & "10" 'Unit Type reg
                    Dim ret_type As String = get_io_type_new(counter)
                    If ret_type <> "" Then
                        dest_id = dest_id & ret_type
                    Else
                        frmMain.CommsErr("ERROR: On Source I/O point" & Str(counter) & ". '" & _
                            dest_units_list(counter - 1).Text & "' is not a valid destination unit type.", "DX80 UCT ERROR")
                        frmMain.isCommunicating = False
                        frmMain.showError()
                        Exit Sub
                    End If
                    dest_id = frmMain.appendCRC(dest_id)
                    If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                        frmMain.isCommunicating = False
                        frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End If
                End If
                ' The default output is written when its control is enabled or when its check box
                ' is ticked.
                If CBool(df_output_list(counter - 1).Enabled = True Or df_check_list(counter - 1).Checked = True) Then
                    dest_id = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41"
                    If devnum_list(counter - 1).SelectedIndex = 1 Then
                        dest_id = dest_id & "640300"
                    Else
                        dest_id = dest_id & Hex(devnum_list(counter - 1).SelectedIndex - 1).PadLeft(2, "0") & "0300"
                    End If
                    ' controlstr keeps the prefix without the I/O byte so the second byte write
                    ' can rebuild it.
                    controlstr = dest_id
                    dest_id = controlstr
                    dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex + 8).PadLeft(2, "0") & "16"
                    ' Both are cleared first, so a value left from an earlier point cannot turn
                    ' this one into "FFFF" below.
                    val = 0
                    uval = 0
                    'milliamp
                    ' A scaled value that does not fit, such as 20 mA on a 4-20 mA source, stops
                    ' the send with an error.
                    Try
                        ' Source tags 6 to 9 go through the signed Short path, which uses the raw
                        ' value; any other tag goes through the UShort path, which measures the
                        ' value from the control's Minimum. A product that does not fit either
                        ' type throws and is caught below.
                        If source_units_list(counter - 1).Tag = 6 Or source_units_list(counter - 1).Tag = 7 Or source_units_list(counter - 1).Tag = 8 Or source_units_list(counter - 1).Tag = 9 Then
                            val = df_output_list(counter - 1).Value * df_val_list(counter - 1)
                            high = Hex(val).PadLeft(4, "0")
                        Else
                            ' For example, a value 2 above Minimum with a factor of 1000 gives
                            ' 2000, which is "07D0".
                            uval = (df_output_list(counter - 1).Value - df_output_list(counter - 1).Minimum) * df_val_list(counter - 1)
                            high = Hex(uval).PadLeft(4, "0")
                        End If
                    Catch ex As Exception
                        frmMain.isCommunicating = False
                        frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End Try

                    ' A ticked check box forces "FFFF" whatever value was computed; a result of
                    ' exactly 65535 or -1 already yields "FFFF".
                    If CBool((uval >= &HFFFF Or val = -1) Or df_check_list(counter - 1).Checked) Then
                        high = "FFFF"
                    End If

                    ' The last two hex digits, the low-order byte, go to register "16", and the
                    ' first two go to register "17"; "07D0" sends "D0" and then "07".
                    lowbyte = high.Substring(2, 2)
                    highbyte = high.Substring(0, 2)

                    dest_id = dest_id + lowbyte
                    dest_id = frmMain.appendCRC(dest_id)
                    If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                        frmMain.isCommunicating = False
                        frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End If
                    dest_id = controlstr
                    dest_id = dest_id & Hex(io_list(counter - 1).SelectedIndex + 8).PadLeft(2, "0") & "17"
                    dest_id = dest_id + highbyte
                    dest_id = frmMain.appendCRC(dest_id)
                    If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                        frmMain.isCommunicating = False
                        frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End If
                End If
                'At this point, can do offset and deadband
                dest_id = ""
                ' Offset and deadband are written only when getDestUnitTruthVal accepts the unit
                ' code, which is looked up again here.
                If getDestUnitTruthVal(get_io_type_new(counter)) Then
                    Try
                        If CBool(null_list(counter - 1).Enabled) Then
                            dest_id = messagestr
                            dest_id = dest_id & "0B" 'Offset register
                            ' In the signed path an overflow throws to the outer Catch and ends
                            ' the send; in the unsigned path the inner Catch writes "FFFF"
                            ' instead.
                            If source_units_list(counter - 1).Tag = 6 Or source_units_list(counter - 1).Tag = 7 Or source_units_list(counter - 1).Tag = 8 Or source_units_list(counter - 1).Tag = 9 Then
                                val = null_list(counter - 1).Value * df_val_list(counter - 1) 'ONLY for MA 
                                val_str = Hex(val).PadLeft(4, "0")
                            Else
                                Try
                                    uval = (null_list(counter - 1).Value - null_list(counter - 1).Minimum) * df_val_list(counter - 1)
                                    val_str = Hex(uval).PadLeft(4, "0")
                                Catch ex As Exception
                                    val_str = "FFFF"
                                End Try
                            End If
                            low = val_str
                            ' Here the names are reversed from the default-output block: register
                            ' "0B" gets the first two hex digits and "0A" the last two, so "07D0"
                            ' sends "07" to 0B and then "D0" to 0A.
                            highbyte = low.Substring(2, 2)
                            lowbyte = low.Substring(0, 2)

                            dest_id = dest_id + lowbyte
                            dest_id = frmMain.appendCRC(dest_id)
                            If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                                frmMain.isCommunicating = False
                                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                frmMain.showError()
                                Exit Sub
                            End If
                            'Now do the second message
                            dest_id = messagestr
                            dest_id = dest_id & "0A"
                            dest_id = dest_id & highbyte
                            dest_id = frmMain.appendCRC(dest_id)
                            'Now send the second message
                            If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                                frmMain.isCommunicating = False
                                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                frmMain.showError()
                                Exit Sub
                            End If
                        End If
                    Catch ex As Exception
                        ' The error ends the send, as a failed exchange does.
                        frmMain.isCommunicating = False
                        frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End Try
                    'By here, offset is taken care of.
                    'Do deadband for current set only
                    dest_id = ""
                    Try
                        ' The deadband is scaled from the raw span value with no Minimum
                        ' subtracted, unlike the offset.
                        If CBool(span_list(counter - 1).Enabled) Then
                            dest_id = messagestr
                            dest_id = dest_id & "0D" 'Deadband register
                            If source_units_list(counter - 1).Tag = 6 Or source_units_list(counter - 1).Tag = 7 Or source_units_list(counter - 1).Tag = 8 Or source_units_list(counter - 1).Tag = 9 Then
                                val = span_list(counter - 1).Value * df_val_list(counter - 1)
                                val_str = Hex(val).PadLeft(4, "0")
                            Else
                                Try
                                    uval = span_list(counter - 1).Value * df_val_list(counter - 1)
                                    val_str = Hex(uval).PadLeft(4, "0")
                                Catch ex As Exception
                                    val_str = "FFFF"
                                End Try
                            End If
                            span_str = val_str
                            ' Register "0D" gets the first two hex digits and "0C" the last two,
                            ' in the same order as the offset.
                            dest_id = dest_id & span_str.Substring(0, 2)
                            dest_id = frmMain.appendCRC(dest_id)
                            If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                                frmMain.isCommunicating = False
                                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                frmMain.showError()
                                Exit Sub
                            End If

                            dest_id = messagestr
                            dest_id = dest_id & "0C" 'Deadband register
                            dest_id = dest_id & span_str.Substring(2, 2)
                            dest_id = frmMain.appendCRC(dest_id)
                            If frmMain.txrx(dest_id, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
                                frmMain.isCommunicating = False
                                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                frmMain.showError()
                                Exit Sub
                            End If
                        End If
                    Catch ex As Exception
                        frmMain.isCommunicating = False
                        frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                        frmMain.showError()
                        Exit Sub
                    End Try
                End If
                ' Cleared so that the next point's prefix is rebuilt from scratch.
                messagestr = ""
                Try
                    ' Each point with a non-zero destination adds 12, giving 96 after eight
                    ' points; if setting the value throws, it is set to 100 instead.
                    frmMain.progress_bar.Value = frmMain.progress_bar.Value + 12
                Catch ex As Exception
                    frmMain.progress_bar.Value = 100
                End Try
            End If
        Next
        ' The bar is shown at 100 when success is reported and then reset to 0 for the next
        ' operation.
        frmMain.isCommunicating = False
        frmMain.progress_bar.Value = 100
        frmMain.showSuccess()
        frmMain.progress_bar.Value = 0
    End Sub

End Class
