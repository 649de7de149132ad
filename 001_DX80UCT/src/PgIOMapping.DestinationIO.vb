' Reads one mapping row's destination and source settings from a device by building hex request
' strings, sending them through frmMain and passing each reply to this page's update routines.
' get_destination_routine drives the sequence for a 1-based row i: destination IO enabled, source
' IO enabled, source units and destination units, then null and span when
' destination_units_handler allows. Each request is the settings page's slave ID and "42", a
' device byte plus "0400", an IO byte and a register byte, with a CRC added by frmMain.appendCRC.
' frmMain.isCommunicating is raised at the start of the run; the read routines clear it on each
' failure or skip they detect, and the driver clears it after a complete run. The dest_io_N combo
' boxes forward selection changes to destination_device_handler with their row number.
Partial Public Class PgIOMapping

    'Private Global Variables

#Region " READ ROUTINES "
    ''' <summary>
    ''' Asks the destination device for the enabled flag of the row's destination IO (register byte
    ''' "01") and hands the reply to updateDestIOEnabled. i is the 1-based row, so every per-row
    ''' list is indexed with i - 1.
    ''' </summary>
    Private Function readDestIO(ByVal i As Integer) As Boolean
        'Destination Dev Num/IO#
        Dim tmp_string As String
        Dim tmp_message As New Message
        ' Request prefix is the slave ID as two hex digits followed by "42"; for example, slave ID
        ' 1 gives "0142".
        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"

        ' A row with no destination device selected (entry 0) or whose arrow is tagged red is
        ' skipped. Its units box is disabled and no request is sent.
        If (devnum_list.Item(i - 1).SelectedIndex = 0 _
            Or arrow_list.Item(i - 1).tag = "red") Then
            CType(dest_units_list(i - 1), ComboBox).Enabled = False
            frmMain.isCommunicating = False
            Return False
        End If

        '----->First 6 bytes of command<-----
        If devnum_list.Item(i - 1).SelectedIndex = 1 Then
            tmp_string &= "640400"
        Else
            ' Device entry 1 maps to device byte "64", and later entries map to entry - 1. For
            ' example, entry 3 gives Hex(2) padded to "02".
            tmp_string &= Hex(devnum_list.Item(i - 1).SelectedIndex - 1).PadLeft(2, "0"c) & "0400"
        End If
        '----->Next pair of bytes<-----
        tmp_string &= Hex(io_list.Item(i - 1).SelectedIndex + 8).PadLeft(2, "0"c) & "01"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)
        ' With slave 1, device entry 3 and IO entry 2 (2 + 8 = 0x0A), the request before CRC is
        ' "01420204000A01". The value 100 is passed unchanged to readDeviceEEPROM.
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)
        ' An invalid reply reports the device as not responding, clears the busy flag and switches
        ' frmMain to its error display, so get_destination_routine stops here.
        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.isCommunicating = False
            frmMain.showError()
            Return False
        End If

        '----->Invoke readOnly Method<-----
        updateDestIOEnabled(tmp_message.rxMessage)
        Return True

    End Function

    ''' <summary>
    ''' Reads the enabled flag (register "01") of the source side for row i and passes the reply to
    ''' updateSourceIOEnabled. Unlike the destination reads, the device byte comes from dev_num_box
    ''' and the IO byte is the row number itself, not an IO entry plus 8.
    ''' </summary>
    Private Function readSourceIOEnabled(ByVal i As Integer) As Boolean
        'Source Dev Num/IO#

        Dim tmp_string As String
        Dim tmp_message As New Message
        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"
        '----->First 6 bytes of command<-----
        If Me.dev_num_box.SelectedIndex = 0 Then
            tmp_string &= "640400"
        Else
            ' Here entry 0 means device byte "64", and other entries are used without subtracting
            ' one, so entry 2 gives "02".
            tmp_string &= Hex(Me.dev_num_box.SelectedIndex).PadLeft(2, "0"c) & "0400"
        End If
        '----->Next pair of bytes<-----
        tmp_string &= Hex(i).PadLeft(2, "0"c) & "01"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)
        ' For slave 1, dev_num_box entry 2 and row 3, the request before CRC is "01420204000301".
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If

        '----->Invoke readOnly Method<-----
        updateSourceIOEnabled(tmp_message.rxMessage)
        Return True
    End Function
    ''' <summary>
    ''' Reads register "10" of the source IO for row i and applies the returned code to both the
    ''' source units and the output units.
    ''' </summary>
    Private Function readSourceUnits(ByVal i As Integer) As Boolean
        'Source Dev Num/IO#
        Dim tmp_string As String
        Dim tmp_message As New Message
        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"
        '----->First 6 bytes of command<-----
        If Me.dev_num_box.SelectedIndex = 0 Then
            tmp_string &= "640400"
        Else
            tmp_string &= Hex(Me.dev_num_box.SelectedIndex).PadLeft(2, "0"c) & "0400"
        End If
        '----->Next pair of bytes<-----
        tmp_string &= Hex(i).PadLeft(2, "0"c) & "10"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '----->Invoke readOnly Method<-----
        set_source_units(CInt(Int("&H" & tmp_message.rxMessage.Substring(14, 2))))
        ' The same code goes to set_output_units, so the output units always follow the source
        ' units read here.
        set_output_units(CInt(Int("&H" & tmp_message.rxMessage.Substring(14, 2))))
        Return True
    End Function
    ''' <summary>
    ''' Reads register "10" of the row's destination IO and passes the code to set_dest_units. A
    ''' skip (no device, red arrow or IO entry 0) shows success but returns False, which ends
    ''' get_destination_routine before the progress update.
    ''' </summary>
    Private Function readDestUnits(ByVal i As Integer) As Boolean
        'Source Dev Num/IO#
        Dim tmp_string As String
        Dim tmp_message As New Message
        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"


        '----->DetermineFirst 6 bytes of command<-----
        If devnum_list.Item(i - 1).SelectedIndex = 0 Or arrow_list.Item(i - 1).tag = "red" Then
            CType(dest_units_list(i - 1), ComboBox).Enabled = False
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        ElseIf devnum_list.Item(i - 1).SelectedIndex = 1 Then
            tmp_string &= ("640400")
        Else
            tmp_string &= Hex(devnum_list.Item(i - 1).SelectedIndex - 1).PadLeft(2, "0"c) & "0400"
        End If

        ' IO entry 0 means no destination IO is chosen, so no request is built.
        If io_list.Item(i - 1).SelectedIndex = 0 Then
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        End If
        ' The IO byte is the IO entry plus 8; for example, entry 5 gives 13, written as "0D".
        tmp_string &= Hex(io_list.Item(i - 1).SelectedIndex + 8).PadLeft(2, "0"c)
        '----->Next pair of bytes<-----
        tmp_string &= "10"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '----->Invoke readOnly Method<-----
        set_dest_units(CInt(Int("&H" & tmp_message.rxMessage.Substring(14, 2))))
        Return True
    End Function

    ''' <summary>
    ''' Reads the null value as two single-byte reads from registers "0A" and "0B". It passes each
    ''' reply to updateNull with part number 1 or 2 and the zero-based row. The row's null box is
    ''' enabled before any check, so it stays enabled even when the read is skipped.
    ''' </summary>
    Private Function readNullVal(ByVal i As Integer) As Boolean

        Dim tmp_string, tmp_string1 As String
        Dim tmp_message As New Message
        null_list.Item(i - 1).Enabled = True

        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"
        '----->DetermineFirst 6 bytes of command<-----
        If devnum_list.Item(i - 1).SelectedIndex = 0 Or arrow_list.Item(i - 1).tag = "red" Then
            CType(dest_units_list(i - 1), ComboBox).Enabled = False
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        ElseIf devnum_list.Item(i - 1).SelectedIndex = 1 Then
            tmp_string &= ("640400")
        Else
            tmp_string &= Hex(devnum_list.Item(i - 1).SelectedIndex - 1).PadLeft(2, "0"c) & "0400"
        End If

        If io_list.Item(i - 1).SelectedIndex = 0 Then
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        End If
        '----->Determine Next pair of bytes<-----
        'We use the class io_list.selectedindex local public var to choose the io from which to read
        tmp_string &= Hex(io_list.Item(i - 1).SelectedIndex + 8).PadLeft(2, "0"c)
        '----->Append CRC and send message<-----
        tmp_string1 = tmp_string
        ' tmp_string1 keeps the request without register byte or CRC, so the second read can reuse
        ' the same prefix.
        tmp_string = tmp_string1
        tmp_string &= "0A"
        tmp_string = frmMain.appendCRC(tmp_string)
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)
        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '----->Invoke readOnly Method<-----
        updateNull(tmp_message.rxMessage, 1, i - 1)

        '------------------------------>Second Byte of Null<-------------------------
        tmp_string = tmp_string1
        ' The second read uses the saved prefix with register "0B". If this read fails, part 1 has
        ' already been applied by updateNull.
        tmp_string &= "0B"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)


        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '------->Update a second time<----------
        updateNull(tmp_message.rxMessage, 2, i - 1)
        Return True
    End Function
    ''' <summary>
    ''' Follows the same two-step pattern as readNullVal, with registers "0C" and "0D" feeding
    ''' updateSpan parts 1 and 2. The span box is enabled before the skip checks.
    ''' </summary>
    Private Function readSpanVal(ByVal i As Integer) As Boolean
        Dim tmp_string, tmp_string1 As String
        Dim tmp_message As New Message
        span_list.Item(i - 1).Enabled = True
        'Source Dev Num/IO#
        '----->Determine First 6 bytes of command<-----
        tmp_string = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "42"
        ' The skip rules match readDestUnits: no device or a red arrow disables the units box,
        ' shows success and sends nothing.
        If devnum_list.Item(i - 1).SelectedIndex = 0 Or arrow_list.Item(i - 1).tag = "red" Then
            CType(dest_units_list(i - 1), ComboBox).Enabled = False
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        ElseIf devnum_list.Item(i - 1).SelectedIndex = 1 Then
            tmp_string &= ("640400")
        Else
            tmp_string &= Hex(devnum_list.Item(i - 1).SelectedIndex - 1).PadLeft(2, "0"c) & "0400"
        End If
        '----->Determine Next pair of bytes<-----
        If io_list.Item(i - 1).SelectedIndex = 0 Then
            frmMain.showSuccess()
            frmMain.isCommunicating = False
            Return False
        End If
        ' The IO byte is built as in the other destination reads, the IO entry plus 8.
        tmp_string &= Hex(io_list.Item(i - 1).SelectedIndex + 8).PadLeft(2, "0"c)
        '----->Append CRC and send message<-----
        tmp_string1 = tmp_string
        tmp_string = tmp_string1
        tmp_string &= "0C"
        tmp_string = frmMain.appendCRC(tmp_string)
        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '----->Invoke readOnly Method<-----
        updateSpan(tmp_message.rxMessage, 1, i - 1)


        '===========================second byte of span============================
        tmp_string = tmp_string1
        ' The second span byte uses the saved prefix with register "0D"; part 1 is already applied
        ' if this read fails.
        tmp_string &= "0D"
        '----->Append CRC and send message<-----
        tmp_string = frmMain.appendCRC(tmp_string)

        tmp_message = frmMain.readDeviceEEPROM(tmp_string, 100)

        If tmp_message.isValid = False Then
            '----->No Response Error<-----
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & Me.dev_num_box.Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()
            Return False
        End If
        '----->Invoke readOnly Method<-----
        updateSpan(tmp_message.rxMessage, 2, i - 1)
        Return True
    End Function
#End Region

#Region " Get_Source_Routine. This is the  main routine used to navigate through all  internal routines<-------------------------------"
    ''' <summary>
    ''' Runs the full read for 1-based row i and stops at the first step that returns False. It
    ''' marks frmMain as communicating and stores i in global_current_index before any check or
    ''' request.
    ''' </summary>
    Public Function get_destination_routine(ByVal i As Integer) As Boolean
        frmMain.isCommunicating = True
        global_current_index = i
        'If destination is disabled then return
        If activeDeviceCheck(i) = False Then
            Return False
        End If

        '-------->Begin readDestIO<-----------
        If readDestIO(i) = False Then
            Return False
        End If
        ' dest_is_enabled is tested only after readDestIO, whose reply has gone through
        ' updateDestIOEnabled. A disabled destination ends the run with the busy flag cleared and
        ' nothing more read.
        If dest_is_enabled = False Then
            frmMain.isCommunicating = False
            Return False
        End If
        '---------->ReadSourceIOEnabled<----------
        If readSourceIOEnabled(i) = False Then
            Return False
        End If
        '------------->ReadSourceUnits<----------
        If readSourceUnits(i) = False Then
            Return False
        End If
        If readDestUnits(i) = False Then
            Return False
        End If
        '----->Update IODestination units<-----
        frmMain.progress_bar.Value = 50
        ' Null and span are read only when destination_units_handler returns True for the row;
        ' otherwise the run still ends with success.
        If destination_units_handler(i) = True Then
            If readNullVal(i) = False Then
                Return False
            End If
            If readSpanVal(i) = False Then
                Return False
            End If

        End If

        ' This point is reached only when every read performed succeeded; it clears the busy flag
        ' and shows success.
        frmMain.isCommunicating = False
        frmMain.showSuccess()
        Return True

    End Function
#End Region


#Region " Event Handlers for comboboxes"
    ''' <summary>
    ''' Forwards a change of row 1's destination IO to destination_device_handler. Any exception it
    ''' throws is caught and discarded, so the selection change itself never raises. The handlers
    ''' for dest_io_2 to dest_io_8 follow the same pattern with their own row numbers.
    ''' </summary>
    Private Sub dest_io_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_1.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(1)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub dest_io_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_2.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(2)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub dest_io_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_3.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(3)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub dest_io_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_4.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(4)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dest_io_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_5.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(5)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dest_io_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_6.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(6)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dest_io_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_7.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(7)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dest_io_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_io_8.SelectedIndexChanged
        '----->When the Destination IO is updated,<-----
        Try
            destination_device_handler(8)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dest_units_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dest_units_1.SelectedIndexChanged

    End Sub

#End Region


End Class
