' Maps a numeric source-unit code to display text, then stores both the text and the code on the
' current item's entry in source_units_list.
Partial Class PgIOMapping

    '  Purpose:    Sets the source units string for the current item.
    Private Sub set_source_units(ByVal data_num As Int32)
        Dim temp_str As String
        If (data_num = 0) Then
            temp_str = "Raw Value"
        ElseIf (data_num = 1) Then
            temp_str = "4-20 mA"
        ElseIf (data_num = 2) Then
            temp_str = "0-20 mA"
        ElseIf (data_num = 3) Then
            temp_str = "Discrete"
        ElseIf (data_num = 4) Then
            temp_str = "0-10 V"
        ElseIf (data_num = 5) Then
            temp_str = "Rel. Humidity"
        ElseIf (data_num = 6) Then
            temp_str = "°C"
        ElseIf (data_num = 7) Then
            temp_str = "°F"
        ElseIf (data_num = 8) Then
            ' Codes 8 and 9 show the same text as codes 6 and 7, so only the Tag keeps them apart.
            temp_str = "°C"
        ElseIf (data_num = 9) Then
            temp_str = "°F"
        ElseIf (data_num = 10) Then
            temp_str = "Double"
        ElseIf (data_num = 11) Then
            temp_str = "Analog"
        Else
            ' Any code outside 0 to 11, including negatives, shows Invalid.
            temp_str = "Invalid"
        End If

        ' global_current_index is one-based here, so index 1 writes to element 0.
        source_units_list(global_current_index - 1).Text = temp_str
        source_units_list(global_current_index - 1).Tag = data_num
    End Sub
End Class
