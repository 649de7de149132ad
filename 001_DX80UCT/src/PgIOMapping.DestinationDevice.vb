' Handles a change of the destination device selection in one of the I/O-mapping rows. Each row is
' a set of controls held at the same position in parallel lists such as devnum_list, io_list,
' null_list and span_list, and row numbers are 1-based. The handler first resets and disables the
' row's null, span and unit controls. Then, depending on whether a device and an I/O point are
' both chosen, it either greys the row out or queries the device through get_destination_routine,
' showing progress and status on frmMain. activeDeviceCheck builds a one-register read request for
' the chosen device, sends it through frmMain.txrx and passes a valid reply to updateActiveDevice.
Partial Public Class PgIOMapping


    ''' <summary>
    ''' Takes a 1-based row number i, and every list access uses i - 1, so i must match a row that
    ''' exists in all the parallel lists.
    ''' </summary>
    Private Sub destination_device_handler(ByVal i As Integer)

        ' While _init_flag is set the handler does nothing at all, not even re-enabling the send
        ' controls below.
        If _init_flag Then
            Return
        End If

        ' Re-enables sending and the device number box whenever no transfer is running, before
        ' either early return can skip it.
        If frmMain.isCommunicating = False Then
            btnSendIOLinking.Enabled = True
            dev_num_box.Enabled = True
        End If


        ' When frmMain reports isInitialized the handler stops here, after the button re-enable
        ' but before any row is reset or queried.
        If frmMain.isInitialized Then
            Return
        End If


        Try

            'set values to zero and disable before the next query
            Try
                ' Assigning 0 can throw if the control's range excludes it; the catch falls back
                ' to Minimum so the reset still lands on an allowed value.
                null_list(i - 1).Value = 0
            Catch ex As Exception
                null_list(i - 1).Value = null_list(i - 1).Minimum
            End Try

            Try
                span_list(i - 1).Value = 0
            Catch ex As Exception
                span_list(i - 1).Value = span_list(i - 1).Minimum
            End Try

            null_list(i - 1).Enabled = False
            span_list(i - 1).Enabled = False

            'reset units to disabled
            span_units_list(i - 1).Text = "--"
            null_units_list(i - 1).Text = "--"
            dest_units_list(i - 1).Text = "None"
            dest_units_list(i - 1).Enabled = False

            'turn things off if the device number = 0
            If devnum_list(i - 1).SelectedIndex = 0 Then

                'set image to gray and disable combo boxes
                arrow_list(i - 1).Image = My.Resources.Arrow_gray
                ' The Tag mirrors the arrow colour as text; the query path below tests Tag, not
                ' Image, to decide which settings stay enabled.
                arrow_list(i - 1).Tag = "gray"

                ' Item 0 is the none choice, so clearing the device also clears the I/O point and
                ' keeps the row consistent.
                io_list(i - 1).Text = io_list(i - 1).Items(0) 'reset the I/O destination box
                io_list(i - 1).Enabled = False

                'reset default values and disable buttons
                Try
                    null_list(i - 1).Value = 0
                Catch ex As Exception
                    null_list(i - 1).Value = null_list(i - 1).Minimum
                End Try

                Try
                    span_list(i - 1).Value = 0
                Catch ex As Exception
                    span_list(i - 1).Value = span_list(i - 1).Minimum
                End Try

                null_list(i - 1).Enabled = False
                span_list(i - 1).Enabled = False

                span_units_list(i - 1).Text = "--"
                null_units_list(i - 1).Text = "--"
                df_units_list(i - 1).Text = "--"


                ' The df controls are reset only in the two greyed-out branches, not in the shared
                ' reset at the top.
                df_output_list(i - 1).Enabled = False

                'may cause error rarely, catch that
                Try
                    df_output_list(i - 1).Value = 0
                Catch ex As Exception
                    df_output_list(i - 1).Value = df_output_list(i - 1).Minimum
                End Try

                df_check_list(i - 1).Checked = False
                df_check_list(i - 1).Enabled = False

            Else 'if devnum != 0
                io_list(i - 1).Enabled = True


                'reset defaults
                If io_list(i - 1).SelectedIndex = 0 Then 'set io to none


                    'set image to gray and disable combo boxes
                    arrow_list(i - 1).Image = My.Resources.Arrow_gray
                    arrow_list(i - 1).Tag = "gray"

                    'return to defaults
                    Try
                        null_list(i - 1).Value = 0
                    Catch ex As Exception
                        null_list(i - 1).Value = null_list(i - 1).Minimum
                    End Try

                    Try
                        span_list(i - 1).Value = 0
                    Catch ex As Exception
                        span_list(i - 1).Value = span_list(i - 1).Minimum
                    End Try

                    null_list(i - 1).Enabled = False
                    span_list(i - 1).Enabled = False

                    span_units_list(i - 1).Text = "--"
                    null_units_list(i - 1).Text = "--"
                    df_units_list(i - 1).Text = "--"

                    df_output_list(i - 1).Enabled = False

                    Try
                        df_output_list(i - 1).Value = 0
                    Catch ex As Exception
                        df_output_list(i - 1).Value = df_output_list(i - 1).Minimum
                    End Try


                    df_check_list(i - 1).Checked = False
                    df_check_list(i - 1).Enabled = False

                Else 'if io != none
                    dest_units_list(i - 1).Enabled = True 'enable the dest unit combobox before an error can occur

                    ' A running transfer blocks a new query; the row keeps its enabled unit box
                    ' but no request is sent.
                    If frmMain.isCommunicating Then
                        Return
                    End If

                    global_current_index = i

                    ' SelectedIndex is -1 when nothing is selected, and that value reaches this
                    ' branch because only 0 was tested above, so this check stops such a row
                    ' before any request.
                    If Not (
                               devnum_list(i - 1).SelectedIndex > 0 And
                               io_list(i - 1).SelectedIndex > 0
                           ) Then
                        Return 'Cease function at this point until both devnum and io are > 0
                    End If

                    'starting communication, show send/get animation
                    frmMain.showSendingGet()

                    'disable stuff
                    devnum_list(i - 1).Enabled = False
                    ' Both selectors stay locked for the whole query, and progress starts at 25
                    ' before the request.
                    io_list(i - 1).Enabled = False
                    frmMain.progress_bar.Value = 25

                    ' On failure the selectors and send controls are unlocked here, because the
                    ' success path below that normally re-enables them is skipped.
                    If Not get_destination_routine(i) Then

                        'error handling
                        devnum_list(i - 1).Enabled = True
                        io_list(i - 1).Enabled = True
                        btnSendIOLinking.Enabled = True
                        dev_num_box.Enabled = True

                        frmMain.showError()
                        Return
                    End If

                    devnum_list(i - 1).Enabled = True
                    io_list(i - 1).Enabled = True

                    'disable the settings if the arrow is red
                    If arrow_list(i - 1).Tag = "red" Then
                        ' A red Tag after the query keeps the unit, null and span controls
                        ' disabled; otherwise only the unit box is enabled, and null and span stay
                        ' disabled from the reset above.
                        dest_units_list(i - 1).Enabled = False
                        null_list(i - 1).Enabled = False
                        span_list(i - 1).Enabled = False
                    Else
                        dest_units_list(i - 1).Enabled = True
                    End If

                    frmMain.progress_bar.Value = 100


                    If frmMain.isCommunicating = False Then
                        btnSendIOLinking.Enabled = True
                        dev_num_box.Enabled = True
                    End If

                    frmMain.showSuccess()
                End If 'if io = none
            End If 'if devnum = none

        Catch ex As Exception
            ' Any exception in the reset or query path is reported as a communication error
            ' instead of reaching the event handler.
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' Each of these handlers forwards its own combo box to the matching 1-based row; their empty
    ''' catches discard anything the shared handler lets escape.
    ''' </summary>
    Private Sub dest_devnum_1_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_1.SelectedIndexChanged
        Try
            destination_device_handler(1)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_2_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_2.SelectedIndexChanged
        Try
            destination_device_handler(2)
        Catch ex As Exception
            
        End Try
    End Sub
    Private Sub dest_devnum_3_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_3.SelectedIndexChanged
        Try
            destination_device_handler(3)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_4_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_4.SelectedIndexChanged
        Try
            destination_device_handler(4)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_5_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_5.SelectedIndexChanged
        Try
            destination_device_handler(5)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_6_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_6.SelectedIndexChanged
        Try
            destination_device_handler(6)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_7_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_7.SelectedIndexChanged
        Try
            destination_device_handler(7)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dest_devnum_8_SelectedIndexChanged(ByVal sender As Object,
                                                   ByVal e As System.EventArgs) Handles dest_devnum_8.SelectedIndexChanged
        Try
            destination_device_handler(8)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns False after reporting the device as not responding; on a valid reply it hands the
    ''' received message to updateActiveDevice and returns True.
    ''' </summary>
    Private Function activeDeviceCheck(ByVal i As Integer) As Boolean

        Dim txrx As New Message

        ' The request is built as a hex string: the slave ID padded to two digits, then function
        ' code 03.
        Dim msg As String = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "03"
        ' The register address steps by 16 per device and adds 7, counting from device index 1;
        ' for example SelectedIndex 3 gives (2*16)+7 = 39, written as 0027.
        msg &= Hex(((devnum_list(i - 1).SelectedIndex - 1) * 16) + 7).PadLeft(4, "0")
        ' Asks for a count of one register.
        msg &= "0001"


        ' The CRC is appended to the finished hex string, so every field must already be in place.
        msg = frmMain.appendCRC(msg)

        txrx = frmMain.txrx(msg, My.Settings.txrxRetryCount, False, False, "")

        If Not txrx.isValid Then

            'exit and comm error
            frmMain.isCommunicating = False
            frmMain.CommsErr("Device: " & devnum_list(i - 1).Text & " is not responding.", "DX80 UCT ERROR")
            frmMain.showError()

            Return False
        End If

        updateActiveDevice(txrx.rxMessage)

        Return True
    End Function


End Class
