' Configures one I/O mapping slot for a chosen output unit, identified by a numeric code from 0 to
' 11. The slot is the shared index global_current_index - 1, and it is the same position in five
' parallel collections. For that slot, the method sets the allowed range, hex-or-decimal display
' and decimal places on three numeric input controls (df_output_list, null_list and span_list). It
' also stores a per-unit value in df_val_list and writes the unit label into df_units_list.
' Callers must set global_current_index to the 1-based slot they want before calling, because
' nothing here checks or changes it.
Partial Public Class PgIOMapping

    ''' <summary>
    ''' data_num picks one branch; each recognised code rewrites the same set of properties for a
    ''' single slot, so calling it again with another code fully replaces the previous unit settings
    ''' for that slot. Every access subtracts 1 from global_current_index, so a value of 0 or one
    ''' past the end of any of the five lists makes the first indexing statement throw before
    ''' anything is changed.
    ''' </summary>
    Public Function set_output_units(ByVal data_num As Integer) As Boolean
        ' Every branch, including the fallback, assigns s, so the label write at the end always
        ' has a value.
        Dim s As String
        ' Code 0 uses hexadecimal display over the full unsigned 16-bit range 0 to 65535, whole
        ' numbers only, with a stored df_val_list value of 1. The range is set before Hexadecimal
        ' is switched on, while the later branches switch Hexadecimal off before setting the
        ' range.
        If data_num = 0 Then
            s = "HEX"
            df_output_list(global_current_index - 1).Maximum = 65535
            df_output_list(global_current_index - 1).Minimum = 0
            df_output_list(global_current_index - 1).Hexadecimal = True
            df_val_list(global_current_index - 1) = 1
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Maximum = 65535
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).Hexadecimal = True
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Maximum = 65535
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).Hexadecimal = True
            span_list(global_current_index - 1).DecimalPlaces = 0
        ElseIf data_num = 1 Then
            s = "mA"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 20
            df_output_list(global_current_index - 1).Minimum = 4
            df_val_list(global_current_index - 1) = 4096
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 20
            null_list(global_current_index - 1).Minimum = 4
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 20
            ' Here span's lower bound is 0, not the 4 used by the output and null controls in this
            ' branch, so span accepts the full 0 to 20.
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 2 Then
            s = "mA"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 20
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 3276
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 20
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 20
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 3 Then
            s = "0/1"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 1
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 1
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 1
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 1
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 0
        ElseIf data_num = 4 Then
            s = "Volts"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 10
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 6553
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 10
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 10
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 5 Then
            s = "RH"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 100
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 100
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 100
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 100
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 6 Then
            s = "°C"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 1600
            df_output_list(global_current_index - 1).Minimum = -1600
            df_val_list(global_current_index - 1) = 20
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 1600
            null_list(global_current_index - 1).Minimum = -1600
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 1600
            span_list(global_current_index - 1).Minimum = -1600
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 7 Then
            s = "°F"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 1600
            df_output_list(global_current_index - 1).Minimum = -1600
            ' The order of the DecimalPlaces and df_val_list assignments is swapped relative to
            ' code 6, but the two statements touch different objects, so the result is the same.
            df_output_list(global_current_index - 1).DecimalPlaces = 1
            df_val_list(global_current_index - 1) = 20
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 1600
            null_list(global_current_index - 1).Minimum = -1600
            null_list(global_current_index - 1).DecimalPlaces = 1
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 1600
            span_list(global_current_index - 1).Minimum = -1600
            span_list(global_current_index - 1).DecimalPlaces = 1
        ElseIf data_num = 8 Then
            s = "°C"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 16000
            df_output_list(global_current_index - 1).Minimum = -16000
            df_val_list(global_current_index - 1) = 2
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 16000
            null_list(global_current_index - 1).Minimum = -16000
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 16000
            span_list(global_current_index - 1).Minimum = -16000
            span_list(global_current_index - 1).DecimalPlaces = 0
        ElseIf data_num = 9 Then
            s = "°F"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 16000
            df_output_list(global_current_index - 1).Minimum = -16000
            df_val_list(global_current_index - 1) = 2
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 16000
            null_list(global_current_index - 1).Minimum = -16000
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 16000
            span_list(global_current_index - 1).Minimum = -16000
            span_list(global_current_index - 1).DecimalPlaces = 0
        ElseIf data_num = 10 Then
            s = "DBL"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 65535
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 1
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 65535
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 65535
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 0
        ElseIf data_num = 11 Then
            s = "ALG"
            df_output_list(global_current_index - 1).Hexadecimal = False
            df_output_list(global_current_index - 1).Maximum = 65535
            df_output_list(global_current_index - 1).Minimum = 0
            df_val_list(global_current_index - 1) = 1
            df_output_list(global_current_index - 1).DecimalPlaces = 0
            null_list(global_current_index - 1).Hexadecimal = False
            null_list(global_current_index - 1).Maximum = 65535
            null_list(global_current_index - 1).Minimum = 0
            null_list(global_current_index - 1).DecimalPlaces = 0
            span_list(global_current_index - 1).Hexadecimal = False
            span_list(global_current_index - 1).Maximum = 65535
            span_list(global_current_index - 1).Minimum = 0
            span_list(global_current_index - 1).DecimalPlaces = 0
        Else
            s = "NA"
        End If

        ' The label is written once after the branch, so every code, recognised or not, updates
        ' df_units_list for the current slot.
        df_units_list(global_current_index - 1).Text = s

    End Function

End Class
