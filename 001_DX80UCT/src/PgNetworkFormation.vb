' Scans a DX80 gateway for which of nodes 1 to 56 are present, lists them under a gateway row in a
' tree list view, and runs a site survey on a selected node to fill in its signal counts. The
' query button leads to query_network_button_Click, which polls one register per node through
' frmMain.txrx and adds a DX80Device for each node that answers 128. The signal quality menu leads
' to get_a_device, which stores the selected node's table index in gDeviceAddressIndex;
' getSiteSurveyResults then starts the survey, waits, writes the counts into that entry and stops
' it. add_tree_nodes rebuilds the view from NetworkTable after either path, and after a query,
' entry 0 is a gateway placeholder with NodeNumber -1.
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Math

Public Class PgNetworkFormation
    ''' <summary>
    ''' Entry 0 stands for the gateway and node entries follow in scan order, so display loops start
    ''' at index 1.
    ''' </summary>
    Private NetworkTable As New List(Of DX80Device)
    ''' <summary>
    ''' Hand-off between get_a_device, which sets it, and getSiteSurveyResults, which writes the
    ''' survey counts into that entry.
    ''' </summary>
    Private gDeviceAddressIndex As Integer = 0
    Private gCurNetworkNode As Integer = 0

    Private Sub GetSignalQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSignalQualityToolStripMenuItem.Click
        ' The form stays disabled for the whole blocking serial exchange so no second request can
        ' start.
        Enabled = False
        get_a_device(True, False)
        Enabled = True

    End Sub

    Private Sub PgNetworkFormation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clicks land on the button's inner label, so the handler is attached to the label and
        ' buttonClick finds the button through its Parent.
        AddHandler btnQueryNetwork.lblText.Click, AddressOf buttonClick
    End Sub

    Public Property ResizePanel() As Size
        Get
            Return tlvNetwork.Size
        End Get
        Set(ByVal value As Size)
            ' A 1000x800 panel gives a 700x450 tree list view.
            tlvNetwork.Size = New Size(value.Width - 300, value.Height - 350)
            Panel4.Size = New Size(Panel3.Width(), Panel4.Height())
            ' Keeps the query button 82 pixels in from the tree list's right edge.
            btnQueryNetwork.Location = New Size(tlvNetwork.Size.Width - 82, btnQueryNetwork.Location.Y)
            Refresh()

        End Set
    End Property

    Private Sub buttonClick(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs)

        Dim btn As HighlightButton
        ' sender is the label inside the HighlightButton, so its parent is the button to compare
        ' by name.
        btn = CType(sender.Parent, HighlightButton)

        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow

        Enabled = False
        '*********************************************************************
        If btn.Name = btnQueryNetwork.Name Then
            query_network_button_Click()
        End If
        '*********************************************************************

        Enabled = True
    End Sub

    Private Sub query_network_button_Click()
        Dim copy_address_index As UInt16
        Dim node_index As Integer = 0
        Dim tx_msg As String = ""
        Dim network_event_percent As Double = 0
        Dim response As New Message
        Dim network_node_totaldevices_count As Integer = 56

        lblNumDevsInNetwork.Text = "---"
        tlvNetwork.Items.Clear()
        NetworkTable.Clear()
        frmMain.showSendingGet()
        ' Integer division gives 100 \ 56 = 1, so each polled node moves the bar by 1.
        network_event_percent = 100 \ network_node_totaldevices_count

        ' Placeholder for the gateway, matched later when the gateway row (node -1) is selected.
        NetworkTable.Add(New DX80Device)
        NetworkTable(NetworkTable.Count - 1).NodeNumber = -1

        node_index = 1

        While node_index <= 56
            gCurNetworkNode = node_index

            ' Request frame in hex: slave ID in two digits, function 03, register address
            ' node*16+7 in four digits, count 0001, then the CRC; node 3 gives address 0037.
            tx_msg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "03"
            tx_msg += Hex(node_index * 16 + 7).PadLeft(4, "0"c)
            tx_msg += "0001"
            tx_msg = frmMain.appendCRC(tx_msg)

            ' A failed exchange aborts the whole scan, leaving NetworkTable holding only the nodes
            ' found so far and the view cleared.
            response = frmMain.txrx(tx_msg, My.Settings.txrxRetryCount, False, False, "")
            If Not response.isValid Then
                frmMain.showError()
                frmMain.CommsErr("DX80 Gateway is not responding.", "DX80 UCT ERROR")
                Exit Sub
            End If

            ' Characters 8-9 are the low byte of the returned register, after the two-digit ID,
            ' function and byte count and the register's high byte; 128 marks the node as present.
            copy_address_index = CUShort(Int("&H" + response.rxMessage.Substring(8, 2)))

            If copy_address_index = 128 Then
                NetworkTable.Add(New DX80Device)
                NetworkTable(NetworkTable.Count - 1).NodeNumber = gCurNetworkNode
            End If

            ' Clamps so the bar never passes its maximum of 100.
            If (frmMain.progress_bar.Value + network_event_percent) > 100 Then
                frmMain.progress_bar.Value = 100
            Else
                frmMain.progress_bar.Value += network_event_percent
            End If
            node_index += 1

        End While

        ' The view is rebuilt only once, after all 56 nodes are polled.
        If Not add_tree_nodes(False) Then
            frmMain.showError()
            Exit Sub
        End If

        frmMain.showSuccess()
        Exit Sub
    End Sub
    Public Function add_tree_nodes(ByVal get_sig_q As Boolean) As Boolean
        Dim node_device As TreeListViewItem = Nothing
        Dim index As Integer = 0
        Dim gateway_device As TreeListViewItem

        Try
            tlvNetwork.Items.Clear()
            gateway_device = New TreeListViewItem("DX80 Gateway", 0)
            gateway_device.Expand()
            gateway_device.SubItems.Add("")
            tlvNetwork.Items.Add(gateway_device)

            For index = 1 To NetworkTable.Count - 1
                node_device = New TreeListViewItem("DX80 Node " + NetworkTable(index).NodeNumber.ToString, 1)
                node_device.Expand()
                node_device.SubItems.Add(NetworkTable(index).NodeNumber.ToString)

                ' All four counts at zero means no survey has been run for this node, so its five
                ' columns show dashes.
                If NetworkTable(index).GreenCount + NetworkTable(index).YellowCount + NetworkTable(index).RedCount + NetworkTable(index).MissedCount < 1 Then
                    node_device.SubItems.Add("---")
                    node_device.SubItems.Add("---")
                    node_device.SubItems.Add("---")
                    node_device.SubItems.Add("---")
                    node_device.SubItems.Add("---")
                Else
                    ' Shown percentage is green + yellow + red with missed left out; counts 60, 20
                    ' and 10 show "90 %".
                    node_device.SubItems.Add((NetworkTable(index).GreenCount + NetworkTable(index).YellowCount + NetworkTable(index).RedCount).ToString + " %")
                    node_device.SubItems.Add(NetworkTable(index).GreenCount)
                    node_device.SubItems(node_device.SubItems.Count - 1).ForeColor = Color.Green
                    node_device.SubItems.Add(NetworkTable(index).YellowCount)
                    node_device.SubItems(node_device.SubItems.Count - 1).ForeColor = Color.Orange
                    node_device.SubItems.Add(NetworkTable(index).RedCount)
                    node_device.SubItems(node_device.SubItems.Count - 1).ForeColor = Color.Red
                    node_device.SubItems.Add(NetworkTable(index).MissedCount)

                End If
                gateway_device.Items.Add(node_device)
            Next
            ' Includes the gateway placeholder, so three nodes show "4".
            lblNumDevsInNetwork.Text = NetworkTable.Count.ToString()

        Catch ex As Exception
            ' Any failure while building rows is reported only as False; callers then show the
            ' error indicator.
            Return False
        End Try
        Return True
    End Function

    Public Sub get_a_device(ByVal get_sig As Boolean, ByVal get_factory As Boolean)
        Dim index As Integer = 0
        Dim node_number As Integer = -1

        Try
            Try
                ' Column 1 holds the node number as text; the gateway row's empty text or having
                ' no selection fails the conversion and gives -1.
                node_number = tlvNetwork.SelectedItems(0).SubItems(1).Text
            Catch ex As Exception
                node_number = -1
            End Try

            For index = 0 To NetworkTable.Count - 1
                If node_number = NetworkTable(index).NodeNumber Then
                    gDeviceAddressIndex = index
                    ' Replacing the entry clears earlier survey counts before the new survey fills
                    ' them.
                    NetworkTable(index) = New DX80Device
                    NetworkTable(index).NodeNumber = node_number
                    Exit For
                End If
            Next

            ' The gateway placeholder also carries -1, so the loop above matches it before this
            ' check rejects the request.
            If node_number = -1 Then
                frmMain.CommsErr("Site Survey cannot be done on a Gateway.", "DX80 UCT ERROR")
                Exit Sub
            End If

            frmMain.showSending()
            '*************************************************************************************************************
            If Not getSiteSurveyResults(node_number) Then
                Exit Sub
            End If

            If Not add_tree_nodes(False) Then
                frmMain.showError()
                Exit Sub
            End If

            frmMain.showSuccess()
        Catch ex As Exception
            frmMain.showError()
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try
    End Sub
    Public Function getSiteSurveyResults(ByVal node_number As Integer) As Boolean
        Dim index As Integer = 0
        Dim tx_msg As String = ""
        Dim response As New Message

        tx_msg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "06"
        ' Writes register 14 (function 06) with 20 as the high byte and the node number as the low
        ' byte; node 5 gives value 2005.
        tx_msg += Hex(14).PadLeft(4, "0"c)
        tx_msg += "20"
        tx_msg += Hex(node_number).PadLeft(2, "0"c)
        tx_msg = frmMain.appendCRC(tx_msg)

        response = frmMain.txrx(tx_msg, My.Settings.txrxRetryCount, False, False, "")
        If Not response.isValid Then
            frmMain.showError()
            frmMain.CommsErr("DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return False
        End If

        ' Twenty one-second waits on the calling thread give the survey about 20 seconds, moving
        ' the bar 5 per second.
        For index = 1 To 20
            Thread.Sleep(1000)
            If (frmMain.progress_bar.Value + 5) > 100 Then
                frmMain.progress_bar.Value = 100
            Else
                frmMain.progress_bar.Value += 5
            End If
        Next
        '******************************************************************
        tx_msg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "03"
        ' Reads two registers starting at address 6.
        tx_msg += Hex(6).PadLeft(4, "0"c)
        tx_msg += "0002"
        tx_msg = frmMain.appendCRC(tx_msg)

        response = frmMain.txrx(tx_msg, My.Settings.txrxRetryCount, False, False, "")
        If Not response.isValid Then
            frmMain.showError()
            frmMain.CommsErr("DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return False
        End If

        ' Response bytes after ID, function and byte count map as: first register high byte is
        ' red, low byte missed, second register high byte green, low byte yellow.
        NetworkTable(gDeviceAddressIndex).RedCount = CInt(Int("&H" + response.rxMessage.Substring(6, 2)))
        NetworkTable(gDeviceAddressIndex).MissedCount = CInt(Int("&H" + response.rxMessage.Substring(8, 2)))
        NetworkTable(gDeviceAddressIndex).GreenCount = CInt(Int("&H" + response.rxMessage.Substring(10, 2)))
        NetworkTable(gDeviceAddressIndex).YellowCount = CInt(Int("&H" + response.rxMessage.Substring(12, 2)))
        '*************************************************************************************************************

        tx_msg = Hex(frmMain.GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0"c) & "06"
        tx_msg += Hex(14).PadLeft(4, "0"c)
        ' Writes 2000 to register 14, the same high byte with node number 0, after the counts are
        ' read.
        tx_msg += "2000"
        tx_msg = frmMain.appendCRC(tx_msg)

        response = frmMain.txrx(tx_msg, My.Settings.txrxRetryCount, False, False, "")
        If Not response.isValid Then
            frmMain.showError()
            frmMain.CommsErr("DX80 Gateway is not responding.", "DX80 UCT ERROR")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Empty handler, so the menu opens with no per-item changes.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
End Class
