' Loads the I/O mapping settings for a range of I/O points on the device chosen in dev_num_box
' into the page's per-row control lists. get_device_info first blanks and disables rows
' start_index..stop_index. It then sends, for each I/O, a series of CRC-appended hex commands
' through frmMain.readDeviceEEPROM or frmMain.txrx and hands each reply to an update helper. Later
' steps branch on row state read after earlier replies are applied (devnum_list, io_list,
' arrow_list tags, dest_is_enabled), so the order of reads within one I/O matters.
' frmMain.isCommunicating is set True at the start and set False again before each Return or Exit
' Sub and at the end.
Partial Public Class PgIOMapping

#Region "Methods"

    ''' <summary>
    ''' start_index and stop_index are 1-based I/O numbers, while every row list is zero-based. The
    ''' reset loop therefore runs j from start_index-1 to stop_index-1, and the read loop uses i-1
    ''' to reach row i's controls. Any failed read stops the whole method, and rows after that I/O
    ''' keep their reset state.
    ''' </summary>
    Private Sub get_device_info(ByVal start_index As Integer, ByVal stop_index As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim command As String = ""
        ' Prefix for the off_r request built per I/O: the slave ID as two hex digits plus "65",
        ' e.g. slave ID 1 gives "0165". The device byte is appended below, once dev_num_box has
        ' been checked.
        Dim temp_com As String = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "65"
        Dim off_r As String = ""
        Dim dev_r As String
        Dim msg As Message

        ' Raised before any row or bus activity; each exit path below clears it again by hand,
        ' because nothing else here resets it.
        frmMain.isCommunicating = True

        ' Blanks every requested row before any reads, so an I/O that is skipped or aborted later
        ' never shows values left over from an earlier device.
        For j = start_index - 1 To stop_index - 1
            frmMain.showInit()
            ' These resets share one Try, so a failure reports an error through CommsErr and skips
            ' the rest of that block, but the loop still goes on to the next row.
            Try
                source_units_list(j).Text = "None"
                devnum_list(j).SelectedIndex = 0
                io_list(j).SelectedIndex = 0
                dest_units_list(j).Text = "None"
                null_list(j).Enabled = False
                null_units_list(j).Text = "--"
            Catch ex As Exception
                frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
            End Try
            ' If 0 lies outside the control's allowed range the assignment throws, so the row
            ' falls back to its Minimum instead; the same pattern is used for span and df_output.
            Try
                null_list(j).Value = 0
            Catch ex As Exception
                null_list(j).Value = null_list(j).Minimum
            End Try
            Try
                span_list(j).Value = 0
            Catch ex As Exception
                span_list(j).Value = span_list(j).Minimum
            End Try


            span_list(j).Enabled = False
            span_units_list(j).Text = "--"

            ' The Tag string tracks the arrow colour because later code compares Tags ("red",
            ' "green"), not images.
            arrow_list(j).Image = My.Resources.Arrow_gray
            arrow_list(j).Tag = "gray"

            dest_units_list(j).Enabled = False
            devnum_list(j).Enabled = False
            io_list(j).Enabled = False

            Try
                df_output_list(j).Value = 0
            Catch ex As Exception
                df_output_list(j).Value = df_output_list(j).Minimum
            End Try

            df_output_list(j).Enabled = False
            df_units_list(j).Text = "--"
            df_check_list(j).Checked = False 'not df by default
            df_check_list(j).Enabled = False 'prevent user from making it df

            ' Each reset row adds 12. Once the total would pass the bar's range, the setter throws
            ' and the bar is pinned at 100.
            Try
                frmMain.progress_bar.Value += 12
            Catch ex As Exception
                frmMain.progress_bar.Value = 100
            End Try

        Next

        frmMain.clearDisplay()
        frmMain.showSendingGet()

        ' All eight source labels and destination device boxes are updated whatever the requested
        ' range is.
        lblSourceDevNum1.Text = dev_num_box.Text
        lblSourceDevNum2.Text = dev_num_box.Text
        lblSourceDevNum3.Text = dev_num_box.Text
        lblSourceDevNum4.Text = dev_num_box.Text
        lblSourceDevNum5.Text = dev_num_box.Text
        lblSourceDevNum6.Text = dev_num_box.Text
        lblSourceDevNum7.Text = dev_num_box.Text
        lblSourceDevNum8.Text = dev_num_box.Text

        dest_devnum_1.Enabled = True
        dest_devnum_2.Enabled = True
        dest_devnum_3.Enabled = True
        dest_devnum_4.Enabled = True
        dest_devnum_5.Enabled = True
        dest_devnum_6.Enabled = True
        dest_devnum_7.Enabled = True
        dest_devnum_8.Enabled = True


        command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "65"

        ' This check comes after the rows are reset, so an empty selection leaves the requested
        ' rows blank and disabled when the method returns.
        If dev_num_box.Text <> "" Then
            If dev_num_box.SelectedIndex = 0 Then
                ' dev_num_box index 0 maps to the device byte "64". Any other index is used as its
                ' own hex value, e.g. index 5 gives "05" and index 12 gives "0C". The same mapping
                ' is repeated in each per-I/O command below.
                temp_com &= "64"
            Else
                temp_com &= Conversion.Hex(dev_num_box.SelectedIndex).PadLeft(2, "0")
            End If
        Else
            'print warning that source device number isn't set
            frmMain.CommsErr("You must first select a Source Device Number.", "DX80 UCT ERROR")
            frmMain.clearDisplay()
            frmMain.isCommunicating = False
            Return
        End If

        ' i is the 1-based I/O number; it is also sent as a two-hex-digit byte and stored in
        ' global_current_index for code that reads it later in this loop.
        For i = start_index To stop_index
            global_current_index = i 'this is the current I/O on the DX80 dev selected

            'Progress bar
            Try
                frmMain.progress_bar.Value += 12
            Catch ex As Exception
                frmMain.progress_bar.Value = 100
            End Try

            ' Example with slave ID 1, device index 3 and I/O 2: "01" & "42" & "03" & "0400" &
            ' "02" & "01" gives "01420304000201", which then gets its CRC appended.
            command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42"

            If dev_num_box.SelectedIndex = 0 Then
                command &= "640400"
            Else
                command &= Conversion.Hex(dev_num_box.SelectedIndex).PadLeft(2, "0") + "0400"
            End If
            command &= Conversion.Hex(i).PadLeft(2, "0") + "01"
            command = frmMain.appendCRC(command)
            ' Only the validity of this reply is used here; its content is ignored, and off_r is
            ' built only after it succeeds.
            msg = frmMain.readDeviceEEPROM(command, 100)

            If msg.isValid = False Then
                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                frmMain.isCommunicating = False
                frmMain.showError()
                Exit Sub
            Else
                ' Continuing the example, "016503" & "02" gives "01650302".
                off_r = temp_com & Conversion.Hex(i).PadLeft(2, "0")
            End If

            off_r = frmMain.appendCRC(off_r)

            ' Unlike the "42" reads, which go through readDeviceEEPROM with a fixed 100, this
            ' request goes through txrx with the configured retry count. Its reply is the one
            ' handed to updateIOLinking.
            msg = frmMain.txrx(off_r, My.Settings.txrxRetryCount, False, False, "")

            If msg.isValid = False Then
                frmMain.isCommunicating = False
                frmMain.showError()
                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            Else
                updateIOLinking(msg.rxMessage)
            End If

            'read if i/o or no, its the register after
            command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42"

            If dev_num_box.SelectedIndex = 0 Then
                command &= "640400"
            Else
                command &= Conversion.Hex(dev_num_box.SelectedIndex).PadLeft(2, "0") + "0400"
            End If

            command &= Conversion.Hex(i).PadLeft(2, "0") + "01"
            command = frmMain.appendCRC(command)
            ' Same "01" request as the first read of this I/O, sent again; this time the reply
            ' goes to updateSourceIOEnabled.
            msg = frmMain.readDeviceEEPROM(command, 100)

            If msg.isValid = False Then
                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                frmMain.isCommunicating = False
                frmMain.showError()
                Exit Sub
            Else
                updateSourceIOEnabled(msg.rxMessage) 'setsource ios
            End If

            command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42"

            If dev_num_box.SelectedIndex = 0 Then
                command &= "640400"
            Else
                command &= Conversion.Hex(dev_num_box.SelectedIndex).PadLeft(2, "0") + "0400"
            End If

            dev_r = command
            ' Suffix "10" instead of "01"; the reply carries the units byte read just below.
            command &= Conversion.Hex(i).PadLeft(2, "0") + "10"
            command = frmMain.appendCRC(command)
            msg = frmMain.readDeviceEEPROM(command, 100)

            If msg.isValid = False Then
                frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                frmMain.isCommunicating = False
                frmMain.showError()
                Exit Sub
            Else
                ' Characters 14–15 of the reply are parsed as one hex byte, e.g. "0A" gives 10.
                ' That one value sets both the source units and the output units.
                set_source_units(Int("&H" & msg.rxMessage.Substring(14, 2)))
                set_output_units(Int("&H" & msg.rxMessage.Substring(14, 2)))
            End If

            'GET DESTDEV ADDR

            If devnum_list(i - 1).SelectedIndex > 0 Then
                ' Runs only when the row has a destination device index above 0. The
                ' four-hex-digit address is (index-1)*16+7, e.g. index 3 gives 2*16+7 = 39, sent
                ' as "0027", so the command becomes "01030027" & "0001" before the CRC.
                command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "03"
                command &= Conversion.Hex(((devnum_list(i - 1).SelectedIndex - 1) * 16) + 7).PadLeft(4, "0")
                command &= "0001"
                command = frmMain.appendCRC(command)

                msg = frmMain.txrx(command, My.Settings.txrxRetryCount, False, False, "")

                If msg.isValid = False Then
                    off_r = ""
                    frmMain.isCommunicating = False
                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                    frmMain.showError()
                    Exit Sub
                Else
                    updateActiveDevice(msg.rxMessage)
                End If
            End If

            command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42"
            ' Index 0 or a red arrow skips every destination read for this I/O. Only the
            ' destination units are disabled and df_units shows "--".
            If (devnum_list(i - 1).SelectedIndex = 0) Or (arrow_list(i - 1).tag = "red") Then
                dest_units_list(i - 1).Enabled = False
                df_units_list(i - 1).Text = "--"

            Else

                ' Here the device byte is offset by one compared with dev_num_box: index 1 gives
                ' "64" and index n>1 gives hex(n-1), e.g. index 4 gives "03". This is because
                ' index 0 in devnum_list is the skip case above.
                If devnum_list(i - 1).SelectedIndex = 1 Then
                    command &= "640400"
                Else
                    command &= Conversion.Hex(devnum_list(i - 1).SelectedIndex - 1).PadLeft(2, "0") + "0400"
                End If

                ' Register byte is the io_list index plus 8, e.g. index 2 gives "0A". dev_r keeps
                ' the request without its suffix, so the default-value reads below reuse it with
                ' different suffixes.
                command &= Conversion.Hex(io_list(i - 1).SelectedIndex + 8).PadLeft(2, "0")
                dev_r = command
                command &= "01"
                command = frmMain.appendCRC(command)
                msg = frmMain.readDeviceEEPROM(command, 100)

                If msg.isValid = False Then
                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                    frmMain.isCommunicating = False
                    frmMain.showError()
                    Exit Sub
                Else
                    updateDestIOEnabled(msg.rxMessage)
                End If

                ' dest_is_enabled is read after updateDestIOEnabled has handled this reply. When
                ' it is off, a green arrow turns yellow, other tags stay as they are, and the
                ' default, null and span reads are skipped.
                If dest_is_enabled = False Then
                    If arrow_list(global_current_index - 1).Tag = "green" Then
                        'destination has just been turned OFF
                        'Return arrow to yellow
                        arrow_list(global_current_index - 1).Image = My.Resources.Arrow_yellow
                        arrow_list(global_current_index - 1).Tag = "yellow"
                    End If
                Else

                    ' Suffix "16" reads the default value passed as kind 1 (integer); "17" below
                    ' reads kind 2 (float).
                    command = dev_r
                    command &= "16"
                    command = frmMain.appendCRC(command)
                    msg = frmMain.readDeviceEEPROM(command, 100)

                    If msg.isValid = False Then
                        frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.isCommunicating = False
                        frmMain.showError()
                        Exit Sub
                    Else
                        updateDefaultValue(msg.rxMessage, 1) '#### INTEGER VALUE
                    End If

                    command = dev_r
                    command &= "17"
                    command = frmMain.appendCRC(command)
                    msg = frmMain.readDeviceEEPROM(command, 100)
                    If msg.isValid = False Then
                        frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                        frmMain.isCommunicating = False
                        frmMain.showError()
                        Exit Sub
                    Else
                        updateDefaultValue(msg.rxMessage, 2) '#### FLOAT VALUE
                    End If

                    'check dest units for null & span
                    command = Conversion.Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") + "42"
                    ' Repeats the device and arrow check and rebuilds the same device byte before
                    ' reading the destination units.
                    If (devnum_list(i - 1).SelectedIndex = 0) Or (arrow_list(i - 1).tag = "red") Then
                        dest_units_list(i - 1).Enabled = False
                    Else

                        If devnum_list(i - 1).SelectedIndex = 1 Then
                            command &= "640400"
                        Else
                            command &= Conversion.Hex(devnum_list(i - 1).SelectedIndex - 1).PadLeft(2, "0") + "0400"
                        End If
                        If io_list(i - 1).SelectedIndex = 0 Then 'if is DI then dont get dest units
                            ' GoTo jumps to the label just before Next. The row's units, null and
                            ' span stay as reset, and the loop moves on to the next I/O.
                            GoTo next_io
                        End If
                        command &= Conversion.Hex(io_list(i - 1).SelectedIndex + 8).PadLeft(2, "0")
                        dev_r = command

                        'get null/null units
                        command &= "10"   ' 0A/0B/0C/0D
                        command = frmMain.appendCRC(command)
                        msg = frmMain.readDeviceEEPROM(command, 100)

                        If msg.isValid = False Then
                            frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                            frmMain.isCommunicating = False
                            frmMain.showError()
                            Exit Sub
                        Else

                            ' The units byte comes from reply characters 14–15, as for the source.
                            ' destination_units_handler receives the 1-based i, and only a True
                            ' result enables and loads null and span.
                            set_dest_units(Int("&H" & msg.rxMessage.Substring(14, 2)))

                            'enable/get data only if SI devnum !=0 else reset
                            If destination_units_handler(i) = True Then

                                'get null
                                null_list(i - 1).Enabled = True

                                ' The four reads reuse dev_r: "0A" and "0B" give null as integer
                                ' and float, "0C" and "0D" give span as integer and float. All of
                                ' them are written to row i-1.
                                command = dev_r
                                command &= "0A"
                                command = frmMain.appendCRC(command)
                                msg = frmMain.readDeviceEEPROM(command, 100)
                                If msg.isValid = False Then
                                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                    frmMain.isCommunicating = False
                                    frmMain.showError()
                                    Exit Sub
                                Else
                                    updateNull(msg.rxMessage, 1, i - 1) '#### INT
                                End If

                                command = dev_r
                                command &= "0B"
                                command = frmMain.appendCRC(command)
                                msg = frmMain.readDeviceEEPROM(command, 100)
                                If msg.isValid = False Then
                                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                    frmMain.isCommunicating = False
                                    frmMain.showError()
                                    Exit Sub
                                Else
                                    updateNull(msg.rxMessage, 2, i - 1) '#### FLOAT
                                End If


                                'get span
                                span_list(i - 1).Enabled = True

                                command = dev_r
                                command &= "0C"
                                command = frmMain.appendCRC(command)
                                msg = frmMain.readDeviceEEPROM(command, 100)
                                If msg.isValid = False Then
                                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                    frmMain.isCommunicating = False
                                    frmMain.showError()
                                    Exit Sub
                                Else
                                    updateSpan(msg.rxMessage, 1, i - 1) '#### INT
                                End If

                                command = dev_r
                                command &= "0D"
                                command = frmMain.appendCRC(command)
                                msg = frmMain.readDeviceEEPROM(command, 100)
                                If msg.isValid = False Then
                                    frmMain.CommsErr("Device: " & dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
                                    frmMain.isCommunicating = False
                                    frmMain.showError()
                                    Exit Sub
                                Else
                                    updateSpan(msg.rxMessage, 2, i - 1) '#### FLOAT
                                End If

                            End If
                        End If 'valid 

                    End If 'devnum1?
                End If 'arrowred?-no endif
            End If
next_io:
        Next

        ' Reached only when every requested I/O finished without a failed reply. The progress bar
        ' is forced to 100, whatever the increments left it at.
        frmMain.isCommunicating = False
        frmMain.progress_bar.Value = 100
        frmMain.showSuccess()

    End Sub

#End Region

End Class
