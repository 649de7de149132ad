' Builds and drives a master-mode tab: a grid of rule rows (local register, action, remote type,
' remote register, slave ID, poll timeout) that is read from and written to the Gateway one map
' entry at a time with the Modbus commands x66, x67 and x68. InitRemoteIOTable creates the row
' controls once on load and stores them in the parallel lists of clsRemoteIOTable, and every later
' step indexes those lists by row. Sending runs GetRemoteIOEntries, then CheckRuleOrder, then
' SendCurrentMasterList. Reading runs ClearRemoteIOEntries and then one x67 request per row, and
' HandleMasterTableRX routes each reply back into the grid. One buttonClick dispatcher disables
' the page while a command runs.
Imports System.Text
Imports libSXI.SXI.DX80
Imports libSXI.SXI.Modbus
Imports libSXI.SXI.Modbus.ModbusCommands
Imports libSXI.SXI.Shares

Public Class PgMasterMode

    ''' <summary>
    ''' Holds the constants that name, bound and label the grid controls, plus the per-row control
    ''' lists. Index i of each list belongs to grid row i, so all six lists must grow together and
    ''' match RowCount.
    ''' </summary>
    Public Class clsRemoteIOTable

        ''' <summary>
        ''' Tooltip texts are passed through SplitToolTip before use, so they can be written here as
        ''' single long lines.
        ''' </summary>
        Friend Const TIP_REMIO_LOCREG As String = "Defines the Modbus register within the Gateway master device and wireless system."
        Friend Const TIP_REMIO_ACTION As String = "Select an action to define the operation perform between the registers of the master device and the slave device. Read From sets the master device to read the remote slave register and copies the result into the local register. Write To writes the local register contents to the remote slave register. Select None if this table entry is empty."
        Friend Const TIP_REMIO_REMTYPE As String = "Defines the data type (bit or 2-byte word) in the remote slave device."
        Friend Const TIP_REMIO_REMREG As String = "Defines the slave device register to read/write."
        Friend Const TIP_REMIO_SLID As String = "Selects the unique Modbus slave ID number used for each slave. DX80 devices can have a Slave ID from 1 to 247."
        Friend Const TIP_REMIO_POLL As String = "Defines how long (in ms) the master waits for a slave response when performing that map action. If the slave device’s response is not received within the timeout period, the master device continues to the next table entry."

        Friend Const COL_COUNT As Integer = 7
        ''' <summary>
        ''' Number of rows built when My.Settings.MasterModeRuleCount is zero or less. See
        ''' InitRemoteIOTable.
        ''' </summary>
        Friend Const ROW_COUNT_DEFAULT As Integer = 32
        ''' <summary>
        ''' Control names end in the row index zero-padded to this width. For example, row 7 of the
        ''' local register column is named nudRemIOLocReg0007.
        ''' </summary>
        Friend Const NAME_INDEX_LEN As Integer = 4
        Friend Const NAME_NUD As String = "nudRemIO"
        Friend Const NAME_TXT As String = "txtRemIO"
        Friend Const NAME_CBO As String = "cboRemIO"
        Friend Const NAME_LBL As String = "lblRemIO"
        Friend Const NAME_CTL_MAP As String = "Map"
        Friend Const NAME_CTL_LOCREG As String = "LocReg"
        Friend Const NAME_CTL_ACT As String = "Act"
        Friend Const NAME_CTL_REMTYPE As String = "RemTyp"
        Friend Const NAME_CTL_REMREG As String = "RemReg"
        Friend Const NAME_CTL_SLAVID As String = "SlId"
        Friend Const NAME_CTL_POLL As String = "Poll"
        ''' <summary>
        ''' These texts are the combobox items. GetRemoteIOEntries, CheckValid and
        ''' ProcessMasterTableRead also compare them as strings, so changing one changes how rows
        ''' are encoded and decoded.
        ''' </summary>
        Friend Const CBOVAL_NONE As String = "None"
        Friend Const CBOVAL_ACT_READ As String = "Reads From"
        Friend Const CBOVAL_ACT_WRITE As String = "Writes To"
        Friend Const CBOVAL_REGTYPE_COIL As String = "Coil (output)"
        Friend Const CBOVAL_REGTYPE_DISCRETE As String = "Discrete Input"
        Friend Const CBOVAL_REGTYPE_INPUT As String = "Input Register"
        Friend Const CBOVAL_REGTYPE_HOLD As String = "Holding Register"
        Friend Const TXRX_RETRIES As Integer = 100

        ''' <summary>
        ''' Bounds given to the NumericUpDown controls. WriteNUD falls back to a control's Minimum
        ''' when a received value lies outside them.
        ''' </summary>
        Friend Const MIN_LOCREG As Decimal = 0
        Friend Const MIN_REMREG As Decimal = 0
        Friend Const MIN_SLAVID As Decimal = 1
        Friend Const MIN_POLL As Decimal = 8
        Friend Const MAX_LOCREG As Decimal = 999
        Friend Const MAX_REMREG As Decimal = 999
        Friend Const MAX_SLAVID As Decimal = 247
        Friend Const MAX_POLL As Decimal = 64000
        ''' <summary>
        ''' Poll value given to new rows. ProcessMasterTableRead also substitutes it when a decoded
        ''' timeout is below MIN_POLL.
        ''' </summary>
        Friend Const DEF_POLL As Decimal = 450

        ''' <summary>
        ''' Filled by GetRemoteIOEntries just before a send. CheckRuleOrder and
        ''' SendCurrentMasterList read this list, not the grid.
        ''' </summary>
        Public RemoteIOList As New clsRemoteIOEntryList
        Public lstLocalRegisters As New List(Of NumericUpDown)
        Public lstRemoteRegisters As New List(Of NumericUpDown)
        Public lstSlaveIDs As New List(Of NumericUpDown)
        Public lstPollTimeouts As New List(Of NumericUpDown)
        Public lstActions As New List(Of ComboBox)
        Public lstRemoteTypes As New List(Of ComboBox)

        ''' <summary>
        ''' RowCount is the number of grid rows built. RowCountDevice is the number of entries
        ''' written to the Gateway and is raised to at least RowCount, so extra device slots are
        ''' sent as empty rules.
        ''' </summary>
        Public RowCount As Integer
        Public RowCountDevice As Integer

        Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' The single table instance shared by every method on the page.
    ''' </summary>
    Public mCRemIO As New clsRemoteIOTable
    ''' <summary>
    ''' Status window opened after error replies. ShowDbgForm disposes the previous one before
    ''' creating a new one.
    ''' </summary>
    Private mfrmDbg As frmStatus

    ''' <summary>
    ''' Chooses which item set GetTblCombobox loads; None leaves the combobox empty.
    ''' </summary>
    Private Enum RemoteIOTableDropdowns
        None
        ActionTypes
        RemoteRegisterTypes
    End Enum

    ''' <summary>
    ''' Hooks the inner label of each HighlightButton, where the clicks land, and then builds the
    ''' grid. A build failure is reported in a message box, but the page still loads.
    ''' </summary>
    Private Sub PgMasterMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        addToolTips()

        AddHandler cmdRemIOChange.lblText.Click, AddressOf buttonClick
        AddHandler cmdRemoteIOGet.lblText.Click, AddressOf buttonClick
        AddHandler cmdRemoteIOSend.lblText.Click, AddressOf buttonClick
        AddHandler cmdRemIODefaults.lblText.Click, AddressOf buttonClick

        Try
            InitRemoteIOTable()
        Catch ex As Exception
            MsgBox("Remote I/O tab did not initialize properly" & vbCrLf & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Receives the label clicked inside a HighlightButton and identifies the button by comparing
    ''' the parent's Name. The page stays disabled for the whole synchronous command, so no second
    ''' command can start mid-transfer. Each handler below wraps its own work in Try/Catch.
    ''' </summary>
    Private Sub buttonClick(sender As Label, e As EventArgs)


        Dim sentBy As HighlightButton
        sentBy = sender.Parent

        ' Gives the clicked label a pressed look while the command runs.
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow

        Me.Enabled = False

        If sentBy.Name = cmdRemIOChange.Name Then

            cmdRemIOChange_Click()

        ElseIf sentBy.Name = cmdRemoteIOGet.Name Then

            cmdRemoteIOGet_Click()

        ElseIf sentBy.Name = cmdRemoteIOSend.Name Then

            cmdRemoteIOSend_Click()

        ElseIf sentBy.Name = cmdRemIODefaults.Name Then

            cmdRemIODefaults_Click()

        End If

        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Setting sizes the grid to the given size less fixed margins of 300 wide and 250 high,
    ''' matches Panel2's width to it, and places Panel1 400 pixels in from the grid's right edge.
    ''' For example, 1200x800 gives a 900x550 grid with Panel1 at x = 500. Getting returns only the
    ''' grid size.
    ''' </summary>
    Public Property ResizePanel() As Size

        Get
            Return Me.tblRemoteIO.Size
        End Get

        Set(ByVal value As Size)

            Me.tblRemoteIO.Size = New Size(value.Width - 300, value.Height - 250)
            Me.Panel2.Size = New Size(value.Width - 300, Me.Panel2.Size.Height)
            Me.Panel1.Location = New Point(Me.tblRemoteIO.Size.Width - 400, Me.Panel1.Location.Y)

        End Set

    End Property

#Region "Configuration Handlers"

    ''' <summary>
    ''' Tooltips for the mode and command controls. Grid cell tooltips are set per row in
    ''' InitRemoteIOTable through ToolTip1.
    ''' </summary>
    Private Sub addToolTips()

        SetTip(optRemIOSlave, "In slave mode the Gateway responds to a Modbus master request for data.")
        SetTip(optRemIOMaster, "In master mode the Gateway can read/write register data from other Modbus slave devices.")
        SetTip(nudRemIOMasterTimeout, "After the Master Timeout time expires, the Gateway becomes the Modbus master device and begins executing the master table entries.")
        SetTip(cmdRemIOChange, "After selecting either Modbus RTU Slave or Modbus RTU Master mode, click the Change Mode button to register the change.")
        SetTip(cmdRemIODefaults, "Sets all master fields in the User Configuration Tool to default values.")
        SetTip(cmdRemoteIOSend, "Sends the user defined table to the Gateway.")
        SetTip(cmdRemoteIOGet, "Reads the current master table in the Gateway.")

    End Sub

    ''' <summary>
    ''' Uses the main form's tooltip and its SplitToolTip to wrap the text.
    ''' </summary>
    Private Sub SetTip(Ctl As Control, sTip As String)

        frmMain.ttSubMenu.SetToolTip(Ctl, frmMain.SplitToolTip(sTip))

    End Sub

    ''' <summary>
    ''' Returns False when a used rule follows an unused one in RemoteIOList. A row counts as unused
    ''' when its local register's GetBaseAddress result is 0 or its action is None. Example: used,
    ''' unused, used stops at the third row and returns False, while used, used, unused, unused
    ''' returns True. An empty list returns True.
    ''' </summary>
    Private Function CheckRuleOrder() As Boolean

        Dim okToContinue As Boolean = True
        Dim detectedInvalidRule As Boolean = False

        For Each curRemIOEntry As clsRemoteIOEntry In mCRemIO.RemoteIOList

            If Not (clsModbusCommand.GetBaseAddress(curRemIOEntry.LocalRegister) = 0 OrElse curRemIOEntry.Action = "None") Then

                'This line has data, so if we already had an invalid rule entry, we trigger warning

                If detectedInvalidRule = True Then

                    okToContinue = False
                    Exit For

                End If

            Else
                detectedInvalidRule = True

            End If

        Next

        Return okToContinue

    End Function

    ''' <summary>
    ''' Converts the grid into RowCountDevice entries numbered from 1. For each used row it encodes
    ''' the poll value, folds the action into the local register as an offset, and folds the remote
    ''' type into the remote register. Threshold and hysteresis are always 0.
    ''' </summary>
    Private Function GetRemoteIOEntries() As clsRemoteIOEntryList

        Dim newList As New clsRemoteIOEntryList

        For iVal = 0 To mCRemIO.RowCountDevice - 1

            Dim remIOEntry As New clsRemoteIOEntry

            remIOEntry.MapNumber = iVal + 1
            remIOEntry.Hysteresis = 0
            remIOEntry.ThresholdPercentage = 0

            ' Device rule slots that have no grid row become empty rules.
            If iVal >= mCRemIO.RowCount Then
                remIOEntry.LocalRegister = 0
                remIOEntry.Action = "None"
            Else
                remIOEntry.Action = mCRemIO.lstActions(iVal).Text
                remIOEntry.LocalRegister = Convert.ToInt32(mCRemIO.lstLocalRegisters(iVal).Value)

                ' Poll values on the doubling ladder from 500 to 64000 ms are sent as the even
                ' codes 0 to 14, e.g. 4000 becomes 6. ProcessMasterTableRead applies the inverse.
                ' Any other value is sent unchanged.
                If mCRemIO.lstPollTimeouts(iVal).Value = 64000 Then
                    remIOEntry.PollTimeout = 14
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 32000 Then
                    remIOEntry.PollTimeout = 12
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 16000 Then
                    remIOEntry.PollTimeout = 10
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 8000 Then
                    remIOEntry.PollTimeout = 8
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 4000 Then
                    remIOEntry.PollTimeout = 6
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 2000 Then
                    remIOEntry.PollTimeout = 4
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 1000 Then
                    remIOEntry.PollTimeout = 2
                ElseIf mCRemIO.lstPollTimeouts(iVal).Value = 500 Then
                    remIOEntry.PollTimeout = 0
                Else
                    remIOEntry.PollTimeout = Convert.ToInt32(mCRemIO.lstPollTimeouts(iVal).Value)
                End If

                remIOEntry.RemoteRegister = Convert.ToInt32(mCRemIO.lstRemoteRegisters(iVal).Value)
                remIOEntry.RemoteType = mCRemIO.lstRemoteTypes(iVal).Text
                remIOEntry.SlaveID = Convert.ToInt32(mCRemIO.lstSlaveIDs(iVal).Value)

                ' Read rows get 41000 added and write rows get 40000. For example, local register
                ' 12 with Reads From becomes 41012. ProcessMasterTableRead recovers the action
                ' from the leading 41 or 40 digits.
                Dim baseAddr As Integer = 0
                Select Case remIOEntry.Action
                    Case clsRemoteIOTable.CBOVAL_ACT_READ
                        baseAddr = 41000
                    Case clsRemoteIOTable.CBOVAL_ACT_WRITE
                        baseAddr = 40000
                End Select
                remIOEntry.LocalRegister += baseAddr

                ' The remote type is added the same way. Holding Register 5 becomes 40005 and
                ' Discrete Input 5 becomes 10005; Coil and None add nothing.
                baseAddr = 0
                Select Case remIOEntry.RemoteType
                    Case clsRemoteIOTable.CBOVAL_REGTYPE_COIL
                        baseAddr = 0
                    Case clsRemoteIOTable.CBOVAL_REGTYPE_DISCRETE
                        baseAddr = 10000
                    Case clsRemoteIOTable.CBOVAL_REGTYPE_INPUT
                        baseAddr = 30000
                    Case clsRemoteIOTable.CBOVAL_REGTYPE_HOLD
                        baseAddr = 40000
                End Select
                remIOEntry.RemoteRegister += baseAddr

            End If

            ' Rows failing this test are zeroed in every field and sent as empty rules. The test
            ' runs after the offset is added, so local register 0 with Reads From is 41000 by this
            ' point and is kept.
            If remIOEntry.LocalRegister < 1 OrElse remIOEntry.Action = "None" Then
                remIOEntry.LocalRegister = 0
                remIOEntry.RemoteRegister = 0
                remIOEntry.PollTimeout = 0
                remIOEntry.SlaveID = 0
                remIOEntry.ThresholdPercentage = 0
                remIOEntry.Hysteresis = 0
            End If

            newList.Add(remIOEntry)

        Next

        Return newList

    End Function

#End Region

#Region " Remote IO Send to Device "

    ''' <summary>
    ''' Rebuilds RemoteIOList from the grid, asks for confirmation if a used rule follows an empty
    ''' one, then writes every entry. Answering No sets bSuccess to True so the send is skipped, and
    ''' that value is then passed to EndSendMasterModeCommand.
    ''' </summary>
    Private Sub cmdRemoteIOSend_Click()

        Dim bSuccess As Boolean = False

        Try

            Debug.Print("Sending Remote IO Configuration")
            InitSendMasterModeCommand(False)

            mCRemIO.RemoteIOList = GetRemoteIOEntries()

            If CheckRuleOrder() = False Then

                Dim MsgResult As MsgBoxResult = MsgBox("Valid rules exist after a blank rule - do you wish to continue?", MsgBoxStyle.YesNo)

                If MsgResult = MsgBoxResult.No Then
                    bSuccess = True
                End If

            End If

            If bSuccess = False Then
                bSuccess = SendCurrentMasterList(True)
            End If

        Catch ex As Exception
            Debug.Print("SetMasterTable: " & ex.Message)
        Finally
            ' Runs on every path, so the main form's sending indicator is replaced by a success or
            ' error status.
            EndSendMasterModeCommand(bSuccess)
        End Try

    End Sub

    ''' <summary>
    ''' Validates every entry first and sends nothing if any entry fails, listing each bad rule.
    ''' Otherwise it sends one x66 write per entry in list order and stops at the first reply that
    ''' isn't valid, returning False. A Nothing list returns True.
    ''' </summary>
    Private Function SendCurrentMasterList(bShowProgress As Boolean) As Boolean

        Dim bReturn As Boolean = True

        If Not mCRemIO.RemoteIOList Is Nothing Then

            Dim sb As New StringBuilder
            Dim bInvalidData As Boolean = False

            sb.Append("Some rules contain invalid data:" & vbCrLf & vbCrLf)

            For iCheckRemIO = 0 To mCRemIO.RemoteIOList.Count - 1

                Dim checkRemIOType As clsRemoteIOEntry.DataTypes = CheckValid(mCRemIO.RemoteIOList(iCheckRemIO))
                ' CheckValid returns DataTypes flags combined with Or; 0 means the rule passed.
                If checkRemIOType <> 0 Then
                    bInvalidData = True
                    sb.Append(String.Format("Rule {0} : {1}", (iCheckRemIO + 1), checkRemIOType.ToString()) & vbCrLf)
                End If

            Next

            If bInvalidData = True Then

                MsgBox(sb.ToString(), MsgBoxStyle.OkOnly)
                bReturn = False

            Else

                'Initialize progress bar
                Dim dProgressIncrement As Double = GetProgressIncrement(mCRemIO.RowCountDevice)
                ' Progress advances one increment per entry. The increment is based on
                ' RowCountDevice, which equals the entry count GetRemoteIOEntries produced.
                Dim iProgressCurrent As Integer = 0


                For Each CRemIOEntry As clsRemoteIOEntry In mCRemIO.RemoteIOList

                    iProgressCurrent += 1

                    ' Each entry becomes one x66 WriteMasterMap command built from its fields.
                    Dim CModbus As IModbusCommand_x66_WriteMasterMap = New clsModbusCommand
                    CModbus.Init(CRemIOEntry.MapNumber,
                        CRemIOEntry.LocalRegister,
                        CRemIOEntry.RemoteRegister,
                        CRemIOEntry.SlaveID,
                        CRemIOEntry.PollTimeout,
                        CRemIOEntry.ThresholdPercentage,
                        CRemIOEntry.Hysteresis)

                    Dim sBuffer As String = CModbus.GetModbusCommand

                    Debug.Print("SendMasterTable : " & sBuffer)

                    Dim msgRTX As New Message
                    ' Transmits through the main form. The returned Message carries isValid and
                    ' the reply text.
                    msgRTX = frmMain.txrx(sBuffer, My.Settings.txrxRetryCount, False, False, "")

                    ' The loop exits on the first invalid reply, so a True result means every
                    ' entry got a valid reply.
                    bReturn = msgRTX.isValid
                    If Not msgRTX.isValid Then
                        Exit For
                    End If

                    ' Replies go through the shared parser. A write echo reaches
                    ' ProcessMasterTableWrite, and an error reply is logged by
                    ' ProcessMasterTableErrorCode.
                    HandleMasterTableRX(msgRTX.rxMessage)

                    If bShowProgress = True Then SetProgress(dProgressIncrement * iProgressCurrent)

                Next

            End If

        End If

        Return bReturn

    End Function

    ''' <summary>
    ''' Returns 0 for an unused row, meaning the local register's GetBaseAddress result is 0.
    ''' Otherwise it ORs in one DataTypes flag per failed check: map number outside 1..RowCount,
    ''' remote base outside 0..999, remote type None, or slave ID outside 1..247. A local base
    ''' outside 0..999 is reported alone, without the other checks.
    ''' </summary>
    Private Function CheckValid(CRemIO As clsRemoteIOEntry) As clsRemoteIOEntry.DataTypes

        Dim Rule As Integer

        ' Starts at 0, meaning no flags are set.
        Dim CheckOK As clsRemoteIOEntry.DataTypes

        Rule = clsModbusCommand.GetBaseAddress(CRemIO.LocalRegister)

        If Rule = 0 Then
            ' row is not used
        Else

            If Rule >= 0 AndAlso Rule <= 999 then

                ' Checks the map number against the visible row count, so the check depends on how
                ' many grid rows exist.
                Dim LocReg As Integer = CRemIO.MapNumber
                If LocReg >= 1 AndAlso LocReg <= mCRemIO.RowCount Then
                    ' ok
                Else
                    CheckOK = CheckOK Or clsRemoteIOEntry.DataTypes.MapNumber
                End If

                ' ************* START REMOTE REGISTER ANALYSIS *************
                Dim RemReg As Integer = libSXI.SXI.Modbus.clsModbusCommand.GetBaseAddress(CRemIO.RemoteRegister)
                If RemReg >= 0 AndAlso RemReg <= 999 Then
                    ' ok
                Else
                    CheckOK = CheckOK Or clsRemoteIOEntry.DataTypes.RemoteRegister
                End If
                ' ************* END REMOTE REGISTER ANALYSIS *************

                Dim sAct As String = CRemIO.RemoteType
                If sAct = "None" Then
                    CheckOK = CheckOK Or clsRemoteIOEntry.DataTypes.RemoteType
                End If

                Dim iId As Integer = CRemIO.SlaveID
                If iId >= 1 AndAlso iId <= 247 Then
                    ' ok
                Else
                    CheckOK = CheckOK Or clsRemoteIOEntry.DataTypes.SlaveID
                End If

            Else
                CheckOK = CheckOK Or clsRemoteIOEntry.DataTypes.LocalRegister
            End If

        End If

        Return CheckOK

    End Function

#End Region

#Region " Remote IO Clear Table "

    ''' <summary>
    ''' After confirmation, resets every grid row, sets the master timeout to 90 and selects slave
    ''' mode. Only the screen changes; nothing is sent to the Gateway.
    ''' </summary>
    Private Sub cmdRemIODefaults_Click()

        Try
            Dim MsgResult As MsgBoxResult = MsgBox("This will clear all table entries - do you wish to continue?", MsgBoxStyle.YesNo)

            If MsgResult = MsgBoxResult.Yes Then
                ClearRemoteIOEntries()
                nudRemIOMasterTimeout.Value = 90
                optRemIOSlave.Checked = True
            End If

        Catch ex As Exception
            Debug.Print("ClearRemIO: " & ex.Message)
        End Try

    End Sub

#End Region

#Region " Remote IO Retrieve from Device "

    ''' <summary>
    ''' Clears the grid, then requests map entries 1..RowCount with x67 reads, and each valid reply
    ''' fills its row through HandleMasterTableRX. The loop stops at the first invalid reply,
    ''' leaving later rows at their cleared values. Device slots beyond RowCount are not requested.
    ''' </summary>
    Private Sub cmdRemoteIOGet_Click()

        Dim bSuccess As Boolean = False

        Try

            Debug.Print("Getting Remote IO Configuration")
            InitSendMasterModeCommand(True)

            ClearRemoteIOEntries()

            'Initialize progress bar
            Dim dProgressIncrement As Double = GetProgressIncrement(mCRemIO.RowCount)

            ' The index is 1-based to match the map number; ProcessMasterTableRead subtracts 1 to
            ' find the grid row.
            For iIndex = 1 To mCRemIO.RowCount

                Dim CModbus As IModbusCommand_x67_ReadMasterMap = New clsModbusCommand
                CModbus.Init(iIndex)

                Dim msgRTX As New Message
                msgRTX = frmMain.txrx(CModbus.GetModbusCommand, My.Settings.txrxRetryCount, False, False, "")

                bSuccess = msgRTX.isValid
                If bSuccess = True Then HandleMasterTableRX(msgRTX.rxMessage)

                If Not bSuccess Then Exit For

                ' Uses the 1-based index, so the last row brings the bar to its maximum.
                SetProgress(dProgressIncrement * iIndex)

            Next iIndex

        Catch ex As Exception
            bSuccess = False
            Debug.Print("GetMasterTable: " & ex.Message)
        Finally
            EndSendMasterModeCommand(bSuccess)
        End Try

    End Sub

#End Region

#Region " Dropdown Prompts "

    ''' <summary>
    ''' Returns the share of the progress bar per step; for example, a Maximum of 100 over 32 rows
    ''' gives 3.125. Any exception leaves the result at 0.
    ''' </summary>
    Private Function GetProgressIncrement(iCount As Integer) As Double

        Dim dIncrement As Double = 0

        Try
            dIncrement = CDbl(frmMain.progress_bar.Maximum) / CDbl(iCount)
        Catch ex As Exception
        End Try

        Return dIncrement

    End Function

    ''' <summary>
    ''' Takes an Integer, so the callers' Double product is rounded on the way in; for example,
    ''' 3.125 * 5 = 15.625 becomes 16. If the assignment throws, the bar is set to 100 instead.
    ''' </summary>
    Private Sub SetProgress(iVal As Integer)

        Try
            frmMain.progress_bar.Value = iVal
        Catch ex As Exception
            frmMain.progress_bar.Value = 100
        End Try

    End Sub

    ''' <summary>
    ''' Returns every grid row to blank values: actions and types None, registers 0, slave ID 1 (its
    ''' minimum) and poll 450. A failure on one row is logged, and the loop moves on to the next.
    ''' </summary>
    Private Sub ClearRemoteIOEntries()

        For iIndex = 0 To mCRemIO.RowCount - 1

            Try

                mCRemIO.lstActions(iIndex).Text = "None"
                mCRemIO.lstRemoteTypes(iIndex).Text = "None"
                mCRemIO.lstLocalRegisters(iIndex).Value = 0
                ' 450 is below 500, so nud_handler leaves it unchanged.
                mCRemIO.lstPollTimeouts(iIndex).Value = 450
                mCRemIO.lstRemoteRegisters(iIndex).Value = 0
                mCRemIO.lstSlaveIDs(iIndex).Value = 1

            Catch ex As Exception
                Debug.Print("ClearRemIOEntries: " & ex.Message)
            End Try

        Next

    End Sub

#End Region

    ''' <summary>
    ''' Sends one x68 command whose value is the master timeout in master mode, or 0 in slave mode.
    ''' Slave mode asks twice: the EnteringSlaveMode prompt can cancel, and then the Reconnect
    ''' prompt replaces EnteringMasterMode. Only a Yes or Ok answer sends. The reply reaches
    ''' ProcessMasterTableDelay through HandleMasterTableRX.
    ''' </summary>
    Private Sub cmdRemIOChange_Click()

        Try

            Dim iVal As Integer = 0
            Dim eMessage As frmMsg.CustomMessages = frmMsg.CustomMessages.EnteringMasterMode
            Dim sMode As String = "Master"

            If optRemIOMaster.Checked Then

                iVal = Convert.ToInt32(nudRemIOMasterTimeout.Value)

            Else

                If GetUserInput(frmMsg.CustomMessages.EnteringSlaveMode) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If

                sMode = "Slave"
                eMessage = frmMsg.CustomMessages.Reconnect

            End If

            Select Case GetUserInput(eMessage)
                Case MsgBoxResult.Yes, MsgBoxResult.Ok

                    Dim bSuccess As Boolean = False

                    Try

                        InitSendMasterModeCommand(False)
                        Debug.Print("Sending Change To " & sMode & " Mode Request")

                        Dim CModbus As libSXI.SXI.Modbus.IModbusCommand_x68_MasterModeTimeDelay = New libSXI.SXI.Modbus.clsModbusCommand
                        CModbus.Init(iVal)

                        Dim msgRTX As New Message
                        msgRTX = frmMain.txrx(CModbus.GetModbusCommand, My.Settings.txrxRetryCount, False, False, "")

                        bSuccess = msgRTX.isValid

                        If bSuccess = True Then HandleMasterTableRX(msgRTX.rxMessage)

                    Catch ex As Exception
                        ' Rethrows to the outer Catch after the Finally has shown the result
                        ' status.
                        Throw
                    Finally
                        EndSendMasterModeCommand(bSuccess)
                    End Try

            End Select

        Catch ex As Exception
            Debug.Print("ChangeMasterMode: " & ex.Message)
        End Try

    End Sub

#Region "Master Table Parse and Read"

    ''' <summary>
    ''' Parses a reply and dispatches on its command type to the matching Process method. It builds
    ''' one debug line holding the timestamp, raw reply, ID and type, and x67 replies add every
    ''' decoded field. Parse errors are appended to that line instead of thrown, so callers carry
    ''' on. Command types not listed are only logged.
    ''' </summary>
    Private Sub HandleMasterTableRX(sBuffer As String)

        Dim buf As New System.Text.StringBuilder

        buf.Append(Now.ToString & " : HandleMasterTableRX : " & sBuffer & " : ")

        Try

            Dim CModbus As clsModbusCommand = clsModbusCommand.Parse(sBuffer)
            buf.Append(CModbus.ID & " : " & DebugHex(CModbus.CommandType))

            Select Case CModbus.CommandType

                Case ModbusCommands.x74_ERROR_RESPONSE
                    ProcessMasterTableErrorCode(CModbus)

                Case ModbusCommands.x66_WriteMasterMap

                    ProcessMasterTableWrite(CModbus)
                Case ModbusCommands.x67_ReadMasterMap

                    ProcessMasterTableRead(CModbus)
                    buf.Append(" : " & Pad(CModbus.MapIndex.ToString, True, 2, Space(1)))
                    buf.Append(" : " & DebugHex(CModbus.Register))
                    buf.Append(" : " & DebugHex(CModbus.RemoteRegister))
                    buf.Append(" : " & Pad(CModbus.RemoteID, True, 3, Space(1)))
                    buf.Append(" : " & DebugHex(CModbus.PollTimeout))
                    buf.Append(" : " & DebugHex(CModbus.ThresholdPercentage))
                    buf.Append(" : " & DebugHex(CModbus.Hysteresis))

                Case ModbusCommands.x68_MasterModeTimeDelay
                    ProcessMasterTableDelay(CModbus)

            End Select

        Catch ex As Exception
            buf.Append(ex.Message)
            Debug.Print("HandleMasterTableRX" & ex.Message)
        End Try

        Debug.Print(buf.ToString)

    End Sub

    ''' <summary>
    ''' Records the error and exception codes in the shared glstMsgs list. When the ShowErrorCodes
    ''' setting is on, it schedules the status window through the timer. Any exception here is
    ''' swallowed, so an error reply does not raise out of HandleMasterTableRX.
    ''' </summary>
    Private Sub ProcessMasterTableErrorCode(pCmd As IModbusCommand_ErrorResponse)

        Try
            Dim sMsg As String = "Error Code Received : " & pCmd.ErrorCode.ToString & " : " & pCmd.ExceptionCode.ToString
            Debug.Print(sMsg)
            glstMsgs.Add(Now.ToString & " : " & sMsg)

            If My.Settings.ShowErrorCodes = True Then
                ShowDbgFormWithDelay() 'Changed from ShowDbgForm because of too many messages when refreshing input table in radio mode
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Turning the timer off and on restarts its interval, so a burst of error replies opens the
    ''' status window once, one interval after the last reply.
    ''' </summary>
    Private Sub ShowDbgFormWithDelay()

        Try

            If tmrDbgForm.Enabled = True Then
                tmrDbgForm.Enabled = False
            End If

            tmrDbgForm.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Chooses by the radio button's state when the reply arrives.
    ''' </summary>
    Private Sub ProcessMasterTableDelay(C As IModbusCommand_x68_MasterModeTimeDelay)

        If optRemIOSlave.Checked Then
            ' in slave mode, the response of the slave mode change is the
            ' delay it takes us to enable slave mode after the request is received.
            ' When we receive C.MS_Timeout, the slave mode is active at the DX80.
            GetUserInput(frmMsg.CustomMessages.EnteredSlaveMode)
        Else
            ' in master mode, it's the response of the master mode change request
        End If

    End Sub

    ''' <summary>
    ''' Does nothing, so x66 replies only reach the debug log.
    ''' </summary>
    Private Sub ProcessMasterTableWrite(C As IModbusCommand_x66_WriteMasterMap)
    End Sub

    ''' <summary>
    ''' Fills grid row Index - 1 from an x67 reply. Registers go through GetBaseAddress, the poll
    ''' code is mapped back to milliseconds, and action and remote type are recovered from the
    ''' leading decimal digits of the full register values.
    ''' </summary>
    Private Sub ProcessMasterTableRead(pCmd As IModbusCommand_x67_ReadMasterMap)

        Dim Ind As Integer = pCmd.Index - 1
        If Ind >= 0 AndAlso Ind <= mCRemIO.RowCount - 1 Then    'Added validity check for the remote IO table index.

            ' Local register
            WriteNUD(mCRemIO.lstLocalRegisters(Ind), clsModbusCommand.GetBaseAddress(pCmd.LocalRegister))

            ' Remote register
            WriteNUD(mCRemIO.lstRemoteRegisters(Ind), clsModbusCommand.GetBaseAddress(pCmd.RemoteRegister))

            ' the Slave ID -- Remote ID
            WriteNUD(mCRemIO.lstSlaveIDs(Ind), Val(pCmd.RemoteID))

            ' the Poll (response timeout)

            Dim RT As Integer = pCmd.PollTimeout

            ' Inverse of the encoding in GetRemoteIOEntries; for example, code 6 becomes 4000. The
            ' checks run in sequence, but no mapped result equals a later code, so each value
            ' changes at most once.
            If RT = 0 Then RT = 500
            If RT = 2 Then RT = 1000
            If RT = 4 Then RT = 2000
            If RT = 6 Then RT = 4000
            If RT = 8 Then RT = 8000
            If RT = 10 Then RT = 16000
            If RT = 12 Then RT = 32000
            If RT = 14 Then RT = 64000

            ' Any other value under MIN_POLL, such as the odd codes 1 to 7, becomes DEF_POLL
            ' (450). Values of 8 or more pass through, and WriteNUD then applies the control's
            ' limits.
            If RT < mCRemIO.MIN_POLL Then RT = mCRemIO.DEF_POLL

            WriteNUD(mCRemIO.lstPollTimeouts(Ind), RT)

            ' the action, "None"/"Reads From"/"Writes To"
            Try
                ' Starts at None, which is kept when the register has four or fewer digits. For
                ' example, 41012 starts with 41 and gives Reads From, while 40012 gives Writes To.
                Dim sAct As String = mCRemIO.CBOVAL_NONE

                mCRemIO.lstActions(Ind).Text = sAct
                Dim sTmp As String = pCmd.LocalRegister.ToString

                If Len(sTmp) > 4 Then
                    Dim sMap As String = Mid(sTmp, 1, 2)

                    If sMap = "40" Then
                        sAct = mCRemIO.CBOVAL_ACT_WRITE
                    ElseIf sMap = "41" Then
                        sAct = mCRemIO.CBOVAL_ACT_READ
                    End If

                    mCRemIO.lstActions(Ind).Text = sAct
                End If

            Catch ex As Exception

                Debug.Print("SetActionFromRX" & ex.Message)

            End Try

            ' the remote type, "None/Coils/Discrete/Input/Holding",
            Try
                ' Any positive register first defaults to Coil. A value with five or more digits
                ' is then refined by its first digit: 40005 gives Holding Register, 30005 Input
                ' Register and 10005 Discrete Input.
                Dim sRemType As String = mCRemIO.CBOVAL_NONE

                If pCmd.RemoteRegister > 0 Then
                    sRemType = mCRemIO.CBOVAL_REGTYPE_COIL
                End If

                mCRemIO.lstRemoteTypes(Ind).Text = sRemType

                Dim sTmp As String = pCmd.RemoteRegister.ToString

                If Len(sTmp) > 4 Then
                    Dim sMap As String = Mid(sTmp, 1, 1)

                    If sMap = "0" Then
                        sRemType = mCRemIO.CBOVAL_REGTYPE_COIL
                    ElseIf sMap = "1" Then
                        sRemType = mCRemIO.CBOVAL_REGTYPE_DISCRETE
                    ElseIf sMap = "3" Then
                        sRemType = mCRemIO.CBOVAL_REGTYPE_INPUT
                    ElseIf sMap = "4" Then
                        sRemType = mCRemIO.CBOVAL_REGTYPE_HOLD
                    End If

                    mCRemIO.lstRemoteTypes(Ind).Text = sRemType
                End If

            Catch ex As Exception

                Debug.Print("SetRemTypeFromRX" & ex.Message)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Replaces an out-of-range value with the control's Minimum, because assigning an out-of-range
    ''' Value to a NumericUpDown throws. For example, a local base of 1200 shows as 0.
    ''' </summary>
    Private Sub WriteNUD(nudIn As NumericUpDown, iVal As Integer)

        Dim iRec = iVal

        If iRec >= CInt(nudIn.Minimum) AndAlso iRec <= CInt(nudIn.Maximum) Then
            nudIn.Value = iVal
        Else
            nudIn.Value = nudIn.Minimum
        End If

    End Sub

    ''' <summary>
    ''' Formats a number as at least four hex digits, a slash, and the decimal right-aligned to five
    ''' places; for example, 41012 gives A034/41012.
    ''' </summary>
    Private Function DebugHex(iDecimal As String) As String

        Return Hex(iDecimal).PadLeft(4, "0") & "/" & iDecimal.ToString.PadLeft(5, Space(1))

    End Function

#End Region

    ''' <summary>
    ''' Shows the modal frmMsg prompt for the given message and returns its result. If the prompt
    ''' fails to show, the error is displayed and Ok is returned, which cmdRemIOChange_Click treats
    ''' like Yes.
    ''' </summary>
    Private Function GetUserInput(InType As frmMsg.CustomMessages) As MsgBoxResult

        Dim iReturn As MsgBoxResult = MsgBoxResult.Ok

        Try

            Using frmPrompt As New frmMsg

                frmPrompt.Init(InType, "DX80 User Configuration Tool")
                frmPrompt.Owner = frmMain
                iReturn = frmPrompt.ShowDialog(Me)

            End Using

        Catch ex As Exception
            MsgBox("Internal Error : GetUserInput" & vbCrLf & vbCrLf & ex.Message)
        End Try

        Return iReturn


    End Function

    ''' <summary>
    ''' Switches the main form's status display to sending; bGetting selects the variant used for
    ''' reads. Errors here are ignored, so the transfer still proceeds.
    ''' </summary>
    Private Sub InitSendMasterModeCommand(bGetting As Boolean)

        Try
            If bGetting = True Then
                frmMain.showSendingGet()
            Else
                frmMain.showSending()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the final status. Every command that calls InitSendMasterModeCommand calls this in its
    ''' Finally.
    ''' </summary>
    Private Sub EndSendMasterModeCommand(bSuccess As Boolean)

        Try
            If bSuccess = True Then
                Debug.Print("RemoteIO Command Communication Complete")
                frmMain.showSuccess()
            Else
                Debug.Print("RemoteIO Command Communication Failed")
                frmMain.showError()
            End If
        Finally

        End Try

    End Sub

#Region " InitRemoteIOTable "

    ''' <summary>
    ''' Builds the map-number label for column 0. It is named like the input controls, so each cell
    ''' has a unique row-based name.
    ''' </summary>
    Private Function GetTblLabel(iIndex As Integer, sName As String, sText As String) As Label

        Dim cLbl As New Label

        With cLbl
            .AutoSize = False
            .Name = clsRemoteIOTable.NAME_LBL & sName & GetTblCtlIndex(iIndex)
            .Text = sText
            .Dock = DockStyle.Fill
            .TextAlign = ContentAlignment.MiddleCenter
        End With

        Return cLbl

    End Function

    ''' <summary>
    ''' Builds a bounded, centred spinner for one cell; only poll controls get nud_handler attached.
    ''' </summary>
    Private Function GetTblNumUpDown(iIndex As Integer, sName As String, dMinVal As Decimal, dMaxVal As Decimal) As NumericUpDown

        Dim cNud As New NumericUpDown

        With cNud
            .Name = clsRemoteIOTable.NAME_NUD & sName & GetTblCtlIndex(iIndex)
            .TextAlign = HorizontalAlignment.Center
            .Minimum = dMinVal
            .Maximum = dMaxVal
            .Margin = GetPadding()
            .Dock = DockStyle.Fill
        End With
        If sName = clsRemoteIOTable.NAME_CTL_POLL Then
            AddHandler cNud.ValueChanged, AddressOf nud_handler 'Added event handler for the poll NumericUpDown so that the values could be pseudo-forced to the 500,1000,2000,...64000 options.
        End If
        Return cNud

    End Function

    ''' <summary>
    ''' Fills the combobox from the constants and selects the first item, None, for both kinds.
    ''' DropDownList style keeps the Text among these items, and other methods compare Text against
    ''' these strings.
    ''' </summary>
    Private Function GetTblCombobox(iIndex As Integer, sName As String, InType As RemoteIOTableDropdowns) As ComboBox

        Dim cCbo As New ComboBox

        With cCbo
            .Name = clsRemoteIOTable.NAME_CBO & sName & GetTblCtlIndex(iIndex)
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Margin = GetPadding()
            .Dock = DockStyle.Fill
            .Items.Clear()
            Select Case InType
                Case RemoteIOTableDropdowns.ActionTypes
                    .Items.Add(clsRemoteIOTable.CBOVAL_NONE)
                    .Items.Add(clsRemoteIOTable.CBOVAL_ACT_READ)
                    .Items.Add(clsRemoteIOTable.CBOVAL_ACT_WRITE)
                Case RemoteIOTableDropdowns.RemoteRegisterTypes
                    .Items.Add(clsRemoteIOTable.CBOVAL_NONE)
                    .Items.Add(clsRemoteIOTable.CBOVAL_REGTYPE_COIL)
                    .Items.Add(clsRemoteIOTable.CBOVAL_REGTYPE_DISCRETE)
                    .Items.Add(clsRemoteIOTable.CBOVAL_REGTYPE_INPUT)
                    .Items.Add(clsRemoteIOTable.CBOVAL_REGTYPE_HOLD)
            End Select
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With

        Return cCbo

    End Function

    ''' <summary>
    ''' Gives every input cell the same margin: 10 pixels horizontally and 3 vertically.
    ''' </summary>
    Private Function GetPadding() As Padding

        Dim iPad As Padding

        iPad = New Padding(10, 3, 10, 3)

        Return iPad

    End Function

    ''' <summary>
    ''' The parameter is a String, so the Integer argument is converted before padding; for example,
    ''' 7 gives 0007.
    ''' </summary>
    Private Function GetTblCtlIndex(iIndex As String) As String

        Return iIndex.ToString.PadLeft(clsRemoteIOTable.NAME_INDEX_LEN, "0")

    End Function

    ''' <summary>
    ''' Pulls a poll value onto the 500..64000 doubling ladder. Values in the lower part of a step
    ''' jump up one rung, and values in the upper part drop back, so a single spinner click moves
    ''' one rung. For example, 501 gives 1000 and 999 gives 500. Values below 500, such as 450 or
    ''' 451, stay as typed.
    ''' </summary>
    Private Sub nud_handler(sender As System.Object, e As System.EventArgs)

        Dim remIOnud As NumericUpDown = CType(sender, NumericUpDown)
        Dim iPollValue As Integer = Convert.ToInt32(remIOnud.Value)

        If remIOnud.Value = 500 Or remIOnud.Value = 1000 Or remIOnud.Value = 2000 Or remIOnud.Value = 4000 Or remIOnud.Value = 8000 Or remIOnud.Value = 16000 Or remIOnud.Value = 32000 Or remIOnud.Value = 64000 Then

            'Do nothing - let the value stay where it is

        Else

            'The value is set to something that is not 500,1000,2000,...,64000 so step it to the neighbouring option according to the criteria below.
            If remIOnud.Value > 500 And remIOnud.Value < 749 Then
                iPollValue = 1000
            ElseIf remIOnud.Value >= 750 And remIOnud.Value < 1000 Then
                iPollValue = 500
            ElseIf remIOnud.Value >= 1000 And remIOnud.Value < 1499 Then
                iPollValue = 2000
            ElseIf remIOnud.Value >= 1500 And remIOnud.Value < 2000 Then
                iPollValue = 1000
            ElseIf remIOnud.Value >= 2000 And remIOnud.Value < 2999 Then
                iPollValue = 4000
            ElseIf remIOnud.Value >= 3000 And remIOnud.Value < 4000 Then
                iPollValue = 2000
            ElseIf remIOnud.Value >= 4000 And remIOnud.Value < 5999 Then
                iPollValue = 8000
            ElseIf remIOnud.Value >= 6000 And remIOnud.Value < 8000 Then
                iPollValue = 4000
            ElseIf remIOnud.Value >= 8000 And remIOnud.Value < 11999 Then
                iPollValue = 16000
            ElseIf remIOnud.Value >= 12000 And remIOnud.Value < 16000 Then
                iPollValue = 8000
            ElseIf remIOnud.Value >= 16000 And remIOnud.Value < 23999 Then
                iPollValue = 32000
            ElseIf remIOnud.Value >= 24000 And remIOnud.Value < 32000 Then
                iPollValue = 16000
            ElseIf remIOnud.Value >= 32000 And remIOnud.Value < 47999 Then
                iPollValue = 64000
            ElseIf remIOnud.Value >= 48000 And remIOnud.Value < 64000 Then
                iPollValue = 32000
            ElseIf remIOnud.Value >= 64000 Then
                iPollValue = 64000 'others at or over 64000
            End If

            ' Detaches the handler while it writes the new value, so the assignment does not
            ' re-enter it.
            RemoveHandler remIOnud.ValueChanged, AddressOf nud_handler
            remIOnud.Value = iPollValue
            AddHandler remIOnud.ValueChanged, AddressOf nud_handler

        End If

    End Sub

    ''' <summary>
    ''' Builds RowCount rows in tblRemoteIO with seven cells each: label, local register, action,
    ''' remote type, remote register, slave ID and poll. Each input control is appended to its list
    ''' in clsRemoteIOTable, so grid row i is index i of every list. Layout is suspended for the
    ''' build and resumed even if the build throws.
    ''' </summary>
    Private Sub InitRemoteIOTable()

        Dim tbl As TableLayoutPanel = Me.tblRemoteIO

        With tbl

            Try

                .SuspendLayout()

                ' one row for each ROW

                mCRemIO.RowCount = CLsRemoteIOTable.ROW_COUNT_DEFAULT

                ' A positive MasterModeRuleCount setting overrides the 32-row default. The device
                ' rule count is then raised to at least the row count.
                If My.Settings.MasterModeRuleCount > 0 Then
                    mCRemIO.RowCount = My.Settings.MasterModeRuleCount
                End If
                mCRemIO.RowCountDevice = My.Settings.MasterModeDeviceRuleCount

                If mCRemIO.RowCountDevice < mCRemIO.RowCount Then mCRemIO.RowCountDevice = mCRemIO.RowCount

                For iIndex = 0 To mCRemIO.RowCount - 1

                    ' for each row, add a control to the appropriate cell
                    If iIndex > 0 Then
                        ' Row 0 reuses the panel's existing first row style. Later rows are
                        ' appended, each 29 pixels high.
                        Me.tblRemoteIO.RowCount += 1
                        Me.tblRemoteIO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29))
                    Else
                        Me.tblRemoteIO.RowStyles(0).Height = 29
                    End If

                    .Controls.Add(GetTblLabel(iIndex, CLsRemoteIOTable.NAME_CTL_MAP, (iIndex + 1).ToString), 0, iIndex)
                    mCRemIO.lstLocalRegisters.Add(
                        GetTblNumUpDown(iIndex, CLsRemoteIOTable.NAME_CTL_LOCREG,
                            CLsRemoteIOTable.MIN_LOCREG, CLsRemoteIOTable.MAX_LOCREG)
                            )
                    mCRemIO.lstActions.Add(
                        GetTblCombobox(iIndex, CLsRemoteIOTable.NAME_CTL_ACT, RemoteIOTableDropdowns.ActionTypes)
                            )
                    mCRemIO.lstRemoteTypes.Add(
                        GetTblCombobox(iIndex, CLsRemoteIOTable.NAME_CTL_REMTYPE, RemoteIOTableDropdowns.RemoteRegisterTypes)
                            )
                    mCRemIO.lstRemoteRegisters.Add(
                        GetTblNumUpDown(iIndex, CLsRemoteIOTable.NAME_CTL_REMREG,
                            CLsRemoteIOTable.MIN_REMREG, CLsRemoteIOTable.MAX_REMREG)
                            )
                    mCRemIO.lstSlaveIDs.Add(
                        GetTblNumUpDown(iIndex, CLsRemoteIOTable.NAME_CTL_SLAVID,
                            CLsRemoteIOTable.MIN_SLAVID, CLsRemoteIOTable.MAX_SLAVID)
                            )
                    mCRemIO.lstPollTimeouts.Add(
                        GetTblNumUpDown(iIndex, CLsRemoteIOTable.NAME_CTL_POLL,
                            CLsRemoteIOTable.MIN_POLL, CLsRemoteIOTable.MAX_POLL)
                            )
                    ' Setting 450 fires nud_handler, which leaves it unchanged because it is below
                    ' 500.
                    mCRemIO.lstPollTimeouts(iIndex).Value = CLsRemoteIOTable.DEF_POLL

                    .Controls.Add(mCRemIO.lstLocalRegisters(iIndex), 1, iIndex)
                    .Controls.Add(mCRemIO.lstActions(iIndex), 2, iIndex)
                    .Controls.Add(mCRemIO.lstRemoteTypes(iIndex), 3, iIndex)
                    .Controls.Add(mCRemIO.lstRemoteRegisters(iIndex), 4, iIndex)
                    .Controls.Add(mCRemIO.lstSlaveIDs(iIndex), 5, iIndex)
                    .Controls.Add(mCRemIO.lstPollTimeouts(iIndex), 6, iIndex)
                    ToolTip1.SetToolTip(mCRemIO.lstLocalRegisters(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_LOCREG))
                    ToolTip1.SetToolTip(mCRemIO.lstActions(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_ACTION))
                    ToolTip1.SetToolTip(mCRemIO.lstRemoteTypes(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_REMTYPE))
                    ToolTip1.SetToolTip(mCRemIO.lstRemoteRegisters(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_REMREG))
                    ToolTip1.SetToolTip(mCRemIO.lstSlaveIDs(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_SLID))
                    ToolTip1.SetToolTip(mCRemIO.lstPollTimeouts(iIndex), SplitToolTip(CLsRemoteIOTable.TIP_REMIO_POLL))

                Next iIndex

                ' Widens the poll column in both the grid and the header table.
                .ColumnStyles(6).Width = 90
                tblRemIOHeader.ColumnStyles(6).Width = 140

            Catch ex As Exception
                Throw
            Finally
                .ResumeLayout()
            End Try

        End With

    End Sub

    ''' <summary>
    ''' Wraps text at spaces. Each word is appended with a trailing space, and the line is emitted
    ''' once its length exceeds 50 characters. For example, a 120-character sentence gives lines of
    ''' just over 50 characters each.
    ''' </summary>
    Friend Function SplitToolTip(strOrig As String) As String

        Const NEW_LINE As String = vbCrLf

        Dim iLengthMax As Integer = 50
        Dim iLengthMin As Integer = 8
        Dim newStr As String = ""
        Const sSeparator As String = " "

        Dim lstCurLine As String = ""

        Dim aWords As String() = strOrig.Split(sSeparator)
        For Each itm As String In aWords

            lstCurLine &= itm & sSeparator

            If Len(lstCurLine) > iLengthMax Then
                newStr &= lstCurLine & NEW_LINE
                lstCurLine = ""
            End If

        Next

        ' A remainder shorter than 8 characters joins the previous line: the CRLF, two characters,
        ' is cut from the end before it is appended.
        If Len(lstCurLine) < iLengthMin Then
            newStr = newStr.Substring(0, newStr.Length - 2)
        End If

        newStr &= lstCurLine

        Return newStr

    End Function

#End Region

    ''' <summary>
    ''' One-shot timer: it disables itself before opening the window, so each burst scheduled by
    ''' ShowDbgFormWithDelay opens the window once.
    ''' </summary>
    Private Sub tmrDbgForm_Tick(sender As Object, e As System.EventArgs) Handles tmrDbgForm.Tick
        tmrDbgForm.Enabled = False
        ShowDbgForm()
    End Sub

    ''' <summary>
    ''' Disposes any earlier status window before creating and showing a new modeless one, so this
    ''' page keeps at most one open. Any failure is ignored.
    ''' </summary>
    Private Sub ShowDbgForm()

        Try
            If Not mfrmDbg Is Nothing Then mfrmDbg.Dispose()

            mfrmDbg = New frmStatus
            With mfrmDbg
                .Owner = frmMain
                .Show(Me)
            End With

        Catch ex As Exception
        End Try

    End Sub

End Class
