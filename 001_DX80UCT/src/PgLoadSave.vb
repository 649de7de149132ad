''' <summary>
''' Copies a DX80 device's configuration between the device and an XML file, using the serial
''' helpers on frmMain. Saving reads EEPROM bytes into the class's list fields through
''' readDeviceEEPROM and txrx; for a gateway it also reads I/O link records and master maps. doSave
''' then writes those lists to the chosen file. Loading parses such a file, checks its device_type
''' against the selected device and compares part numbers through getDevicePN, then writes each
''' stored entry back as a request string with a CRC appended. The browse handlers must run first,
''' since both paths need the filenames they store; combo index 0 selects the gateway routines and a
''' higher index is used as the node number.
''' </summary>
Public Class PgLoadSave

    ''' <summary>
    ''' Set only by btnBrowseSave_Click; btnSave_Click refuses to run while it is empty.
    ''' </summary>
    Dim dev_save_filename As String = ""
    ''' <summary>
    ''' Set only by btnBrowseLoad_Click; both load routines stop with an error while it is empty.
    ''' </summary>
    Dim dev_load_filename As String = ""
    ''' <summary>
    ''' Part number read from the device one character at a time by updateModelNumber; each read
    ''' sequence clears it first.
    ''' </summary>
    Dim gModelNumber As String = ""
    ''' <summary>
    ''' Text of the last model_number element that getDevicePN found in the file being loaded;
    ''' nothing here clears it between loads.
    ''' </summary>
    Dim gFileModelNumber As String = ""
    ''' <summary>
    ''' Blocks of the first EEPROM area gathered by a save, written by doSave under eeprom val 64.
    ''' </summary>
    Dim EE_64_list As New List(Of EEBlock)
    ''' <summary>
    ''' Gateway-only blocks, written by doSave under eeprom val 649.
    ''' </summary>
    Dim EE_649_list As New List(Of EEBlock)
    ''' <summary>
    ''' Gateway I/O link records; doSave stores each one's ModbusFormat text as an io_point.
    ''' </summary>
    Dim EE_649_linking_list As New List(Of IOPoint)
    ''' <summary>
    ''' Gateway master maps; doSave stores each one's ModbusFormat text as a master_map.
    ''' </summary>
    Dim EE_649_master_map_list As New List(Of MasterMap)
    ''' <summary>
    ''' Set from the byte at offset 01 of each block during a save; True makes the caller read all
    ''' 32 bytes of that block.
    ''' </summary>
    Dim gIOEnabled As Boolean = False

    Private Sub PgLoadSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clicks land on each HighlightButton's inner label, so the handler is attached there and
        ' buttonClick finds the button through the label's Parent.
        AddHandler btnBrowseSave.lblText.Click, AddressOf buttonClick
        AddHandler btnSave.lblText.Click, AddressOf buttonClick
        AddHandler btnBrowseLoad.lblText.Click, AddressOf buttonClick
        AddHandler btnLoad.lblText.Click, AddressOf buttonClick

    End Sub

    Private Sub buttonClick(ByVal sender As Label, ByVal e As System.EventArgs)

        Dim lBtn As HighlightButton

        ' The label's parent must be a HighlightButton; the implicit conversion fails for any
        ' other parent.
        lBtn = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow
        ' The page stays disabled for the whole synchronous transfer, so a second button cannot
        ' start another one; it is re-enabled once the dispatched routine returns normally,
        ' including after an early Exit Sub.
        Me.Enabled = False

        ' Dispatch compares control names, so each of the four buttons needs a distinct Name.
        If lBtn.Name = btnBrowseSave.Name Then
            btnBrowseSave_Click()
        ElseIf lBtn.Name = btnSave.Name Then
            btnSave_Click()
        ElseIf lBtn.Name = btnBrowseLoad.Name Then
            btnBrowseLoad_Click()
        ElseIf lBtn.Name = btnLoad.Name Then
            btnLoad_Click()
        End If

        Me.Enabled = True


    End Sub

    ''' <summary>
    ''' Exposes Panel3's size so the hosting form can resize the page content; the setter copies
    ''' width and height into a new Size.
    ''' </summary>
    Public Property ResizePanel() As Size
        Get
            Return Me.Panel3.Size
        End Get
        Set(value As Size)
            Me.Panel3.Size = New Size(value.Width, value.Height)
        End Set
    End Property

    Private Sub btnLoad_Click()

        ' An index of -1 means nothing is chosen; index 0 goes to the gateway loader, and any
        ' higher index goes to the node loader, which uses that index as the node number.
        If dev_load_cb.SelectedIndex < 0 Then
            frmMain.CommsErr("You must first select a device.", "DX80 UCT ERROR")
        Else

            Me.Enabled = False

            If dev_load_cb.SelectedIndex = 0 Then
                load_gw_info()
            ElseIf dev_load_cb.SelectedIndex > 0 Then
                load_node_info()
            End If

            Me.Enabled = True

        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes a node's saved first-area blocks back to it. The steps run in order: file and
    ''' device-type checks, a reachability read, the part-number comparison, then one write request
    ''' per block element. A failed write stops the loop and leaves the earlier blocks already
    ''' written.
    ''' </summary>
    Private Sub load_node_info()

        Dim tempNodeList As Xml.XmlNodeList
        Dim tempNode As Xml.XmlNode
        Dim temp64List As Xml.XmlNodeList
        Dim lDoc As New Xml.XmlDocument
        Dim tempNode2 As Xml.XmlNode
        Dim retStr As String = ""

        If dev_load_filename <> "" Then
            Try
                ' With no resolver, the document does not fetch external DTDs or entities named in
                ' the file.
                lDoc.XmlResolver = Nothing
                lDoc.Load(dev_load_filename)
            Catch ex As Exception
                frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                Exit Sub
            End Try
        Else
            frmMain.CommsErr("You must first select a file to load.", "DX80 UCT ERROR")
            Exit Sub
        End If
        ' Every eeprom element is gathered here; only the one whose first attribute is "64" is
        ' used below.
        temp64List = lDoc.GetElementsByTagName("eeprom")

        Try
            tempNodeList = lDoc.GetElementsByTagName("device_type")

            ' Any device_type element whose text is not NODE ends the load before anything is
            ' sent; a file with no device_type element passes this check.
            If Not tempNodeList Is Nothing Then

                For Each tempNode In tempNodeList
                    If Not tempNode.InnerText = "NODE" Then
                        frmMain.CommsErr("The XML file provided is for a DX80 " & tempNode.InnerText & ", not for a DX80 Node. Cannot Load given file.", "DX80 UCT ERROR")
                        Exit Sub
                    End If
                Next tempNode
            End If
        Catch ex As Exception
            frmMain.CommsErr("Cannot Load given file.", "DX80 UCT ERROR")
        End Try

        frmMain.showSending()
        ' With slave ID 1 and node 3 this gives "01" & "42" & "03" & "040000" & "01" =
        ' "01420304000001" before the CRC. Only the reply's validity is checked, to confirm that
        ' the node answers.
        retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & Hex(dev_load_cb.SelectedIndex).PadLeft(2, "0") & "040000" & Hex(1).PadLeft(2, "0")
        retStr = frmMain.appendCRC(retStr)

        If frmMain.txrx(retStr, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            Exit Sub
        End If

        ' On a mismatch the user decides; anything but OK ends the load quietly with showSuccess
        ' and no writes.
        If getDevicePN(lDoc) = False Then
            Dim warning = New warning
            warning.Label1.Text = "Device part numbers do not match. Continue?" & Environment.NewLine & "File Part Number: " & gFileModelNumber & Environment.NewLine & "Device Part Number: " & gModelNumber
            If Not warning.ShowDialog() = Windows.Forms.DialogResult.OK Then
                frmMain.showSuccess()
                Exit Sub
            End If
        End If

        For Each tempNode2 In temp64List
            If tempNode2.Attributes(0).InnerText = "64" Then
                tempNodeList = tempNode2.ChildNodes
                Dim numNodes As Integer = tempNodeList.Count
                ' Progress is scaled by 1000 so fractional steps survive. With 50 blocks each step
                ' is 99/50 = 1.98, passed as 1980, against a Maximum raised from 100 to 100000.
                ' Maximum is set back to 100 on both exit paths below.
                Dim percentageVal As Double = 99 / numNodes
                frmMain.progress_bar.Maximum = frmMain.progress_bar.Maximum * 1000
                percentageVal = percentageVal * 1000
                For Each tempNode In tempNodeList

                    ' A block's InnerText is its address and value child texts joined, e.g. "0A05"
                    ' and "FF" give "0A05FF". For slave 1 and node 3 the request before the CRC is
                    ' then "0141030300" followed by "0A05FF".
                    retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41" & Hex(dev_load_cb.SelectedIndex).PadLeft(2, "0") & "0300"
                    retStr &= tempNode.InnerText
                    retStr = frmMain.appendCRC(retStr)

                    ' Blocks at addresses 1101, 1103, 1104 and 1112 are never written back to a
                    ' node, whatever the I/O-only setting.
                    If tempNode.InnerText.Substring(0, 4) = "1101" Or tempNode.InnerText.Substring(0, 4) = "1103" Or tempNode.InnerText.Substring(0, 4) = "1104" Or tempNode.InnerText.Substring(0, 4) = "1112" Then
                    Else
                        ' With I/O-only checked, only blocks whose first two hex digits are 01 to
                        ' 10 (1 to 16) are sent. "0A05FF" gives 10 and is sent; a block starting
                        ' "3C" gives 60 and is skipped.
                        If cbLoadIOOnly.Checked = True Then
                            If Int("&H" & tempNode.InnerText.Substring(0, 2)) < 1 Or Int("&H" & tempNode.InnerText.Substring(0, 2)) > 16 Then
                                Continue For
                            End If
                        End If

                        ' Each write passes 200 where the opening check passes the configured
                        ' retry count.
                        If frmMain.txrx(retStr, 200, False, False, "").isValid = False Then
                            frmMain.showError()
                            frmMain.progress_bar.Maximum = 100
                            Exit Sub
                        End If

                        ' Progress errors are swallowed so a display problem cannot interrupt the
                        ' transfer.
                        Try
                            updateProgressBar((percentageVal))
                        Catch ex As Exception

                        End Try
                    End If


                Next tempNode
            End If
        Next tempNode2
        frmMain.progress_bar.Maximum = 100
        frmMain.showSuccess()
    End Sub

    ' Returns whether the part number from the load file matches the one
    ' read from the device
    Function getDevicePN(ByVal lDoc As System.Xml.XmlDocument) As String

        ' Reads the six bytes at offsets 06 to 0B of block 00 from the device chosen in the load
        ' combo and assembles gModelNumber. It then takes the file's model_number text, and the
        ' result is the plain string equality of the two.
        Dim localcount As Integer = 0
        Dim retStr As String = ""
        Dim ndNumBuf As String

        Dim model_numberNodeList As Xml.XmlNodeList
        Dim model_numberNode As Xml.XmlNode
        ndNumBuf = ""
        Dim msg As New Message

        ' The gateway is addressed as "64"; a node uses its index in two hex digits, e.g. index 12
        ' becomes "0C".
        If dev_load_cb.SelectedIndex = 0 Then
            ndNumBuf = "64"
        Else
            ndNumBuf = Hex(dev_load_cb.SelectedIndex).PadLeft(2, "0")
        End If


        gModelNumber = ""
        For localcount = 6 To &HB
            ' For the gateway with slave ID 1, the first request is "01426404000006" before the
            ' CRC.
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & ndNumBuf & "040000" & Hex(localcount).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 100)
            ' A failed read only resets the progress Maximum; that character is missing from
            ' gModelNumber, so the comparison usually fails and the user is asked.
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
            Else
                updateModelNumber(msg.rxMessage)
            End If

        Next

        Try
            model_numberNodeList = lDoc.GetElementsByTagName("model_number")

            ' Each model_number element overwrites the value, so the last one in document order
            ' wins.
            If Not model_numberNodeList Is Nothing Then
                For Each model_numberNode In model_numberNodeList
                    gFileModelNumber = model_numberNode.InnerText
                Next model_numberNode
            End If
        Catch ex As Exception
            frmMain.CommsErr("Cannot Load given file.", "DX80 UCT ERROR")
        End Try

        If gFileModelNumber = gModelNumber Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes a gateway file back in four stages: first-area blocks, gateway-only blocks, io_point
    ''' records and master_map records. Each request is built from the slave ID, a fixed prefix and
    ''' the element's text, and a CRC is appended. Progress gets 10 after the part-number check and
    ''' 20 after each stage, added to the bar's current value. A failed write names the device in an
    ''' error and stops, leaving the earlier writes on the device.
    ''' </summary>
    Private Sub load_gw_info()

        Dim lDoc As New Xml.XmlDocument
        Dim tempNodeList As Xml.XmlNodeList
        Dim tempNode As Xml.XmlNode
        Dim temp64List As Xml.XmlNodeList
        Dim tempNode2 As Xml.XmlNode
        Dim retStr As String = ""

        Dim lIopointNode As Xml.XmlNode
        Dim lIoPointList As Xml.XmlNodeList

        Dim lMasterMapNodeList As Xml.XmlNodeList
        Dim lMasterMapNode As Xml.XmlNode

        If dev_load_filename <> "" Then
            Try
                lDoc.XmlResolver = Nothing
                lDoc.Load(dev_load_filename)
            Catch ex As Exception
                frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                Exit Sub
            End Try
        Else
            frmMain.CommsErr("You must first select a file to load.", "DX80 UCT ERROR")
            Exit Sub
        End If

        temp64List = lDoc.GetElementsByTagName("eeprom")

        Try
            tempNodeList = lDoc.GetElementsByTagName("device_type")

            If Not tempNodeList Is Nothing Then

                For Each tempNode In tempNodeList
                    ' Any device_type other than GATEWAY ends the load before anything is sent.
                    If Not tempNode.InnerText = "GATEWAY" Then
                        frmMain.CommsErr("The XML file provided is for a DX80 " & tempNode.InnerText & ", not for a DX80 Gateway. Cannot Load given file.", "DX80 UCT ERROR")
                        Exit Sub
                    End If
                Next tempNode
            End If
        Catch ex As Exception
            frmMain.CommsErr("Cannot Load given file.", "DX80 UCT ERROR")
        End Try

        frmMain.showSending()

        ' Reachability check against the gateway, which is addressed as "64"; the reply content is
        ' not used.
        retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "4264040000" & Hex(1).PadLeft(2, "0")
        retStr = frmMain.appendCRC(retStr)
        If frmMain.txrx(retStr, My.Settings.txrxRetryCount, False, False, "").isValid = False Then
            frmMain.showError()
            frmMain.CommsErr("Device: " & dev_load_cb.Text & " is not responding.", "DX80 UCT ERROR")
            Exit Sub
        End If

        If getDevicePN(lDoc) = False Then
            Dim warning = New warning
            warning.Label1.Text = "File Part Number: " & gFileModelNumber & Environment.NewLine & "Device Part Number: " & gModelNumber & Environment.NewLine & "Device part numbers do not match. Continue?"
            If Not warning.ShowDialog() = Windows.Forms.DialogResult.OK Then
                frmMain.showSuccess()
                Exit Sub
            End If
        End If

        updateProgressBar(10)

        For Each tempNode2 In temp64List
            ' Unlike the node loader, no addresses are excluded from this area.
            If tempNode2.Attributes(0).InnerText = "64" Then
                tempNodeList = tempNode2.ChildNodes

                For Each tempNode In tempNodeList

                    ' The GoTo lands on the Next, so it acts as Continue For: blocks whose first
                    ' two hex digits fall outside 1 to 16 are skipped.
                    If cbLoadIOOnly.Checked = True Then
                        If Int("&H" & tempNode.InnerText.Substring(0, 2)) < 1 Or Int("&H" & tempNode.InnerText.Substring(0, 2)) > 16 Then
                            GoTo done_loading_64
                        End If
                    End If

                    ' With slave ID 1, block "0A05FF" is sent as "01416403000A05FF" before the
                    ' CRC.
                    retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41" & "640300"
                    retStr &= tempNode.InnerText
                    retStr = frmMain.appendCRC(retStr)

                    If frmMain.txrx(retStr, 10, False, False, "").isValid = False Then
                        frmMain.showError()
                        frmMain.CommsErr("Device: " & dev_load_cb.Text & " is not responding.", "DX80 UCT ERROR")
                        Exit Sub
                    End If

done_loading_64:
                Next tempNode
                updateProgressBar(20)
            ElseIf tempNode2.Attributes(0).InnerText = "649" Then
                ' In I/O-only mode the whole 649 area is skipped by jumping to the outer Next.
                If cbLoadIOOnly.Checked = True Then
                    GoTo done_loading_649
                Else

                    tempNodeList = tempNode2.ChildNodes

                    For Each tempNode In tempNodeList

                        ' Gateway-only blocks use the prefix "640301" in place of the first area's
                        ' "640300".
                        retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "41" & "640301"
                        retStr &= tempNode.InnerText
                        retStr = frmMain.appendCRC(retStr)

                        If frmMain.txrx(retStr, 10, False, False, "").isValid = False Then
                            frmMain.showError()
                            frmMain.CommsErr("Device: " & dev_load_cb.Text & " is not responding.", "DX80 UCT ERROR")
                            Exit Sub
                        End If
                    Next tempNode
                    updateProgressBar(20)
                End If

            End If
done_loading_649:
        Next tempNode2

        ' I/O-only loads end here, leaving the device's link records and master maps untouched.
        If cbLoadIOOnly.Checked = True Then
            frmMain.showSuccess()
            Exit Sub
        End If

        ' These texts were produced by IOPoint.ModbusFormat in doSave and are sent after the slave
        ' ID and "64".
        lIoPointList = lDoc.GetElementsByTagName("io_point")

        For Each lIopointNode In lIoPointList

            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "64"
            retStr &= lIopointNode.InnerText
            retStr = frmMain.appendCRC(retStr)
            ' Records whose text starts with "3" are not sent; the CRC string built above is
            ' simply discarded for them.
            If Not lIopointNode.InnerText.Substring(0, 1) = "3" Then
                If frmMain.txrx(retStr, 10, False, False, "").isValid = False Then
                    frmMain.showError()
                    frmMain.CommsErr("Device: " & dev_load_cb.Text & " is not responding.", "DX80 UCT ERROR")
                    Exit Sub
                End If
            End If

        Next lIopointNode
        updateProgressBar(20)

        ' Master map texts are sent after the slave ID and "66", one request each.
        lMasterMapNodeList = lDoc.GetElementsByTagName("master_map")

        For Each lMasterMapNode In lMasterMapNodeList

            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "66"
            retStr &= lMasterMapNode.InnerText
            retStr = frmMain.appendCRC(retStr)
            If frmMain.txrx(retStr, 10, False, False, "").isValid = False Then
                frmMain.showError()
                frmMain.CommsErr("Device: " & dev_load_cb.Text & " is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

        Next lMasterMapNode
        updateProgressBar(20)

        frmMain.showSuccess()

    End Sub

    Private Sub btnSave_Click()

        ' Both a device and a target file must be chosen; index 0 saves the gateway layout, and
        ' any higher index saves a node with that number.
        If dev_save_cb.SelectedIndex < 0 Then
            frmMain.CommsErr("You must first select a Device.", "DX80 UCT ERROR")
            Exit Sub
        End If

        If dev_save_filename = "" Then
            frmMain.CommsErr("You must first enter a filename.", "DX80 UCT ERROR")
            Exit Sub
        End If

        Me.Enabled = False

        If dev_save_cb.SelectedIndex = 0 Then
            save_gw_info()
        ElseIf dev_save_cb.SelectedIndex > 0 Then
            save_node_info()
        End If

        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' The reply's two hex characters at offset 14 hold the byte read, which is appended as one
    ''' character: "41" becomes 65 and then "A". A zero byte adds nothing, so zero padding drops out
    ''' of the part number.
    ''' </summary>
    Private Sub updateModelNumber(ByVal Buffer As String)

        Dim tempNum As UInt16

        tempNum = Int("&H" & Buffer.Substring(14, 2))

        If tempNum = 0 Then
            Exit Sub
        Else
            gModelNumber = gModelNumber & Chr(tempNum)
        End If


    End Sub

    ''' <summary>
    ''' A "00" value stores that single byte as a block and clears gIOEnabled, so the caller skips
    ''' the block's other offsets. Any other value sets gIOEnabled and stores nothing here, because
    ''' the caller then reads all 32 bytes, this one included.
    ''' </summary>
    Private Sub updateIOEnabled(ByVal Buffer As String)

        If Buffer.Substring(14, 2) = "00" Then
            gIOEnabled = False
            Dim tempBlock As New EEBlock(Buffer.Substring(10, 4), Buffer.Substring(14, 2), "00")
            EE_64_list.Add(tempBlock)
        Else
            gIOEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads a gateway in this order: six part-number bytes, first-area blocks 01 to 11 hex, three
    ''' ranges of the gateway-only area, 392 link records, then 64 master maps. These fill the list
    ''' fields that doSave writes. Maximum is set to 825 and the bar moves in small steps; if more
    ''' steps arrive than fit, updateProgressBar pins it at Maximum. Any failed reply resets Maximum
    ''' to 100 and stops without writing the file.
    ''' </summary>
    Sub save_gw_info()

        Dim cnt As Integer = 0
        Dim cnt2 As Integer = 0
        Dim retStr As String = ""
        Dim msg As New Message

        frmMain.showSending()

        frmMain.progress_bar.Maximum = 825

        gModelNumber = ""
        ' Same part-number read as getDevicePN, except that a failed read here aborts the save.
        For cnt = 6 To &HB
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "4264040000" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 300)
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.showError()
                Exit Sub
            Else
                updateModelNumber(msg.rxMessage)
            End If
            updateProgressBar(10)
        Next

        EE_64_list.Clear()
        ' Offset 01 of each block is read first. For slave ID 1 and block 5 the request before the
        ' CRC is "01" & "42" & "640400" & "05" & "01" = "01426404000501".
        For cnt = 1 To &H11

            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & "640400" & Hex(cnt).PadLeft(2, "0") & "01"
            retStr = frmMain.appendCRC(retStr)

            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
                Exit Sub
            Else
                updateIOEnabled(msg.rxMessage)
            End If
            ' Block 11 hex is always read in full. If its offset 01 byte was "00", updateIOEnabled
            ' has already stored it, so that address appears twice in the list.
            If gIOEnabled = True Or cnt = &H11 Then
                For cnt2 = 0 To 31

                    retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & "640400" & Hex(cnt).PadLeft(2, "0") & Hex(cnt2).PadLeft(2, "0")
                    retStr = frmMain.appendCRC(retStr)

                    msg = frmMain.readDeviceEEPROM(retStr, 500)
                    If msg.isValid = False Then
                        frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
                        frmMain.progress_bar.Maximum = 100
                        frmMain.showError()
                        Exit Sub
                    Else

                    End If
                    ' Reply characters 10 to 13 become the address and 14 to 15 the value,
                    ' matching the address-then-value text the loaders send back.
                    Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
                    EE_64_list.Add(tempBlock)
                    updateProgressBar(1)
                Next

            End If
            updateProgressBar(1)

        Next

        ' The gateway-only area is filled from offsets 00 to 0F of the first range, 00 to 11 hex
        ' of the second, then one single read: 16 + 18 + 1 = 35 entries.
        EE_649_list.Clear()
        For cnt = 0 To &HF
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "4264040101" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
                frmMain.progress_bar.Maximum = 100
                frmMain.showError()
                Exit Sub
            Else

            End If
            Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
            EE_649_list.Add(tempBlock)
            updateProgressBar(1)
        Next

        For cnt = 0 To &H11
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "4264040102" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
                frmMain.progress_bar.Maximum = 100
                frmMain.showError()
                Exit Sub
            Else

            End If
            Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
            EE_649_list.Add(tempBlock)
            updateProgressBar(1)
        Next

        retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "426404012B00"
        retStr = frmMain.appendCRC(retStr)
        msg = frmMain.readDeviceEEPROM(retStr, 500)
        If msg.isValid = False Then
            frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
            frmMain.progress_bar.Maximum = 100
            frmMain.showError()
            Exit Sub
        Else

        End If
        Dim tempBlock2 As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
        EE_649_list.Add(tempBlock2)

        EE_649_linking_list.Clear()
        ' The outer counter 00 to 30 hex selects a device: 0 is sent as "64" for the gateway
        ' itself and others as their number. The inner 1 to 8 selects an entry, giving 49 × 8 =
        ' 392 requests. Slave 1, device 2, entry 3 gives "01650203".
        For cnt = 0 To &H30
            For cnt2 = 1 To 8
                If cnt = 0 Then
                    retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "6564"
                Else
                    retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "65" & Hex(cnt).PadLeft(2, "0")
                End If

                retStr &= Hex(cnt2).PadLeft(2, "0")
                retStr = frmMain.appendCRC(retStr)
                msg = frmMain.txrx(retStr, 200, False, False, "")

                If msg.isValid = False Then
                    frmMain.progress_bar.Maximum = 100
                    frmMain.showError()
                    Exit Sub
                Else

                End If
                ' Reply characters 4 to 11 are split into four two-character fields for the
                ' IOPoint.
                Dim ioPointTemp As New IOPoint(msg.rxMessage.Substring(4, 2), msg.rxMessage.Substring(6, 2), msg.rxMessage.Substring(8, 2), msg.rxMessage.Substring(10, 2))
                EE_649_linking_list.Add(ioPointTemp)
                updateProgressBar(1)
            Next
        Next

        EE_649_master_map_list.Clear()
        ' Maps 1 to 40 hex are requested by number, e.g. map 10 as "01670A" for slave 1. The same
        ' request is sent twice, and only the second reply is parsed; its 20 characters from
        ' offset 4 build the MasterMap.
        For cnt = 1 To &H40
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "67" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            If frmMain.txrx(retStr, 200, False, False, "").isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.showError()
                frmMain.CommsErr("Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If
            msg = frmMain.txrx(retStr, 200, False, False, "")
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.showError()
                Exit Sub
            Else

            End If
            Dim MasterMapTemp As New MasterMap(msg.rxMessage.Substring(4, 20))
            Try
                EE_649_master_map_list.Add(MasterMapTemp)
            Catch ex As Exception

            End Try
            updateProgressBar(1)
        Next

        frmMain.progress_bar.Maximum = 100

        ' doSave has already reported its own failure, so only success is shown here.
        If Not doSave() Then Exit Sub

        frmMain.showSuccess()

    End Sub

    ''' <summary>
    ''' The file root is eeproms. It holds model_number, device_type and eeprom val 64, and for a
    ''' gateway also eeprom val 649, io_points and master_maps. The loader finds these by tag name
    ''' and by their text. Returns False when the file could not be written.
    ''' </summary>
    Private Function doSave() As Boolean

        Dim cnt As Integer = 0

        Dim newDoc As New Xml.XmlDocument
        Dim xmlDeclaration As Xml.XmlDeclaration
        Dim xmlEeproms, xmlAddress As Xml.XmlElement
        xmlAddress = Nothing
        xmlDeclaration = newDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
        newDoc.AppendChild(xmlDeclaration)
        xmlEeproms = newDoc.CreateElement("eeproms")
        newDoc.AppendChild(xmlEeproms)

        Dim xmlModelNumber As Xml.XmlElement
        xmlModelNumber = newDoc.CreateElement("model_number")
        xmlModelNumber.InnerText = gModelNumber
        xmlEeproms.AppendChild(xmlModelNumber)

        Dim xmlDeviceType As Xml.XmlElement
        xmlDeviceType = newDoc.CreateElement("device_type")
        ' The loaders check this text, so a file saved from the gateway entry can only be loaded
        ' onto the gateway, and likewise for nodes.
        If dev_save_cb.SelectedIndex = 0 Then
            xmlDeviceType.InnerText = "GATEWAY"
        Else
            xmlDeviceType.InnerText = "NODE"
        End If
        xmlEeproms.AppendChild(xmlDeviceType)

        Dim xmlEeprom64 As Xml.XmlElement
        xmlEeprom64 = newDoc.CreateElement("eeprom")
        xmlEeprom64.Attributes.Append(newDoc.CreateAttribute("val"))
        xmlEeprom64.Attributes("val").Value = "64"
        xmlEeproms.AppendChild(xmlEeprom64)

        ' Each block element holds address then value children, so a loader reading the block's
        ' InnerText gets the two texts concatenated.
        For cnt = 0 To EE_64_list.Count - 1

            Dim xmlBlock As Xml.XmlElement
            xmlBlock = newDoc.CreateElement("block")
            xmlEeprom64.AppendChild(xmlBlock)
            xmlAddress = newDoc.CreateElement("address")
            xmlAddress.InnerText = EE_64_list(cnt).HexAddress
            Dim xmlValue As Xml.XmlElement
            xmlValue = newDoc.CreateElement("value")
            xmlValue.InnerText = EE_64_list(cnt).HexValue

            xmlBlock.AppendChild(xmlAddress)
            xmlBlock.AppendChild(xmlValue)


        Next

        ' Node files carry only the val 64 area; the 649 area, io_points and master_maps are
        ' written for the gateway only.
        If dev_save_cb.SelectedIndex = 0 Then
            Dim xmlEeprom649 As Xml.XmlElement
            xmlEeprom649 = newDoc.CreateElement("eeprom")
            xmlEeprom649.Attributes.Append(newDoc.CreateAttribute("val"))
            xmlEeprom649.Attributes("val").Value = "649"
            xmlEeproms.AppendChild(xmlEeprom649)


            For cnt = 0 To EE_649_list.Count - 1
                Dim xmlBlock As Xml.XmlElement
                xmlBlock = newDoc.CreateElement("block")
                xmlEeprom649.AppendChild(xmlBlock)
                xmlAddress = newDoc.CreateElement("address")
                xmlAddress.InnerText = EE_649_list(cnt).HexAddress
                Dim xmlValue As Xml.XmlElement
                xmlValue = newDoc.CreateElement("value")
                xmlValue.InnerText = EE_649_list(cnt).HexValue

                xmlBlock.AppendChild(xmlAddress)
                xmlBlock.AppendChild(xmlValue)

            Next

            Dim xmlIoPoints As Xml.XmlElement
            xmlIoPoints = newDoc.CreateElement("io_points")
            xmlEeproms.AppendChild(xmlIoPoints)
            For cnt = 0 To EE_649_linking_list.Count - 1
                Dim lIoPoint As Xml.XmlElement
                lIoPoint = newDoc.CreateElement("io_point")
                lIoPoint.InnerText = EE_649_linking_list(cnt).ModbusFormat
                xmlIoPoints.AppendChild(lIoPoint)
            Next

            Dim xmlMasterMaps As Xml.XmlElement
            xmlMasterMaps = newDoc.CreateElement("master_maps")
            xmlEeproms.AppendChild(xmlMasterMaps)
            For cnt = 0 To EE_649_master_map_list.Count - 1
                Dim lMasterMap As Xml.XmlElement
                lMasterMap = newDoc.CreateElement("master_map")
                lMasterMap.InnerText = EE_649_master_map_list(cnt).ModbusFormat
                xmlMasterMaps.AppendChild(lMasterMap)
            Next

        End If

        ' An exception from Save, such as an unwritable path, is shown and makes the result False.
        If dev_save_filename <> "" Then
            Try
                newDoc.Save(dev_save_filename)
            Catch ex As Exception
                frmMain.showError()
                frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
                Return False
            End Try
        Else

            frmMain.CommsErr("You must first enter a filename.", "DX80 UCT ERROR")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Saves a node; every request addresses it by its combo index in two hex digits. All four
    ''' lists are cleared first, so data from an earlier gateway save never lands in a node file. It
    ''' reads the part number, then blocks 01 to 11 hex using the same offset 01 rule as the
    ''' gateway, then 18 bytes of block 3C.
    ''' </summary>
    Private Sub save_node_info()

        Dim cnt As Integer = 0
        Dim cnt2 As Integer = 0
        Dim retStr As String = ""
        Dim msg As New Message

        frmMain.showSending()

        gModelNumber = ""

        EE_64_list.Clear()
        EE_649_list.Clear()
        EE_649_linking_list.Clear()
        EE_649_master_map_list.Clear()

        ' The bar restarts at 0 and gets 3 for each of 6 + 17 + 18 = 41 steps, 123 in total. With
        ' a Maximum of 100, updateProgressBar pins the bar at 100 near the end.
        frmMain.progress_bar.Value = 0

        For cnt = 6 To &HB
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & Hex(dev_save_cb.SelectedIndex).PadLeft(2, "0") & "040000" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.CommsErr("Device: " & dev_save_cb.SelectedIndex.ToString & "  is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
                Exit Sub
            Else
                updateModelNumber(msg.rxMessage)
            End If
            updateProgressBar(3)
        Next


        For cnt = 1 To &H11
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & Hex(dev_save_cb.SelectedIndex).PadLeft(2, "0") & "0400" & Hex(cnt).PadLeft(2, "0") & "01"
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.CommsErr("Device: " & dev_save_cb.SelectedIndex.ToString & "  is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
                Exit Sub
            Else

                ' Same rule as updateIOEnabled: a "00" value keeps just this byte and skips the
                ' rest of the block.
                If msg.rxMessage.Substring(14, 2) = "00" Then
                    gIOEnabled = False
                    Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
                    EE_64_list.Add(tempBlock)
                Else
                    gIOEnabled = True
                End If

                ' Block 11 hex is read in full even when its offset 01 byte is "00".
                If gIOEnabled = True Or cnt = &H11 Then
                    For cnt2 = 0 To 31
                        retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & Hex(dev_save_cb.SelectedIndex).PadLeft(2, "0") & "0400" & Hex(cnt).PadLeft(2, "0") & Hex(cnt2).PadLeft(2, "0")
                        retStr = frmMain.appendCRC(retStr)
                        msg = frmMain.readDeviceEEPROM(retStr, 500)
                        If msg.isValid = False Then
                            frmMain.progress_bar.Maximum = 100
                            frmMain.CommsErr("Device: " & dev_save_cb.SelectedIndex.ToString & "  is not responding.", "DX80 UCT ERROR")
                            frmMain.showError()
                            Exit Sub
                        Else
                            Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
                            EE_64_list.Add(tempBlock)
                        End If

                    Next
                End If

            End If
            updateProgressBar(3)
        Next

        For cnt = 0 To &H11
            ' Offsets 00 to 11 hex of block 3C; slave 1, node 3, offset 5 gives "01420304003C05".
            ' These addresses start with 3C (60), so a load with I/O-only checked skips them.
            retStr = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "42" & Hex(dev_save_cb.SelectedIndex).PadLeft(2, "0") & "04003C" & Hex(cnt).PadLeft(2, "0")
            retStr = frmMain.appendCRC(retStr)
            msg = frmMain.readDeviceEEPROM(retStr, 500)
            If msg.isValid = False Then
                frmMain.progress_bar.Maximum = 100
                frmMain.CommsErr("Device: " & dev_save_cb.SelectedIndex.ToString & "  is not responding.", "DX80 UCT ERROR")
                frmMain.showError()
                Exit Sub
            Else
                Dim tempBlock As New EEBlock(msg.rxMessage.Substring(10, 4), msg.rxMessage.Substring(14, 2), "00")
                EE_64_list.Add(tempBlock)
            End If
            updateProgressBar(3)
        Next


        If Not doSave() Then Exit Sub
        frmMain.showSuccess()

    End Sub

    ''' <summary>
    ''' Adds val to the bar's Value; a result above Maximum throws ArgumentOutOfRangeException,
    ''' which is caught and the bar set to Maximum. val is untyped, so both Integer steps and
    ''' load_node_info's Double steps are accepted and converted to Integer on assignment.
    ''' </summary>
    Sub updateProgressBar(ByVal val)

        Try
            frmMain.progress_bar.Value += val
        Catch ex As Exception
            frmMain.progress_bar.Value = frmMain.progress_bar.Maximum
        End Try
    End Sub


    Private Sub btnBrowseSave_Click()

        ' Offers .xml files; on OK the path is stored and shown in hex_text_box, and on cancel the
        ' previous path stays.
        Dim sfd As New SaveFileDialog()

        sfd.Filter = "XML |*.xml"
        sfd.AddExtension = True
        If sfd.ShowDialog() = DialogResult.OK Then
            dev_save_filename = sfd.FileName
            hex_text_box.Text = dev_save_filename
        End If

    End Sub

    Private Sub btnBrowseLoad_Click()

        ' On OK the chosen path becomes the load source and is shown in read_hex_textbox; on
        ' cancel the previous path stays.
        Dim ofd As New OpenFileDialog()

        ofd.Filter = "XML |*.xml"
        ofd.AddExtension = True
        If ofd.ShowDialog() = DialogResult.OK Then
            dev_load_filename = ofd.FileName
            read_hex_textbox.Text = dev_load_filename
        End If

    End Sub

End Class
