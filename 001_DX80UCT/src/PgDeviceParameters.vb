' Lets the user pick a device, an I/O number and a parameter described in the embedded
' ExtControlMessages XML, then reads or writes that parameter through the exchange routines on
' frmMain. Choosing a parameter sets up either a numeric box limited to the parameter's range or a
' pull-down of named codes, and shows the minimum firmware versions. Get and Send both run
' write_16_15_7, which makes four exchanges in a fixed order: write a value to register offset 15,
' write a control code plus parameter number to offset 14, read offset 6, then read offset 15 and
' show that result. frmMain.isCommunicating and getRegFlag are set for the whole exchange and
' cleared on every way out of it.
Imports System.Runtime.InteropServices
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.Xml
Imports System.Xml.XPath

Public Class PgDeviceParameters
    ''' <summary>
    ''' Images indexed by parameter position, so entry n is shown when item n of ecm_param_box is
    ''' selected.
    ''' </summary>
    Dim ecm_image_list As New ArrayList
    ''' <summary>
    ''' Codes taken from each val node's first attribute; position i matches item i of
    ''' ecm_val_pull_down.
    ''' </summary>
    Dim gECMValList As New ArrayList
    Dim ecm_param_val_list As New ArrayList
    ''' <summary>
    ''' Minimum version strings copied from the last parameter selected.
    ''' </summary>
    Dim g_min_gw_ver As String = ""
    Dim g_min_node_ver As String = ""
    ''' <summary>
    ''' Set while the parameter handler runs, so a selection change that arrives before it finishes
    ''' is ignored.
    ''' </summary>
    Dim gECMBusy As Boolean = False
    ''' <summary>
    ''' Control code plus parameter number from the latest exchange, passed to the offset 6 read so
    ''' it can be checked against the reply.
    ''' </summary>
    Dim ecm_reg_15 As String = ""

    Private Sub ecm_dev_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecm_dev_box.SelectedIndexChanged
        ecm_io_num_box.Enabled = True
    End Sub

    Private Sub ecm_io_num_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecm_io_num_box.SelectedIndexChanged
        ecm_param_box.Enabled = True
        ecm_val_box.Enabled = True
    End Sub

    ''' <summary>
    ''' Each parameter's index_num text must equal its position in the list, because the match
    ''' compares it with SelectedIndex as a string.
    ''' </summary>
    Private Sub ecm_param_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecm_param_box.SelectedIndexChanged
        Dim myXmlDoc As New XmlDocument
        ' Any exception inside the Try is reported and the busy flag is cleared, so one bad entry
        ' does not block later selections.
        If gECMBusy = True Then Exit Sub
        Try
            gECMBusy = True
            ecm_image_box.Visible = True
            ecm_image_box.Image = ecm_image_list(ecm_param_box.SelectedIndex)
            btnECMSend.Enabled = True
            btnECMGet.Enabled = True
            ecm_ver_label.Visible = True
            ecm_table_panel.Visible = True
            myXmlDoc.LoadXml(My.Resources.ExtControlMessages)
            Dim parameter_list As XmlNodeList = myXmlDoc.GetElementsByTagName("parameter")
            For Each param_node As XmlNode In parameter_list
                If ecm_param_box.SelectedIndex.ToString = param_node("index_num").InnerText Then
                    ' The first attribute of range picks the input style; any value other than num
                    ' or text leaves the controls as they were.
                    If param_node("range").Attributes(0).InnerText = "num" Then
                        ecm_val_box.Enabled = True
                        ecm_val_box.Visible = True
                        Label86.Visible = True
                        ecm_val_pull_down.Enabled = False
                        ecm_val_pull_down.Visible = False
                        Label81.Visible = False
                        ' The low and high texts become the box limits, so a value outside them
                        ' cannot be entered or set later.
                        ecm_val_box.Minimum = Int(param_node("range").GetElementsByTagName("low")(0).InnerText)
                        ecm_val_box.Maximum = Int(param_node("range").GetElementsByTagName("high")(0).InnerText)
                        ecm_ver_label.Text = "Supported in Gateway RF Firmware Version " & param_node("gw_min_ver").InnerText & " and above." & Environment.NewLine
                    ElseIf param_node("range").Attributes(0).InnerText = "text" Then
                        ecm_val_box.Enabled = False
                        ecm_val_box.Visible = False
                        Label86.Visible = False
                        ecm_val_pull_down.Enabled = True
                        ecm_val_pull_down.Visible = True
                        Label81.Visible = True
                        Dim vals As XmlNodeList = param_node("range").GetElementsByTagName("val")
                        ' Both lists are cleared and filled in the same loop to keep their
                        ' positions paired, e.g. pull-down item 2 sends gECMValList(2).
                        gECMValList.Clear()
                        ecm_val_pull_down.Items.Clear()
                        For Each t As XmlNode In vals
                            gECMValList.Add(t.Attributes(0).InnerText)
                            ecm_val_pull_down.Items.Add(t.InnerText)
                        Next
                        ecm_ver_label.Text = ""
                    End If
                    ecm_ver_label.Text = "Supported in Gateway RF Firmware Version " & param_node("gw_min_ver").InnerText & " and above." & Environment.NewLine
                    ecm_ver_label.Text += "Supported in Node RF Firmware Version " & param_node("nd_min_ver").InnerText & " and above."

                    g_min_gw_ver = param_node("gw_min_ver").InnerText
                    g_min_node_ver = param_node("nd_min_ver").InnerText
                End If
            Next
            gECMBusy = False
        Catch ex As Exception
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
            gECMBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' The getter returns the panel's actual size, and the setter keeps the width and leaves 300
    ''' pixels for the rest of the page, e.g. a height of 800 gives a panel height of 500.
    ''' </summary>
    Public Property ResizePanel() As Size
        Get
            Return Panel1.Size
        End Get
        Set(ByVal value As Size)
            Panel1.Size = New Size(Panel1.Size.Width, value.Height - 300)
        End Set
    End Property

    ''' <summary>
    ''' The images are added in parameter-list order, not by resource number, so a reordered
    ''' resource needs a matching reorder here. The handlers go on the inner lblText label because
    ''' the clicks land on that label.
    ''' </summary>
    Private Sub PgDeviceParameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ecm_image_list.Add(My.Resources.index_1)
        ecm_image_list.Add(My.Resources.index_2)
        ecm_image_list.Add(My.Resources.index_3)
        ecm_image_list.Add(My.Resources.index_4)
        ecm_image_list.Add(My.Resources.index_5)
        ecm_image_list.Add(My.Resources.index_6)
        ecm_image_list.Add(My.Resources.index_8)
        ecm_image_list.Add(My.Resources.index_9)
        ecm_image_list.Add(My.Resources.index_10)
        ecm_image_list.Add(My.Resources.index_12)
        ecm_image_list.Add(My.Resources.index_13)
        ecm_image_list.Add(My.Resources.index_14)
        ecm_image_list.Add(My.Resources.index_15)
        ecm_image_list.Add(My.Resources.index_16)
        ecm_image_list.Add(My.Resources.index_17)
        ecm_image_list.Add(My.Resources.index_18)
        ecm_image_list.Add(My.Resources.index_19)
        ecm_image_list.Add(My.Resources.index_20)
        ecm_image_list.Add(My.Resources.index_21)
        ecm_image_list.Add(My.Resources.index_22)
        ecm_image_list.Add(My.Resources.index_23)
        ecm_image_list.Add(My.Resources.index_24)
        ecm_image_list.Add(My.Resources.index_7)
        ecm_image_list.Add(My.Resources.index_11)
        ecm_image_list.Add(My.Resources.index_25)
        ecm_image_list.Add(My.Resources.index_0)
        ecm_image_list.Add(My.Resources.index_26)
        ecm_image_list.Add(My.Resources.index_27)
        ecm_image_list.Add(My.Resources.index_28)
        ecm_image_list.Add(My.Resources.index_29)
        ecm_image_list.Add(My.Resources.index_30)
        ecm_image_list.Add(My.Resources.index_31)
        ecm_image_list.Add(My.Resources.index_31)

        set_ecm_params()

        AddHandler btnECMGet.lblText.Click, AddressOf buttonClick
        AddHandler btnECMSend.lblText.Click, AddressOf buttonClick
    End Sub


    ''' <summary>
    ''' The label's parent is taken to be the HighlightButton, and its Name picks get or send. The
    ''' whole page stays disabled until the synchronous exchange returns.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim button As HighlightButton
        button = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        MyBase.Enabled = False
        If button.Name = btnECMGet.Name Then write_16_15_7("get") Else If button.Name = btnECMSend.Name Then write_16_15_7("send")
        MyBase.Enabled = True
    End Sub


    ''' <summary>
    ''' Gives the four-hex-digit value sent for a send, e.g. a numeric 300 becomes "12C" padded to
    ''' "012C", while a text parameter uses the code paired with the chosen pull-down item.
    ''' write_16_15_7 rejects a send with no pull-down selection while the pull-down is visible.
    ''' </summary>
    Function get_ecm_val(ByVal index As Integer) As String
        Dim myXmlDoc As New XmlDocument
        myXmlDoc.LoadXml(My.Resources.ExtControlMessages)
        Dim parameter_list As XmlNodeList = myXmlDoc.GetElementsByTagName("parameter")
        For Each param_node As XmlNode In parameter_list
            If index.ToString = param_node("index_num").InnerText Then
                If param_node("range").Attributes(0).InnerText = "num" Then
                    Return Hex(ecm_val_box.Value).PadLeft(4, "0")
                ElseIf param_node("range").Attributes(0).InnerText = "text" Then
                    Return gECMValList(ecm_val_pull_down.SelectedIndex)
                Else
                    Return ""
                End If
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Looks up the hex_num text of the parameter whose index_num matches, or returns an empty
    ''' string when none does.
    ''' </summary>
    Function get_param_val(ByVal index As Integer) As String
        Dim myXmlDoc As New XmlDocument
        myXmlDoc.LoadXml(My.Resources.ExtControlMessages)
        Dim parameter_list As XmlNodeList = myXmlDoc.GetElementsByTagName("parameter")
        For Each param_node As XmlNode In parameter_list
            If index.ToString = param_node("index_num").InnerText Then
                Return param_node("hex_num").InnerText
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Shows a read-back register value in the current parameter's control. A numeric value goes
    ''' straight into the box. A text value is formatted as four hex digits, e.g. 5 becomes "0005",
    ''' and matched against the stored codes. Hex gives uppercase digits, so the codes must be
    ''' stored the same way, and when none match the pull-down is left with no selection.
    ''' </summary>
    Function set_param_val(ByVal val As UInt16) As String
        Dim myXmlDoc As New XmlDocument
        myXmlDoc.LoadXml(My.Resources.ExtControlMessages)
        Dim parameter_list As XmlNodeList = myXmlDoc.GetElementsByTagName("parameter")
        For Each param_node As XmlNode In parameter_list
            If ecm_param_box.SelectedIndex.ToString = param_node("index_num").InnerText Then
                If param_node("range").Attributes(0).InnerText = "num" Then
                    ecm_val_box.Value = val
                ElseIf param_node("range").Attributes(0).InnerText = "text" Then
                    Dim i As Integer = 0
                    Dim val_str As String = Hex(val).PadLeft(4, "0")
                    For i = 0 To gECMValList.Count - 1
                        If val_str = gECMValList(i) Then
                            ecm_val_pull_down.SelectedIndex = i
                            Return (True)
                        Else : ecm_val_pull_down.SelectedIndex = -1
                        End If
                    Next
                End If

            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Builds the two-character control code: "A" for get, "8" for send, then a hex digit from the
    ''' I/O position. Positions 0 to 5 add 1 and positions above 5 add 3, e.g. position 3 gives
    ''' "A4", position 6 gives "A9" and position 7 gives "AA".
    ''' </summary>
    Function get_cc(ByVal cc_type As String) As String
        If cc_type = "get" Then
            If ecm_io_num_box.SelectedIndex > 5 Then
                Return "A" & (Hex(ecm_io_num_box.SelectedIndex + 3)).PadLeft(1, "0")
            Else
                Return "A" & (Hex(ecm_io_num_box.SelectedIndex + 1)).PadLeft(1, "0")
            End If
        ElseIf cc_type = "send" Then
            If ecm_io_num_box.SelectedIndex > 5 Then
                Return "8" & (Hex(ecm_io_num_box.SelectedIndex + 3)).PadLeft(1, "0")
            Else
                Return "8" & (Hex(ecm_io_num_box.SelectedIndex + 1)).PadLeft(1, "0")
            End If
        End If
        Return ""
    End Function


    ''' <summary>
    ''' Each frame is the slave ID as two hex digits, a function code, a four-digit register and a
    ''' four-digit value, with appendCRC adding the check. The register is device position times 16
    ''' plus an offset.
    ''' </summary>
    Public Sub write_16_15_7(ByVal cc_type As String)
        Dim reg As String = ""
        Dim msg As New Message
        frmMain.isCommunicating = True
        frmMain.getRegFlag = True
        ' Selections are checked in page order, and only the first one missing is reported. No
        ' frame is sent in that case, and execution falls through to clearing the flags.
        If ecm_dev_box.SelectedIndex < 0 Then
            frmMain.CommsErr("You must select a Device first.", "DX80 UCT ERROR")
        ElseIf ecm_io_num_box.SelectedIndex < 0 Then
            frmMain.CommsErr("You must select a I/O Number first.", "DX80 UCT ERROR")
        ElseIf ecm_param_box.SelectedIndex < 0 Then
            frmMain.CommsErr("You must select a Parameter first.", "DX80 UCT ERROR")
        ElseIf ecm_val_pull_down.SelectedIndex = -1 And cc_type = "send" And ecm_val_pull_down.Visible = True Then
            frmMain.CommsErr("You must select a enter a Parameter value first", "DX80 UCT ERROR")
        Else
            frmMain.showSending()
            ecm_gb.Enabled = False
            frmMain.progress_bar.Value = 20
            ' For example, slave ID 1, device position 2 and a get give "01" "06" "002F" "0000",
            ' because 2*16+15 = 47 = 2F.
            reg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06" 'transact
            reg &= Hex((ecm_dev_box.SelectedIndex * 16) + 15).PadLeft(4, "0") 'register id
            If cc_type = "get" Then
                reg &= "0000" ' blank value for a get reg
            Else
                reg &= get_ecm_val(ecm_param_box.SelectedIndex)
            End If
            reg = frmMain.appendCRC(reg)
            ' Each failed exchange clears both flags, re-enables the group box, reports the device
            ' and leaves, so no later frame is sent.
            If Not frmMain.txrx(reg, My.MySettings.Default.txrxRetryCount, False, False, "").isValid Then
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                ecm_gb.Enabled = True
                frmMain.showError()
                frmMain.CommsErr("Device: " & ecm_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If
            frmMain.progress_bar.Value = 40
            reg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "06" 'Write transact
            ' The same device at offset 14 gives 46, or "002E"; its value is the control code
            ' followed by the parameter's hex_num.
            reg &= Hex((ecm_dev_box.SelectedIndex * 16) + 14).PadLeft(4, "0") 'register id for regional transact
            reg &= get_cc(cc_type) 'control code
            reg &= get_param_val(ecm_param_box.SelectedIndex)
            reg = frmMain.appendCRC(reg)
            ' Kept so the following read of offset 6 can be matched against what was just written.
            ecm_reg_15 = get_cc(cc_type) & get_param_val(ecm_param_box.SelectedIndex)
            If Not frmMain.txrx(reg, My.MySettings.Default.txrxRetryCount, False, False, "").isValid Then
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                ecm_gb.Enabled = True
                frmMain.showError()
                frmMain.CommsErr("Device: " & ecm_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If
            reg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "03" 'read transact
            reg &= Hex((ecm_dev_box.SelectedIndex * 16) + 6).PadLeft(4, "0") 'register id for regional transact
            reg &= "0001"
            reg = frmMain.appendCRC(reg)
            Dim ret As Message
            frmMain.progress_bar.Value = 60
            msg.isDeviceParameterRead = True
            msg.DeviceParamValue = ecm_reg_15
            ' Unlike the other exchanges, this read passes 200 where the others pass the
            ' configured retry count, and passes the expected ecm_reg_15 text.
            ret = frmMain.txrx(reg, 200, False, True, ecm_reg_15)
            If Not ret.isValid Then
                frmMain.isCommunicating = False
                ecm_gb.Enabled = True
                frmMain.getRegFlag = False
                ret.isDeviceParameterRead = False
                frmMain.showError()
                frmMain.CommsErr("Device: " & ecm_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            Else
                ret.isDeviceParameterRead = False
            End If
            ' Reads offset 15 again, the register the first write used, and that value is then
            ' shown on the page.
            reg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "03" 'read transact
            reg &= Hex((ecm_dev_box.SelectedIndex * 16) + 15).PadLeft(4, "0") 'register id for regional transact
            reg &= "0001"
            reg = frmMain.appendCRC(reg)
            Dim regVal As UInt16
            frmMain.progress_bar.Value = 80
            ret = frmMain.txrx(reg, My.MySettings.Default.txrxRetryCount, False, False, "")
            If ret.isValid Then
                ' Four hex characters starting at position 6 of the reply are parsed as a 16-bit
                ' number, e.g. "012C" gives 300.
                regVal = Int("&H" & ret.rxMessage.Substring(6, 4))
                ecm_gb.Enabled = True
                ' This shows the read-back value in whichever control the parameter uses, so after
                ' a send the page shows what the device returned. A value outside the parameter's
                ' range cannot be shown, and is reported as an error.
                Try
                    set_param_val(regVal)
                Catch ex As Exception
                    frmMain.isCommunicating = False
                    frmMain.getRegFlag = False
                    frmMain.showError()
                    frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                    Exit Sub
                End Try
            Else
                frmMain.isCommunicating = False
                frmMain.getRegFlag = False
                ecm_gb.Enabled = True
                frmMain.showError()
                frmMain.CommsErr("Device: " & ecm_dev_box.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If
            ' Success is shown only after all four exchanges have completed and the value has been
            ' displayed.
            frmMain.showSuccess()

        End If
        ' The checks above and a completed transaction both end here.
        frmMain.isCommunicating = False
        frmMain.getRegFlag = False
    End Sub

    ''' <summary>
    ''' Fills the parameter list with names in document order, which fixes the positions used by the
    ''' image list and by index_num matching. It also records each hex_num in the same order.
    ''' </summary>
    Function set_ecm_params() As Boolean
        Dim myXmlDoc As New XmlDocument
        myXmlDoc.LoadXml(My.Resources.ExtControlMessages)
        Dim parameter_list As XmlNodeList = myXmlDoc.GetElementsByTagName("parameter")
        ecm_param_box.Items.Clear()
        For Each param_node As XmlNode In parameter_list
            ecm_param_box.Items.Add(param_node("name").InnerText)
            ecm_param_val_list.Add(param_node("hex_num").InnerText)
        Next
        Return True
    End Function


    ''' <summary>
    ''' Both radio handlers derive the mode from ecm_hex_button alone, so whichever event fires, the
    ''' box ends up in the same display mode. Only how the value is shown changes, not the value
    ''' itself.
    ''' </summary>
    Private Sub ecm_int_button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecm_int_button.CheckedChanged
        If ecm_hex_button.Checked Then
            ecm_val_box.Hexadecimal = True
        Else
            ecm_val_box.Hexadecimal = False
        End If
    End Sub

    Private Sub ecm_hex_button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecm_hex_button.CheckedChanged
        If ecm_hex_button.Checked Then
            ecm_val_box.Hexadecimal = True
        Else
            ecm_val_box.Hexadecimal = False
        End If
    End Sub
End Class
