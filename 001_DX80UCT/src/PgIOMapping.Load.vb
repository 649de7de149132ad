' Sets up a page of eight destination rows when the form loads. Each row gets a default first
' entry, and its controls are collected into parallel lists indexed 0 to 7. A default value of 1
' is stored for each row, tooltips are attached, and most row inputs are disabled with grey
' arrows. The lists must be filled before addToolTips runs, because its loops walk them. Clicks on
' the send button's label go to buttonClick, which disables the button and device selector around
' btnSendIOLinking_Click and then re-enables them.
Imports System.Windows.Forms

Partial Public Class PgIOMapping

    Private Sub PgIOLinking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Text is copied from the first item in the list. Items.Item(0) throws if a combo box has
        ' no items, so each of these boxes needs at least one design-time entry.
        dest_devnum_1.Text = CStr(dest_devnum_1.Items.Item(0))
        dest_devnum_2.Text = CStr(dest_devnum_2.Items.Item(0))
        dest_devnum_3.Text = CStr(dest_devnum_3.Items.Item(0))
        dest_devnum_4.Text = CStr(dest_devnum_4.Items.Item(0))
        dest_devnum_5.Text = CStr(dest_devnum_5.Items.Item(0))
        dest_devnum_6.Text = CStr(dest_devnum_6.Items.Item(0))
        dest_devnum_7.Text = CStr(dest_devnum_7.Items.Item(0))
        dest_devnum_8.Text = CStr(dest_devnum_8.Items.Item(0))

        dest_io_1.Text = CStr(dest_io_1.Items.Item(0))
        dest_io_2.Text = CStr(dest_io_2.Items.Item(0))
        dest_io_3.Text = CStr(dest_io_3.Items.Item(0))
        dest_io_4.Text = CStr(dest_io_4.Items.Item(0))
        dest_io_5.Text = CStr(dest_io_5.Items.Item(0))
        dest_io_6.Text = CStr(dest_io_6.Items.Item(0))
        dest_io_7.Text = CStr(dest_io_7.Items.Item(0))
        dest_io_8.Text = CStr(dest_io_8.Items.Item(0))

        ' Selecting index 0 picks the first unit entry, which likewise needs the list to be
        ' non-empty.
        dest_units_1.SelectedIndex = 0
        dest_units_2.SelectedIndex = 0
        dest_units_3.SelectedIndex = 0
        dest_units_4.SelectedIndex = 0
        dest_units_5.SelectedIndex = 0
        dest_units_6.SelectedIndex = 0
        dest_units_7.SelectedIndex = 0
        dest_units_8.SelectedIndex = 0

        ' Every list is filled in row order, so index i in each list refers to the same row i+1.
        ' The index loop below and any other per-row code depend on this alignment.
        devnum_list.Add(dest_devnum_1)
        devnum_list.Add(dest_devnum_2)
        devnum_list.Add(dest_devnum_3)
        devnum_list.Add(dest_devnum_4)
        devnum_list.Add(dest_devnum_5)
        devnum_list.Add(dest_devnum_6)
        devnum_list.Add(dest_devnum_7)
        devnum_list.Add(dest_devnum_8)

        io_list.Add(dest_io_1)
        io_list.Add(dest_io_2)
        io_list.Add(dest_io_3)
        io_list.Add(dest_io_4)
        io_list.Add(dest_io_5)
        io_list.Add(dest_io_6)
        io_list.Add(dest_io_7)
        io_list.Add(dest_io_8)

        dest_units_list.Add(dest_units_1)
        dest_units_list.Add(dest_units_2)
        dest_units_list.Add(dest_units_3)
        dest_units_list.Add(dest_units_4)
        dest_units_list.Add(dest_units_5)
        dest_units_list.Add(dest_units_6)
        dest_units_list.Add(dest_units_7)
        dest_units_list.Add(dest_units_8)

        null_list.Add(dest_null_1)
        null_list.Add(dest_null_2)
        null_list.Add(dest_null_3)
        null_list.Add(dest_null_4)
        null_list.Add(dest_null_5)
        null_list.Add(dest_null_6)
        null_list.Add(dest_null_7)
        null_list.Add(dest_null_8)

        null_units_list.Add(lblNull1)
        null_units_list.Add(lblNull2)
        null_units_list.Add(lblNull3)
        null_units_list.Add(lblNull4)
        null_units_list.Add(lblNull5)
        null_units_list.Add(lblNull6)
        null_units_list.Add(lblNull7)
        null_units_list.Add(lblNull8)

        span_list.Add(dest_span_1)
        span_list.Add(dest_span_2)
        span_list.Add(dest_span_3)
        span_list.Add(dest_span_4)
        span_list.Add(dest_span_5)
        span_list.Add(dest_span_6)
        span_list.Add(dest_span_7)
        span_list.Add(dest_span_8)

        span_units_list.Add(lblSpan1)
        span_units_list.Add(lblSpan2)
        span_units_list.Add(lblSpan3)
        span_units_list.Add(lblSpan4)
        span_units_list.Add(lblSpan5)
        span_units_list.Add(lblSpan6)
        span_units_list.Add(lblSpan7)
        span_units_list.Add(lblSpan8)

        source_units_list.Add(lblSourceUnits1)
        source_units_list.Add(lblSourceUnits2)
        source_units_list.Add(lblSourceUnits3)
        source_units_list.Add(lblSourceUnits4)
        source_units_list.Add(lblSourceUnits5)
        source_units_list.Add(lblSourceUnits6)
        source_units_list.Add(lblSourceUnits7)
        source_units_list.Add(lblSourceUnits8)

        source_device_list.Add(lblSourceDevNum1)
        source_device_list.Add(lblSourceDevNum2)
        source_device_list.Add(lblSourceDevNum3)
        source_device_list.Add(lblSourceDevNum4)
        source_device_list.Add(lblSourceDevNum5)
        source_device_list.Add(lblSourceDevNum6)
        source_device_list.Add(lblSourceDevNum7)
        source_device_list.Add(lblSourceDevNum8)

        arrow_list.Add(arrow_1)
        arrow_list.Add(arrow_2)
        arrow_list.Add(arrow_3)
        arrow_list.Add(arrow_4)
        arrow_list.Add(arrow_5)
        arrow_list.Add(arrow_6)
        arrow_list.Add(arrow_7)
        arrow_list.Add(arrow_8)

        ' These controls are numbered from 0 rather than 1, yet they land at the same positions:
        ' df_output_0 sits at index 0 beside dest_devnum_1.
        df_output_list.Add(df_output_0)
        df_output_list.Add(df_output_1)
        df_output_list.Add(df_output_2)
        df_output_list.Add(df_output_3)
        df_output_list.Add(df_output_4)
        df_output_list.Add(df_output_5)
        df_output_list.Add(df_output_6)
        df_output_list.Add(df_output_7)

        df_check_list.Add(df_check_box_0)
        df_check_list.Add(df_check_box_1)
        df_check_list.Add(df_check_box_2)
        df_check_list.Add(df_check_box_3)
        df_check_list.Add(df_check_box_4)
        df_check_list.Add(df_check_box_5)
        df_check_list.Add(df_check_box_6)
        df_check_list.Add(df_check_box_7)

        df_units_list.Add(lblDfOut1)
        df_units_list.Add(lblDfOut2)
        df_units_list.Add(lblDfOut3)
        df_units_list.Add(lblDfOut4)
        df_units_list.Add(lblDfOut5)
        df_units_list.Add(lblDfOut6)
        df_units_list.Add(lblDfOut7)
        df_units_list.Add(lblDfOut8)

        ' One value of 1 per row keeps df_val_list the same length as the control lists.
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)
        df_val_list.Add(1)


        ' Called only after the lists are filled, because its For Each loops would otherwise find
        ' nothing to tag.
        addToolTips()


        ' Each row starts inactive, with a grey arrow and its I/O, units, output and check
        ' controls disabled. The device-number, null and span controls stay enabled. The fixed
        ' bounds 0 to 7 assume every list above holds exactly eight entries.
        For i As Integer = 0 To 7 Step 1
            arrow_list.Item(i).Image = My.Resources.Arrow_gray
            io_list.Item(i).Enabled = False
            dest_units_list.Item(i).Enabled = False
            df_output_list.Item(i).Enabled = False
            df_check_list.Item(i).Enabled = False
        Next

        ' The handler is attached to the button's inner label, so buttonClick receives that label
        ' and reaches the button through its Parent.
        AddHandler btnSendIOLinking.lblText.Click, AddressOf buttonClick


    End Sub
    ''' <summary>
    ''' Each loop declares its element type, so every entry in a list must be that control type, or
    ''' the loop's cast throws.
    ''' </summary>
    Private Sub addToolTips()
        SetTip(dev_num_box, "Select source device. Device must be physically present in network. Existing mappings and inputs will be automatically populated.")
        SetTip(btnSendIOLinking.lblText, "Click to send settings to RF devices.")
        For Each ctl As ComboBox In devnum_list
            SetTip(ctl, "Select device to which this input should be linked.")
        Next
        For Each ctl As ComboBox In io_list
            SetTip(ctl, "I/O points 9–14 are outputs on all models.")
        Next
        For Each ctl As NumericUpDown In null_list
            SetTip(ctl, "Enter starting value to be associated with 0 mA, 4 mA or 0 V.")
        Next
        For Each ctl As NumericUpDown In span_list
            SetTip(ctl, "Enter desired difference or delta value from null point.")
        Next
        For Each ctl As NumericUpDown In df_output_list
            SetTip(ctl, "Output value that should be forced during RF link error (loss of communications).")
        Next

    End Sub
    ''' <summary>
    ''' All tips on this page go through frmMain.SplitToolTip and are registered on the one shared
    ''' frmMain.ttSubMenu component.
    ''' </summary>
    Private Sub SetTip(ByVal Ctl As Control, ByVal sTip As String)
        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))
    End Sub
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)

        Dim btn As HighlightButton
        ' Assigning Parent to a HighlightButton variable is a narrowing conversion, and it fails
        ' if the label's parent is not a HighlightButton.
        btn = sender.Parent
        ' The label is recoloured to show the press; this method does not restore those colours.
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' The button and the source-device selector are disabled so neither can be used while
        ' btnSendIOLinking_Click runs on this thread.
        btnSendIOLinking.Enabled = False
        dev_num_box.Enabled = False

        ' The name check lets the send run only when the clicked label belongs to
        ' btnSendIOLinking.
        If btn.Name = btnSendIOLinking.Name Then
            Call btnSendIOLinking_Click()
        End If


        ' Both controls are re-enabled after the send returns. If btnSendIOLinking_Click throws,
        ' these lines are skipped and both controls stay disabled.
        btnSendIOLinking.Enabled = True
        dev_num_box.Enabled = True
    End Sub


End Class
