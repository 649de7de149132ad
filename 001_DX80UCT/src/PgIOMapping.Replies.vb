' Decodes hex-text replies from a device and writes the values into the I/O mapping page's per-row
' controls. Each handler reads two-character hex fields at fixed offsets of Buffer: the data byte
' at offset 14, and the device and link fields at 6, 8 and 10. It updates the row given by the
' 1-based global_current_index, except the linking reply, which names its own row. Span, null and
' default values are 16-bit and arrive in two calls. Index 1 saves the low byte in the shared
' _tDefaultVal, and index 2 joins it with the high byte, so each index-2 call must follow its own
' index-1 call with no other handler overwriting _tDefaultVal in between. Scaled values are
' divided by the row's df_val_list factor, and units tagged 6 to 9 are read as signed.
Partial Public Class PgIOMapping

    'private array lists accessible within the class

    Private Sub dev_num_box_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dev_num_box.SelectedIndexChanged
        ' Both controls stay disabled while get_device_info(1, 8) runs, so no linking can be sent
        ' and no other device picked until it returns.
        btnSendIOLinking.Enabled = False
        dev_num_box.Enabled = False
        _init_flag = False 'Don't let the io mapping result change devnum box index
        get_device_info(1, 8)
        btnSendIOLinking.Enabled = True
        dev_num_box.Enabled = True
    End Sub

    Private Sub updateSourceIOEnabled(ByVal Buffer As String)
        Dim source_low As UInt16

        ' Characters 14-15 hold one hex byte. Zero only blanks the default-units text and leaves
        ' the source controls as they were.
        source_low = CUShort(Int("&H" & Buffer.Substring(14, 2)))
        If source_low = 0 Then
            'Link does not exist
            df_units_list(global_current_index - 1).Text = "--"
        Else
            source_units_list(global_current_index - 1).Enabled = True
            source_device_list(global_current_index - 1).Enabled = True
        End If
    End Sub

    Private Sub updateSpan(ByVal Buffer As String, ByVal spanIndex As Integer, ByVal currentSpanIndex As Integer)
        Dim source_low As UInt16
        Dim source_high As Short

        source_low = CUShort(Int("&H" & Buffer.Substring(14, 2)))
        ' The same byte is kept twice, unsigned for plain units and as a Short, so that after the
        ' shift a high byte of 0x80 or more yields a negative value.
        source_high = CShort(Int("&H" & Buffer.Substring(14, 2)))


        ' Call with index 1 first, which saves the low byte, then index 2 with the high byte. For
        ' example, replies 0x34 then 0x12 give (0x12 << 8) + 0x34 = 4660.
        If spanIndex = 1 Then
             _tDefaultVal = source_low
        ElseIf spanIndex = 2 Then
            source_low = source_low << 8
            source_low = source_low + (_tDefaultVal)
            source_high = source_high << 8
            source_high = source_high + (_tDefaultVal)
            Try
                ' Tags 6 to 9 take the signed reading and all others the unsigned one. Either is
                ' divided by the row's df_val_list factor, so 4660 with a factor of 10 gives 466.
                If source_units_list(global_current_index - 1).Tag = 6 Or source_units_list(global_current_index - 1).Tag = 7 Or _
                                    source_units_list(global_current_index - 1).Tag = 8 Or source_units_list(global_current_index - 1).Tag = 9 Then
                    span_list(currentSpanIndex).Value = (source_high / df_val_list(global_current_index - 1))
                Else
                    span_list(currentSpanIndex).Value = (source_low / df_val_list(global_current_index - 1))
                End If
            Catch ex As Exception
                ' Any failure in the conversion or in setting Value, such as a result outside the
                ' control's range, leaves the span at its minimum.
                span_list(currentSpanIndex).Value = span_list(currentSpanIndex).Minimum
            End Try
        End If
        Return

    End Sub

    Private Sub updateNull(ByVal Buffer As String, ByVal nullIndex As Integer, ByVal currentNullIndex As Integer)
        Dim source_low As UInt16
        Dim source_high As Short

        source_low = CUShort(Int("&H" & Buffer.Substring(14, 2)))
        source_high = CShort(Int("&H" & Buffer.Substring(14, 2)))

        ' Same two-call byte pairing through _tDefaultVal as updateSpan.
        If nullIndex = 1 Then
            _tDefaultVal = source_low
        ElseIf nullIndex = 2 Then
            source_low = source_low << 8
            source_low = source_low + (_tDefaultVal)
            source_high = source_high << 8
            source_high = source_high + (_tDefaultVal)
            Try
                If source_units_list(global_current_index - 1).Tag = 6 Or source_units_list(global_current_index - 1).Tag = 7 Or _
                    source_units_list(global_current_index - 1).Tag = 8 Or source_units_list(global_current_index - 1).Tag = 9 Then
                    null_list(currentNullIndex).Value = (source_high / df_val_list(global_current_index - 1))
                Else
                    ' For unsigned units the raw count is an offset from the control's minimum,
                    ' since (raw + Minimum*df)/df equals raw/df + Minimum. For example, raw 100,
                    ' factor 10 and minimum -5 give 5.
                    null_list(currentNullIndex).Value = (source_low + (null_list(currentNullIndex).Minimum * df_val_list(global_current_index - 1))) / df_val_list(global_current_index - 1)
                End If


            Catch ex As Exception
                ' Any failure falls back to the control's minimum.
                null_list(currentNullIndex).Value = null_list(currentNullIndex).Minimum
            End Try

        End If

        Return
    End Sub

    Private Sub updateDefaultValue(ByVal Buffer As String, ByVal defaultIndex As Integer)
        Dim source_low As UInt16
        Dim source_high As Short

        source_low = CUShort(Int("&H" & Buffer.Substring(14, 2)))
        source_high = CShort(Int("&H" & Buffer.Substring(14, 2)))

        If defaultIndex = 1 Then
            _tDefaultVal = source_low
        ElseIf defaultIndex = 2 Then
            source_low = source_low << 8
            source_low = source_low + (_tDefaultVal)
            source_high = source_high << 8
            source_high = source_high + (_tDefaultVal)

            ' The checkbox is enabled once the full value is known. 65535 here means both received
            ' bytes were 0xFF.
            df_check_list(global_current_index - 1).Enabled = True
            If source_low = 65535 Then  'Default value is disabled
                df_output_list(global_current_index - 1).Enabled = False
                df_check_list(global_current_index - 1).Checked = True
            Else
                df_output_list(global_current_index - 1).Enabled = True
                Try
                    If source_units_list(global_current_index - 1).Tag = 6 Or source_units_list(global_current_index - 1).Tag = 7 Or _
                                        source_units_list(global_current_index - 1).Tag = 8 Or source_units_list(global_current_index - 1).Tag = 9 Then
                        df_output_list(global_current_index - 1).Value = (source_high / df_val_list(global_current_index - 1))
                    Else
                        ' Same offset-from-minimum scaling as the null value in updateNull.
                        df_output_list(global_current_index - 1).Value = (source_low + (df_output_list(global_current_index - 1).Minimum * df_val_list(global_current_index - 1))) / df_val_list(global_current_index - 1)
                    End If
                Catch ex As Exception
                    df_output_list(global_current_index - 1).Value = df_output_list(global_current_index - 1).Minimum
                End Try
            End If
        End If

        Return
    End Sub

    Private Sub updateDestIOEnabled(ByVal Buffer As String)
        Dim source_low As UInt16

        ' A zero byte disables the destination units, the default output and its checkbox, and
        ' clears dest_is_enabled. Any other value re-enables the default controls and sets the
        ' flag.
        source_low = CUShort(Int("&H" & Buffer.Substring(14, 2)))
        If source_low = 0 Then
            'Link does not exist
            dest_units_list(global_current_index - 1).Enabled = False
            dest_is_enabled = False
            df_units_list(global_current_index - 1).Text = "--"
            df_output_list(global_current_index - 1).Enabled = False
            df_check_list(global_current_index - 1).Enabled = False
        Else
            df_output_list(global_current_index - 1).Enabled = True
            df_check_list(global_current_index - 1).Enabled = True
            dest_is_enabled = True
        End If
    End Sub

    Private Sub updateIOLinking(ByVal Buffer As String)
        Dim destDev As UInt16
        Dim ioLink As UInt16
        Dim slaveDev As UInt16
        ' Characters 6-7 name the destination row, which is 1-based, so 1 selects devnum_list(0).
        ' Characters 8-9 name the linked device.
        destDev = CUShort(Int("&H" & Buffer.Substring(6, 2)))
        slaveDev = CUShort(Int("&H" & Buffer.Substring(8, 2)))

        ' The top bit is stripped first. Device 100 then maps to list item 1, 0 stays item 0, and
        ' any other n maps to item n + 1, so 0x83 gives 3 and selects item 4.
        If slaveDev >= 128 Then slaveDev = slaveDev - 128
        If slaveDev = 100 Then
            slaveDev = 1
        ElseIf slaveDev <> 0 Then
            slaveDev = CInt(slaveDev) + 1
        End If
        devnum_list(destDev - 1).text = devnum_list(destDev - 1).Items.Item(slaveDev)

        ioLink = CUShort(Int("&H" & Buffer.Substring(10, 2)))
        If ioLink <> 0 Then
            ' A nonzero link number is lowered by 8 to index the io_list items, so 0x09 selects
            ' item 1.
            ioLink = ioLink - 8
        End If
        io_list(destDev - 1).text = io_list(destDev - 1).Items.Item(ioLink)

        Return
    End Sub

    Private Sub updateActiveDevice(ByVal Buffer As String)
        Dim active_state As UInt16

        active_state = CUShort(Int("&H" & Buffer.Substring(8, 2)))
        ' Item 1 is the entry that device 100 maps to in updateIOLinking, and a row showing it is
        ' always marked active, whatever the reply says.
        If (devnum_list(global_current_index - 1).SelectedIndex = 1) Then
            active_state = 128
        End If
        ' Only a state of exactly 128 counts as active. The Tag keeps the colour as text alongside
        ' the image.
        If active_state = 128 Then
            'Device is active set status message green
            arrow_list(global_current_index - 1).Image = My.Resources.Resources.Arrow_green
            arrow_list(global_current_index - 1).Tag = "green"
        Else
            arrow_list(global_current_index - 1).Image = My.Resources.Resources.Arrow_red
            arrow_list(global_current_index - 1).Tag = "red"
        End If

        Return
    End Sub

End Class
