' Main window of a serial Modbus configuration tool. It hosts seven pages in one table, switches
' between them from a side menu, and owns the serial link the pages use to talk to the device.
' Commands travel as hex strings: appendCRC adds the Modbus CRC-16, and txrx serialises calls
' through gBusyComms and repeats transmit and receive. receive turns the reply bytes back into hex
' and checks the CRC, busy replies and expected parameter values. On load the form probes every
' serial port with a fixed command under a shortened timeout and sets gValidCom, which txrx
' requires unless gInitializationFlag is set. A one-shot timer then checks an online version file
' and can offer an update that closes the program.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Timers
Imports System.Windows.Forms
Imports System.Threading
Imports libSXI
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Xml.XPath
Imports System.Xml


Partial Public Class frmMain
    Public VER_NUMBER As String = String.Format("{0}", My.Application.Info.Version.ToString.Substring(0, My.Application.Info.Version.ToString.Length() - 2))
    ''' <summary>
    ''' Selects the download link in Timer2_Tick. Only "32" and "64" lead to a link being opened.
    ''' </summary>
    Public BUILD_BIT_TYPE As String = My.Settings.BuildVersion
    Const COPYRIGHT As String = "Copyright (c) Contoso Ltd., 2013 All Rights Reserved"
    ''' <summary>
    ''' Text of the currently selected side-menu label. subItemEnter and subItemLeave compare
    ''' against it so they do not restyle the selected item.
    ''' </summary>
    Dim gLinkName As String = ""

    Public NUM_RETRIES As Integer = 5
    ''' <summary>
    ''' Used only by passthrough_tcp_txrx, multiplied by four, as the stream read timeout in
    ''' milliseconds.
    ''' </summary>
    Public MODBUS_TIMEOUT As Integer = 8000

    Public G_BUFFER_SIZE As Integer = 2500
    ''' <summary>
    ''' Indices into controlTbl.Controls. They must match the order in which frmMain_Load adds the
    ''' pages and the row Tag values set in set_sub_menu, or the page getters cast the wrong
    ''' control.
    ''' </summary>
    Const REGISTER_VIEW_PAGE_NUMBER As Int32 = 0
    Const DEVICE_CONFIG_PAGE_NUMBER As Int32 = 1
    Const IO_LINKING_PAGE_NUMBER As Int32 = 2

    Const SYSTEM_PARAMS_PAGE_NUMBER As Int32 = 3
    Const MASTER_MODE_PAGE_NUMBER As Int32 = 4
    Const SETTINGS_PAGE_NUMBER As Int32 = 5
    Const HELP_PAGE_NUMBER As Int32 = 6
    Dim ResourceFilePathPrefix As String = ""
#Region "members"
    ''' <summary>
    ''' Set while txrx owns the port. transmit and receive call Application.DoEvents, so UI events
    ''' can re-enter txrx mid-transfer; the flag makes such a nested call return an invalid message
    ''' without touching the port.
    ''' </summary>
    Dim gBusyComms As Boolean = False
    Dim gCommunicationFlag As Boolean = False
    ''' <summary>
    ''' True only while frmMain_Load is auto-detecting ports. It lets txrx communicate even though
    ''' gValidCom is still False.
    ''' </summary>
    Dim gInitializationFlag As Boolean = False
    ''' <summary>
    ''' When set and detection is not running, a txrx call that exhausts its attempts returns
    ''' receive's own error text instead of "Error UNKNOWN".
    ''' </summary>
    Dim gRegFlag As Boolean = False
    ''' <summary>
    ''' Result of the port auto-detection. It is the normal gate for txrx.
    ''' </summary>
    Dim gValidCom As Boolean = False
    ''' <summary>
    ''' Number of hex characters in the last reply, which is twice its byte count. receive uses it
    ''' to size the read loop and the CRC slices.
    ''' </summary>
    Dim gNumBytes As Integer = 0
#End Region

#Region "Properties"
    Public Property validCommunication() As Boolean
        Get
            Return gValidCom
        End Get
        Set(ByVal value As Boolean)
            gValidCom = value
        End Set
    End Property

    Public Property isCommunicating() As Boolean
        Get
            Return gCommunicationFlag
        End Get
        Set(ByVal value As Boolean)
            gCommunicationFlag = value

        End Set
    End Property

    Public ReadOnly Property isInitialized() As Boolean
        Get
            Return gInitializationFlag
        End Get

    End Property

    Public Property getRegFlag() As Boolean
        Get
            Return gRegFlag
        End Get
        Set(ByVal value As Boolean)
            gRegFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Each page getter casts controlTbl.Controls at a fixed index. Before frmMain_Load adds the
    ''' pages, the index lookup throws; a changed Add order makes the cast throw
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property GetSettingsPage() As PgSettings
        Get
            Return CType(Me.controlTbl.Controls(SETTINGS_PAGE_NUMBER), PgSettings)
        End Get
    End Property

    Public ReadOnly Property GetRegisterView() As PgRegisterView
        Get
            Return CType(Me.controlTbl.Controls(REGISTER_VIEW_PAGE_NUMBER), PgRegisterView)
        End Get
    End Property

    Public ReadOnly Property GetDeviceConfig() As MenuDeviceConfig
        Get
            Return CType(Me.controlTbl.Controls(DEVICE_CONFIG_PAGE_NUMBER), MenuDeviceConfig)
        End Get
    End Property

    Public ReadOnly Property GetMasterMode() As PgMasterMode
        Get
            Return CType(Me.controlTbl.Controls(MASTER_MODE_PAGE_NUMBER), PgMasterMode)
        End Get
    End Property

    Public ReadOnly Property GetHelpPage() As PgHelp
        Get
            Return CType(Me.controlTbl.Controls(HELP_PAGE_NUMBER), PgHelp)
        End Get

    End Property

    Public ReadOnly Property GetSystemParameters() As MenuSystemParameters
        Get
            Return CType(Me.controlTbl.Controls(SYSTEM_PARAMS_PAGE_NUMBER), MenuSystemParameters)
        End Get
    End Property

#End Region


#Region "Helper Functions"

    ''' <summary>
    ''' Word-wraps text for tooltips and the error panel. Each word is appended with a trailing
    ''' space, and once the current line passes 50 characters it is closed with CRLF and a new line
    ''' begins. A 39-character sentence therefore comes back unchanged except for one trailing
    ''' space.
    ''' </summary>
    Friend Function SplitToolTip(ByVal strOrig As String) As String

        Dim strSplitWhere As String = " "
        Dim strLnBreak As String = vbCrLf
        Dim astrWords() As String
        Dim strWordsInLine As String = ""
        Dim strWord As String
        Dim strFinal As String = ""

        ' Break the string into pieces at spaces.
        astrWords = strOrig.Split(strSplitWhere.ToCharArray())

        ' Rebuild the string.
        For Each strWord In astrWords
            strWordsInLine = strWordsInLine & strWord & strSplitWhere
            If Len(strWordsInLine) > 50 Then
                strFinal = strFinal & strWordsInLine & strLnBreak
                strWordsInLine = ""
            End If
        Next
        ' A short leftover tail (under 8 characters, trailing space included) is joined to the
        ' previous line by cutting the last CRLF. For example, a 52-character line followed by
        ' "end. " yields one line ending in "end. ". The length check protects Substring when
        ' nothing was wrapped.
        If Len(strWordsInLine) < 8 AndAlso strFinal.Length() >= 2 Then
            strFinal = strFinal.Substring(0, strFinal.Length() - 2)
        End If
        Return strFinal & strWordsInLine

    End Function

    ''' <summary>
    ''' Shows the error panel and disables Panel2 and Panel3, so the user has to dismiss it.
    ''' buttonClick re-enables both panels when btnErr is clicked.
    ''' </summary>
    Public Sub CommsErr(ByVal errMsg As String, Optional ByVal headerMsg As String = "DX80 UCT ERROR")
        lblErrHeader.Text = headerMsg
        lblCommsErr.Text = SplitToolTip(errMsg)
        pnlErr.Visible = True
        Me.Panel2.Enabled = False
        Me.Panel3.Enabled = False

    End Sub

#End Region

    ''' <summary>
    ''' Reads one stored setting in two exchanges. initCmd is sent first, then a follow-up query
    ''' built from the slave ID fetches the answer. A round is accepted only when characters 10–13
    ''' of the reply equal characters 10–13 of initCmd. The loop bound is inclusive, so
    ''' EEPROM_RetryCount 3 allows four rounds.
    ''' </summary>
    Public Function readDeviceEEPROM(ByVal initCmd As String, Optional ByVal retryCount As Integer = 100) As Message
        Dim msg As New Message
        Dim i As Integer = 0
        Dim setting_name As String = ""
        Dim initIDCmd As String = ""

        Try
            ' An initCmd shorter than 14 characters throws here and ends in the Catch with an
            ' invalid message.
            setting_name = initCmd.Substring(10, 4)
            For i = 0 To My.Settings.EEPROM_RetryCount
                msg = txrx(initCmd, My.Settings.txrxRetryCount, True)
                If msg.isValid = False Then
                    Continue For
                End If

                'get the setting name 
                initIDCmd = Hex(GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "4600"
                initIDCmd = appendCRC(initIDCmd)
                ' isEE True makes txrx give up at once on a timeout, so this outer loop repeats
                ' the whole pair of exchanges instead.
                msg = txrx(initIDCmd, retryCount, True)
                If msg.isValid = False Then
                    Continue For
                End If

                ' verify the setting we read is the setting we wanted.  Device can randomly return the wrong
                ' setting/value pairs sometimes.
                If setting_name = msg.rxMessage.Substring(10, 4) Then
                    Return msg
                End If
            Next

            ' Reached when every round either failed or returned a different setting's name. The
            ' last message is returned exactly as txrx left it.
            Return msg
        Catch ex As Exception
            msg.isValid = False
            Return msg
        End Try

    End Function

    ''' <summary>
    ''' Sends one hex-string Modbus frame and waits for a checked reply, repeating up to retryCount
    ''' times. paramRead and paramVal are stored on the Message so receive can compare the reply's
    ''' value field. isEE makes a timeout end the attempts immediately. Every return path clears
    ''' gBusyComms except the re-entry case below.
    ''' </summary>
    Public Function txrx(ByVal modbus_command As String, ByVal retryCount As Integer, Optional ByVal isEE As Boolean = False, Optional ByVal paramRead As Boolean = False, Optional ByVal paramVal As String = "") As Message

        Dim tx As Boolean
        Dim rx As Boolean
        Dim msg As Message
        Dim bRetry As Integer

        msg = New Message

        rx = False
        msg.txMessage = modbus_command
        msg.DeviceParamValue = paramVal
        msg.isDeviceParameterRead = paramRead

        If gBusyComms = False Then
            ' We are not busy (this should always happen).
            gBusyComms = True


            ' Make sure there is suppose to be communications.
            If (gValidCom = False) And (gInitializationFlag = False) Then
                ' No communications are suppose to happen.
                gBusyComms = False
                ' Return a false message
                msg.ErrorMessage = "You are not currently connected to a device. Go to Setup tab to configure communication settings."
                msg.isValid = False
                txrx = msg
                Exit Function
            Else
                ' Comm state is good.
                If Not COMport.IsOpen Then
                    Try
                        COMport.Open()
                    Catch ex As Exception
                        gBusyComms = False
                        msg.ErrorMessage = ex.Message
                        msg.isValid = False
                        Return msg
                    End Try
                End If
                ' tx is True only for the first send; later attempts pass False to transmit and
                ' receive.
                tx = True

            End If

            ' We have valid communications... (For now assume that is true) 
            For bRetry = 1 To retryCount
                ' Go ahead and do our thing.

                ' TX the command

                If Not transmit(modbus_command, COMport, tx) Then
                    gBusyComms = False
                    msg.ErrorMessage = "Error in Transmit Routine"
                    msg.isValid = False
                    Return msg
                Else
                    System.Diagnostics.Debug.Write("TX: " & modbus_command & vbCrLf)

                End If

                ' RX the data.

                msg = receive(COMport, msg, tx)
                System.Diagnostics.Debug.Write("RX: " & msg.rxMessage & vbCrLf)

                If msg.isValid = False Then
                    bRetry = bRetry + 1
                    rx = False
                    ' With isEE set, a timeout returns at once so readDeviceEEPROM can restart its
                    ' two-step exchange.
                    If (msg.ErrorMessage = "Timeout") And (isEE = True) Then
                        gBusyComms = False
                        Return msg
                    End If

                Else
                    ' Our data is good
                    rx = True
                    gBusyComms = False
                    Return msg

                End If

                ' Re-TX
                tx = False

            Next bRetry
            ' If we get here we have failed to transmit the data or recive a valid response
            If rx = False Then

                If (gInitializationFlag = False) Then
                    ' During normal operation with gRegFlag set, the failed message keeps the
                    ' reason receive gave, such as "Timeout" or a CRC failure.
                    If (gRegFlag = True) Then
                        ' We failed to query the unit.  Return a false message, but do
                        ' not log the error.

                        gBusyComms = False
                        Return msg

                    End If

                End If
                ' We failed to connect to a unit.
                gBusyComms = False
                msg.ErrorMessage = "Error UNKNOWN"
                msg.isValid = False
                Return msg

            Else
                msg.isValid = True
                Return msg
            End If
        Else
            ' Another transfer is still running, so nothing was sent or received.
            gBusyComms = False
            msg.isValid = False
            Return msg

        End If
    End Function

    ''' <summary>
    ''' Converts the hex string to bytes, two characters per byte ("0103" becomes 0x01, 0x03),
    ''' discards any stale input and writes the frame. It returns False on a closed port (after
    ''' showing the error panel and clearing the status), on a write error, or on non-hex
    ''' characters, which make Convert.ToByte throw into the outer Catch.
    ''' </summary>
    Public Function transmit(ByVal command As String, ByVal port As System.IO.Ports.SerialPort, Optional ByVal bLogErrors As Boolean = False) As Boolean
        Dim rxByte As Byte
        Dim i As Integer
        Dim cmdBytes As UInt32()
        Dim CmdByteArray As Byte()

        ReDim cmdBytes(Len(command) - 1)
        ReDim CmdByteArray(Len(command) \ 2 - 1)

        Try
            ' Lets the form repaint and handle input before the blocking serial work.
            Application.DoEvents()
            If port.IsOpen Then
                ' Convert the hex string to bytes.
                For i = 0 To command.Length - 2 Step 2
                    CmdByteArray(i / 2) = Convert.ToByte(command.Substring(i, 2), 16)
                Next

                ' Flush anything waiting on the port.
                Do While port.BytesToRead <> 0
                    rxByte = CByte(port.ReadByte())
                Loop
                rxByte = 0

                Try
                    port.Write(CmdByteArray, 0, CmdByteArray.Length)
                Catch ex As Exception
                    Return False
                End Try
            Else
                CommsErr("COM port is closed. Please select a COM port")
                clearDisplay()
                Return False
            End If
            Return True
        Catch ex As Exception
            Debug.Print("Error in Transmit routine: " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Waits for a reply, reads it as an uppercase hex string and validates it. It checks the CRC,
    ''' a busy reply from the slave and, for parameter reads, the echoed value. Each failure returns
    ''' the same Message with isValid False; only timeouts and a closed port set ErrorMessage.
    ''' </summary>
    Public Function receive(ByVal port As System.IO.Ports.SerialPort, ByVal returnMsg As Message, Optional ByVal bLog As Boolean = False) As Message
        Dim delay As Integer
        Dim calcCRC As String
        Dim nBytesLater As Integer
        Dim idx As Integer
        Dim hexChar As Byte
        Dim nBytes As Integer
        Dim rxData As String
        Dim rxChars(2047) As Char
        Dim rxByte As Byte
        Dim rxString As String = ""
        Dim sw As Stopwatch

        idx = 0
        nBytes = 0
        nBytesLater = 0
        delay = 25
        rxData = ""
        calcCRC = ""

        Try
            If Not COMport.IsOpen Then
                returnMsg.isValid = False
                returnMsg.ErrorMessage = "COM port is closed"
                Return returnMsg
            End If

            ' Wait for the first bytes to arrive.
            sw = Stopwatch.StartNew()
            ' Polls every 25 ms until the first byte arrives or My.Settings.mbTimeout milliseconds
            ' pass.
            Do While sw.ElapsedMilliseconds < My.Settings.mbTimeout
                Application.DoEvents()
                Thread.Sleep(delay)
                nBytes = COMport.BytesToRead
                If nBytes <> 0 Then
                    nBytes = COMport.BytesToRead
                    Exit Do
                End If
            Loop

            If COMport.BytesToRead = 0 Then
                returnMsg.isValid = False
                returnMsg.ErrorMessage = "Timeout"
                Return returnMsg
            End If

            ' Wait until the byte count stops growing.
            Thread.Sleep(delay)
            ' Keeps sampling until the count stays the same across one 25 ms pause, which marks
            ' the reply as complete. Counts of 5 then 8 loop again; 8 then 8 stop.
            Do While nBytes <> nBytesLater
                nBytes = COMport.BytesToRead
                Thread.Sleep(delay)
                nBytesLater = COMport.BytesToRead
            Loop

            If port.BytesToRead = 0 Then
                returnMsg.isValid = False
                returnMsg.ErrorMessage = "Timeout"
                Return returnMsg
            End If

            ' Read the bytes as a hex string.
            gNumBytes = port.BytesToRead * 2
            Do While idx < gNumBytes
                Application.DoEvents()
                rxByte = CByte(port.ReadByte())
                ' Turns each nibble into an ASCII hex digit. Adding 48 gives '0'–'9' for 0–9, and
                ' values above '9' (57) get 7 more, so 10 becomes 65, 'A'. Byte 0x3C yields "3C".
                hexChar = CByte((rxByte >> 4) + 48)
                If hexChar > 57 Then
                    hexChar = CByte(hexChar + 7)
                End If
                rxChars(idx) = Chr(hexChar)
                idx = idx + 1
                hexChar = CByte((rxByte And 15) + 48)
                If hexChar > 57 Then
                    hexChar = CByte(hexChar + 7)
                End If
                rxChars(idx) = Chr(hexChar)
                idx = idx + 1
            Loop

            rxString = New String(rxChars, 0, idx)
            ' The body is everything except the last four hex characters, which are the two CRC
            ' bytes. A reply shorter than two bytes gives a negative length and ends in the Catch.
            rxData = rxString.Substring(0, gNumBytes - 4)
            calcCRC = appendCRC(rxData)
            returnMsg.rxMessage = rxString

            ' The body is recomputed with appendCRC and compared with the whole reply. A valid
            ' frame such as "010300000001840A" reproduces itself exactly.
            If calcCRC <> rxString.Substring(0, gNumBytes) Then
                Debug.Print("Invalid CRC Error")
                returnMsg.isValid = False
                Return returnMsg
            End If

            ' A reply whose first byte is this slave ID and whose second byte is 0x15 counts as
            ' busy. The one-second sleep delays txrx's next attempt by at least that long.
            If rxData.Substring(0, 4) = Hex(GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "15" Then
                Debug.Print("Gateway Busy Error 0x0115")
                returnMsg.isValid = False
                Thread.Sleep(1000)
                Return returnMsg
            End If

            ' For parameter reads, hex characters 6–9 of the reply must equal the value the caller
            ' expects, otherwise the reply is rejected and txrx tries again.
            If returnMsg.isDeviceParameterRead Then
                If returnMsg.rxMessage.Substring(6, 4) <> returnMsg.DeviceParamValue Then
                    returnMsg.isValid = False
                    Return returnMsg
                End If
                returnMsg.isValid = True
                Return returnMsg
            End If

            returnMsg.isValid = True
            Return returnMsg
        Catch ex As Exception
            Debug.Print("Error in Receive routine: " & ex.Message)
            Debug.Print("rxString: " & rxString)
            returnMsg.isValid = False
            Return returnMsg
        End Try

    End Function

    ''' <summary>
    ''' Modbus CRC-16 over the first lbuf bytes. The register starts at 0xFFFF and each byte is
    ''' XORed into it. Eight shift steps follow per byte, and 0xA001 is XORed in whenever the bit
    ''' shifted out is 1. Bytes 01 03 00 00 00 01 give 0x0A84.
    ''' </summary>
    Public Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Integer
        ' CRC Calculator for MODBUS frame data.
        '
        ' Notes:
        ' CRC-16
        ' Reverse CRC: 0xA001 (or forward CRC:0x8005)

        Dim j As Integer
        Dim i As Integer
        Dim crc_poly As Integer = &HA001 '0xA001
        Dim tval As Integer

        CRC = &HFFFF

        For j = 0 To lbuf - 1
            CRC = CRC Xor buf(j)   ' XOR with current val

            For i = 0 To 7
                tval = CRC And 1
                ' Clearing bit 0 and integer-dividing by 2 is a logical right shift; the mask
                ' keeps the top bit zero so the value stays within 16 bits.
                CRC = (CRC And (&HFFFE)) \ 2 And &H7FFF
                If tval > 0 Then
                    CRC = CRC Xor (crc_poly)
                End If
            Next i
        Next j

        Return CRC

    End Function

    ''' <summary>
    ''' Appends the CRC to a hex command, low byte first as Modbus frames require. "010300000001"
    ''' becomes "010300000001840A" for CRC 0x0A84. receive also uses it to verify incoming frames.
    ''' </summary>
    Public Function appendCRC(ByVal command As String) As String
        Dim Crc16 As Integer
        Dim LowCRCByte As Integer
        Dim HighCRCByte As Integer
        Dim i As Integer
        Dim cmdBytes As UInt32()
        Dim CmdByteArray As Byte()

        ReDim cmdBytes(Len(command) - 1)
        ReDim CmdByteArray(Len(command) \ 2 - 1)

        'Compute CRC
        For i = 0 To command.Length - 2 Step 2
            CmdByteArray((i \ 2)) = Convert.ToByte(command.Substring(i, 2), 16)
        Next
        Crc16 = CRC(CmdByteArray, Len(command) / 2)
        'get the upper byte
        HighCRCByte = Crc16 >> 8
        'get the lower byte
        LowCRCByte = Crc16 And &HFF
        'put the CRC on the string
        command = command & Hex(LowCRCByte).PadLeft(2, "0") & Hex(HighCRCByte).PadLeft(2, "0")
        Return command
    End Function

#Region "General Functions"
    ''' <summary>
    ''' Switches the form into its busy look: the progress panel is shown at zero, the main table is
    ''' disabled and only the "talking" indicator is visible.
    ''' </summary>
    Public Sub DisableForm()
        progressPanel.Visible = True
        Me.progBar.Value = 0
        mainTable.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        lblConnected.Visible = False
        lblNotConnected.Visible = False
        lblError.Visible = False
        lblTalking.Visible = True
        Application.DoEvents()
    End Sub
    Private Sub initProgBar(ByVal maxVal As Integer)
        Me.progBar.Value = 0
        Me.progBar.Maximum = maxVal

    End Sub

    ''' <summary>
    ''' ProgressBar throws when Value would exceed Maximum; the exception is swallowed, so the bar
    ''' simply stays where it was.
    ''' </summary>
    Private Sub incrementProgBar(ByVal val As Integer)
        Try
            Me.progBar.Value = Me.progBar.Value + val
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the user settings, then ends the process at once, so closing this form, including
        ' the Me.Close after an update prompt, exits the whole application.
        My.Settings.Save()
        Environment.Exit(Environment.ExitCode)
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively and replaces each font with a DroidFont instance of the
    ''' same size and style. A control that throws is skipped along with its children.
    ''' </summary>
    Private Sub SetAllFont(ByVal Page As Control)
        For Each c As Control In Page.Controls
            Try
                c.Font = DroidFont.GetInstance(c.Font.Size, c.Font.Style)
                If (c.Controls.Count > 0) Then
                    SetAllFont(c)
                End If
            Catch ex As Exception
                'pass
            End Try
        Next
    End Sub


    Public Sub showInit()

        Me.Cursor = Cursors.WaitCursor
        progress_bar.Value = 0
        progress_bar.Visible = True
        status_init_2.Visible = True
        status_getting_2.Visible = False
        status_error_2.Visible = False
        status_sending_2.Visible = False
        status_success_2.Visible = False

    End Sub

    Public Sub showSendingGet()

        Me.Cursor = Cursors.WaitCursor
        progress_bar.Value = 0
        progress_bar.Visible = True
        status_init_2.Visible = False
        status_getting_2.Visible = True
        status_error_2.Visible = False
        status_sending_2.Visible = False
        status_success_2.Visible = False

    End Sub


    Public Sub showSending()
        Me.Cursor = Cursors.WaitCursor
        progress_bar.Value = 0
        progress_bar.Visible = True
        status_init_2.Visible = False
        status_getting_2.Visible = False
        status_error_2.Visible = False
        status_sending_2.Visible = True
        status_success_2.Visible = False

    End Sub

    Public Sub clearDisplay()

        Me.Cursor = Cursors.Default
        progress_bar.Value = 0
        progress_bar.Visible = False
        status_init_2.Visible = False
        status_getting_2.Visible = False
        status_error_2.Visible = False
        status_sending_2.Visible = False
        status_success_2.Visible = False

    End Sub

    Public Sub showError()
        Me.Cursor = Cursors.Default
        progress_bar.Value = 0
        progress_bar.Visible = False
        status_init_2.Visible = False
        status_getting_2.Visible = False
        status_error_2.Visible = True
        status_sending_2.Visible = False
        status_success_2.Visible = False

    End Sub

    Public Sub showSuccess()
        Me.Cursor = Cursors.Default

        progress_bar.Value = 0
        progress_bar.Visible = False
        status_init_2.Visible = False
        status_getting_2.Visible = False
        status_error_2.Visible = False
        status_sending_2.Visible = False
        status_success_2.Visible = True

    End Sub
    ''' <summary>
    ''' The Nothing check lets this be called before the port component exists.
    ''' </summary>
    Public Sub CloseComPort()
        If Not COMport Is Nothing Then
            COMport.Close()
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Builds the pages and the menu, then tries each serial port in sorted order until one answers
    ''' the probe command. Afterwards it sets gValidCom, updates the status line and starts the
    ''' update-check timer.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles MyBase.Load


        Dim msg As Message
        Dim reset_baud_rate As Integer = 0
        lblVer.Text = String.Format("ver. {0}", My.Application.Info.Version.ToString.Substring(0, My.Application.Info.Version.ToString.Length() - 2))
        'load the page controls to the controls table
        controlTbl.Controls.Add(New PgRegisterView)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New MenuDeviceConfig)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New PgIOMapping)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New MenuSystemParameters)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New PgMasterMode)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New PgSettings)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        controlTbl.Controls.Add(New PgHelp)
        controlTbl.Controls(controlTbl.Controls.Count - 1).Visible = False
        Dim n As Integer = 0
        For n = 0 To controlTbl.Controls.Count - 1
            controlTbl.Controls(n).Visible = False
            controlTbl.Controls(n).Dock = DockStyle.Fill
        Next
        ' Copies the retry count from the settings page into My.Settings, which readDeviceEEPROM
        ' reads for txrx.
        My.Settings.txrxRetryCount = GetSettingsPage.nudRetries.Value
        Me.set_sub_menu()


        SetAllFont(Me)
        ' From here on, any unhandled exception is logged to a file and ends the application
        ' through GlobalHandler.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf GlobalHandler
        gCommunicationFlag = True
        Dim str As String
        For Each str In My.Computer.Ports.SerialPortNames()
            GetSettingsPage.ComPortsBox.Items.Add(str)
        Next str

        ' Under the debugger, resources are taken from the project folder two levels above the
        ' output directory; otherwise they come from the executable's folder.
        If (Debugger.IsAttached) Then
            ResourceFilePathPrefix = System.IO.Path.GetFullPath(Application.StartupPath + "\..\..\resources\")
        Else
            ResourceFilePathPrefix = Application.StartupPath() + "\"
        End If

        ' The designer size becomes the minimum before the border is made resizable.
        Me.MinimumSize = Me.Size
        Me.FormBorderStyle = FormBorderStyle.Sizable
        GetSettingsPage.ComPortsBox.Sorted = True
        GetSettingsPage.BaudRateBox.Items.Add("9600")
        GetSettingsPage.BaudRateBox.Items.Add("19200")
        GetSettingsPage.BaudRateBox.Items.Add("38400")
        GetSettingsPage.cbDevBaudRate.Items.Add("9600")
        GetSettingsPage.cbDevBaudRate.Items.Add("19200")
        GetSettingsPage.cbDevBaudRate.Items.Add("38400")
        Timer1.Start()
        ' Ensures the per-user application data folder exists. A failure to create it is shown on
        ' the error panel and loading continues.
        Dim userPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorthwindUct"
        Dim userFolder As New DirectoryInfo(userPath)
        userPath = userPath & "\UserVariables.xml"

        If userFolder.Exists = False Then
            Try

                userFolder.Create()

            Catch dirError As Exception
                CommsErr(dirError.Message)
            End Try


        End If
        status_success_2.Visible = False
        status_sending_2.Visible = False
        status_error_2.Visible = False
        status_getting_2.Visible = False
        status_init_2.Visible = False

        ' Set so txrx will communicate while gValidCom is still False.
        gInitializationFlag = True
        progress_bar.Visible = False

        Dim nPorts As Integer = 0
        Dim cmd As String = ""
        Dim i As Integer = 0
        Dim percentPerStep As Integer = 0
        Dim bPortFailed As Boolean = False

        nPorts = GetSettingsPage.ComPortsBox.Items.Count
        For i = 0 To nPorts - 1
            showInit()
            bPortFailed = False
            ' Each port is worth 100 \ nPorts percent, for example 33 with three ports, capped at
            ' 100.
            percentPerStep = 100 \ nPorts


            If (progress_bar.Value + percentPerStep) > 100 Then
                progress_bar.Value = 100
            Else
                progress_bar.Value = progress_bar.Value + percentPerStep
            End If
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' Configure the comm port
            Try
                ' SerialPort refuses a new PortName while open, so the port is closed first and
                ' given 200 ms to settle.
                If COMport.IsOpen Then
                    COMport.Close()
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(200)
                End If

                COMport.PortName = GetSettingsPage.ComPortsBox.Items(i)
                COMport.BaudRate = 19200
                COMport.WriteTimeout = 2000
                GetSettingsPage.ComPortsBox.Text = GetSettingsPage.ComPortsBox.Items(i)

                ' Mirrors the port's parity on the settings page, in the list order Odd, Even,
                ' None.
                If COMport.Parity = IO.Ports.Parity.Odd Then
                    GetSettingsPage.parity_box.SelectedIndex = 0
                ElseIf COMport.Parity = IO.Ports.Parity.Even Then
                    GetSettingsPage.parity_box.SelectedIndex = 1
                ElseIf COMport.Parity = IO.Ports.Parity.None Then
                    GetSettingsPage.parity_box.SelectedIndex = 2
                End If
            Catch ex As Exception
                bPortFailed = True
                Continue For
            End Try

            ' Open the comm port
            Try
                ' A port counts as usable only if it can be opened and written to. It is closed
                ' again because txrx reopens it on demand.
                COMport.Open()

                ' Flush a junk byte (0 in this case) from BSS
                Try
                    COMport.Write(CStr(0))

                Catch ex As Exception
                    bPortFailed = True
                    Continue For
                End Try

                ' Close the com port
                COMport.Close()

            Catch ex As Exception
                bPortFailed = True
                Continue For
            End Try

            GetSettingsPage.BaudRateBox.Text = COMport.BaudRate.ToString
            'Format our command string.
            cmd = Hex(GetSettingsPage.DX80_SLAVE_ID.Value).PadLeft(2, "0") & "0300070001"
            ' Add crc2 to the modbus command.
            cmd = appendCRC(cmd)
            'disable ports combobox, baud rate box and connect button;
            GetSettingsPage.btnConnect.Enabled = False
            GetSettingsPage.ComPortsBox.Enabled = False
            GetSettingsPage.BaudRateBox.Enabled = False
            GetSettingsPage.parity_box.Enabled = False
            gInitializationFlag = True

            reset_baud_rate = 0

            ' reset_baud_rate keeps the user's mbTimeout while each probe uses 1500 ms. Both
            ' branches below restore it.
            reset_baud_rate = My.Settings.mbTimeout
            My.Settings.mbTimeout = 1500

            msg = New Message
            ' Four attempts, and isEE False so timeouts do not cut the attempts short.
            msg = txrx(cmd, 4, False)
            ' A reply identical to the command is treated as an echo, not an answer, so it fails
            ' the probe like an invalid reply.
            If Not msg.isValid Or msg.txMessage = msg.rxMessage Then
                ' The failure message is shown only after the last port. bPortFailed is cleared so
                ' the check after the loop does not show it a second time.
                If nPorts - 1 = i Then
                    bPortFailed = False
                    GetSettingsPage.btnConnect.Enabled = True
                    GetSettingsPage.ComPortsBox.Enabled = True
                    GetSettingsPage.BaudRateBox.Enabled = True
                    GetSettingsPage.parity_box.Enabled = True
                    Me.Cursor = Cursors.Default
                    CommsErr("Auto Detect Failed.  Ensure Device is connected to a Valid communication port and that the driver is installed or configure communications manually using the Setup tab.")

                    status_com_2.Text = "Device Not Connected"
                    showError()
                End If
                My.Settings.mbTimeout = reset_baud_rate
                gInitializationFlag = False
            Else

                ' On success the timeout is restored, the status shows port and baud rate, and the
                ' loop ends early, leaving i below nPorts.
                My.Settings.mbTimeout = reset_baud_rate
                progress_bar.Value = 100
                gInitializationFlag = False

                status_com_2.Text = "Connected: " & COMport.PortName & "@" & COMport.BaudRate.ToString & " bps"

                showSuccess()
                Me.Cursor = Cursors.Default
                Exit For
            End If
        Next
        ' Detection is over, also when no port could be probed.
        gInitializationFlag = False
        ' Set the overall status. A device answered only if the loop left early, at the port that
        ' answered.
        gValidCom = Not bPortFailed And i < nPorts

        ' bPortFailed is reset at the start of every iteration, so it is True here only when the
        ' last port failed to configure, open or accept a write.
        If bPortFailed = True Then
            bPortFailed = False
            GetSettingsPage.btnConnect.Enabled = True
            GetSettingsPage.ComPortsBox.Enabled = True
            GetSettingsPage.BaudRateBox.Enabled = True
            GetSettingsPage.parity_box.Enabled = True
            Me.Cursor = Cursors.Default
            CommsErr("Auto Detect Failed.  Ensure Device is connected to a Valid communication port and that the driver is installed or configure communications manually using the Setup tab.")
            status_com_2.Text = "Device Not Connected"
            showError()
        End If

        ' The port is left closed after detection; txrx opens it again on its first call.
        Try
            COMport.Close()

        Catch ex As Exception
            Throw
        End Try

        Try
            ' Restores the saved auto interval on the register page when it is positive. An
            ' out-of-range value is ignored.
            If My.Settings.AutoStartInterval > 0 Then
                GetRegisterView.nudGaugeAuto.Value = My.Settings.AutoStartInterval
            End If
        Catch ex As Exception
            'pass
        End Try


        ' btnErr dismisses the error panel. Timer2 starts the one-time update check.
        AddHandler btnErr.lblText.Click, AddressOf buttonClick
        Timer2.Start()

    End Sub

#Region "Form Functions"


    ''' <summary>
    ''' The clicked label sits inside a HighlightButton; only the error button's label hides the
    ''' error panel and re-enables the two panels CommsErr disabled.
    ''' </summary>
    Private Sub buttonClick(ByVal sender As Label, ByVal e As EventArgs)


        Dim temp_panel As HighlightButton
        temp_panel = sender.Parent
        sender.BackColor = Color.DimGray
        sender.ForeColor = Color.LightYellow

        If temp_panel.Name = btnErr.Name Then
            pnlErr.Visible = False
            Me.Panel2.Enabled = True
            Me.Panel3.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Creates seven menu labels in rows 0 to 6, styles them and wires click and hover handlers.
    ''' Each Tag equals its row, which is also the index of the page it opens.
    ''' </summary>
    Private Sub set_sub_menu()
        Dim i As Integer = 0
        Dim temp_label As Label
        For i = 0 To 6
            subMenuTbl.Controls.Add(New Label, 0, i)
        Next

        For i = 0 To 6
            temp_label = subMenuTbl.GetControlFromPosition(0, i)
            temp_label.BackColor = Color.DimGray
            temp_label.ForeColor = Color.LightYellow
            temp_label.UseCompatibleTextRendering = True
            temp_label.Font = DroidFont.GetInstance(11, FontStyle.Regular)
            temp_label.Margin = New Padding(0, 0, 0, 0)
            temp_label.TextAlign = ContentAlignment.MiddleCenter
            temp_label.AutoSize = True
            temp_label.Tag = i
            temp_label.Dock = DockStyle.Fill


            If (i = 0) Then
                temp_label.Text = "register view"
                temp_label.Name = "LocalRegsPage"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Name and modify the behavior of the registers on your device."))
            ElseIf (i = 1) Then
                temp_label.Text = "device config"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Apply custom settings to your DX80 device."))
            ElseIf (i = 2) Then
                temp_label.Text = "i/o mapping"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Link I/O between devices."))
            ElseIf (i = 3) Then
                temp_label.Text = "system parameters"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Apply custom settings to your DX80 system."))
            ElseIf (i = 4) Then
                temp_label.Text = "master mode"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Turn DX80 Gateway into a Modbus master."))
            ElseIf (i = 5) Then
                temp_label.Text = "settings"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Communication Settings."))
            ElseIf (i = 6) Then
                temp_label.Text = "help"
                ttSubMenu.SetToolTip(temp_label, SplitToolTip("Help and Documentation."))
            ElseIf (i = 7) Then
                Exit For
            End If
            AddHandler temp_label.Click, AddressOf subItemClick
            AddHandler temp_label.MouseEnter, AddressOf subItemEnter
            AddHandler temp_label.MouseLeave, AddressOf subItemLeave

        Next


    End Sub

    ''' <summary>
    ''' Restyles every menu label to the idle look, then highlights the clicked one, plays a short
    ''' selector animation and shows the page named by its Tag.
    ''' </summary>
    Private Sub subItemClick(ByVal sender As Label, ByVal e As EventArgs)
        Dim i As Integer = 0
        Dim temp_label As Label

        For i = 0 To subMenuTbl.RowCount - 1
            Try
                temp_label = subMenuTbl.GetControlFromPosition(0, i)
                temp_label.BackColor = Color.DimGray
                temp_label.Font = DroidFont.GetInstance(11, FontStyle.Regular)
                temp_label.ForeColor = Color.LightYellow
                temp_label.Image = Nothing
                temp_label.Refresh()

            Catch ex As Exception

            End Try

        Next

        Panel3.BackgroundImage = Nothing


        ' Remembered so hover handlers leave the selected item alone.
        gLinkName = sender.Text
        sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
        sender.BackColor = ColorTranslator.FromHtml("#ffc300")
        sender.ForeColor = ColorTranslator.FromHtml("#333333")
        ' Four image frames with 50 ms pauses block the UI thread for about 200 ms.
        sender.Image = My.Resources.banner_selector
        sender.Refresh()
        Thread.Sleep(50)
        sender.Image = My.Resources.banner_select_grey_2
        sender.Refresh()
        Thread.Sleep(50)
        sender.Image = My.Resources.banner_select_grey_3
        sender.Refresh()
        Thread.Sleep(50)
        sender.Image = My.Resources.banner_select_grey_4
        sender.Refresh()
        Thread.Sleep(50)
        sender.Refresh()
        sender.Image = My.Resources.banner_select_grey
        sender.Refresh()
        load_page(sender.Tag)
        Panel3.Select()


    End Sub

    ''' <summary>
    ''' Hides every page and shows the one at index. Auto-scroll is turned on only for the device
    ''' configuration page (index 1). An invalid index raises an exception that is shown on the
    ''' error panel.
    ''' </summary>
    Private Sub load_page(ByVal index As Integer)

        Dim i As Integer = 0
        'sets all pages invisible and all boxes reset to default.


        Try

            For i = 0 To controlTbl.Controls.Count - 1
                controlTbl.Controls(i).Visible = False
            Next
            controlTbl.Controls(index).Visible = True
            If index = 0 Or index = 3 Or index = 4 Then
                Panel3.AutoScroll = False

            ElseIf index = 1 Then
                Panel3.AutoScroll = True
            Else
                Panel3.AutoScroll = False
            End If


        Catch ex As Exception
            CommsErr(ex.Message)
        End Try



    End Sub

    ''' <summary>
    ''' Owner-draws the menu tooltips: the background is filled with the tooltip's BackColor, then
    ''' the text is centered in the bounds using DroidFont.
    ''' </summary>
    Private Sub ToolTip1_Draw(ByVal sender As Object,
                              ByVal e As System.Windows.Forms.DrawToolTipEventArgs) Handles ttSubMenu.Draw

        ' Draw the brush for the text background.
        ' This brush will use the ToolTip's BackColor.
        Dim tt As ToolTip = CType(sender, ToolTip)
        Using br As Brush = New SolidBrush(tt.BackColor)
            e.Graphics.FillRectangle(br, e.Bounds)
        End Using

        ' Draw the text.
        Using br As Brush = New SolidBrush(tt.ForeColor)

            ' We must create a StringFormat object to
            ' align the text in the center of the rectangle.
            Using sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center

                ' Draw the text.
                e.Graphics.DrawString(
                    e.ToolTipText,
                    DroidFont.GetInstance(, FontStyle.Regular), br, e.Bounds, sf)
            End Using
        End Using
    End Sub
    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Hover styling applies only to labels other than the selected one, identified by gLinkName.
    ''' </summary>
    Private Sub subItemEnter(ByVal sender As Label, ByVal e As EventArgs)
        Try
            If sender.Text <> gLinkName Then
                sender.BackColor = ColorTranslator.FromHtml("#ff9c1b")
                sender.ForeColor = Color.White
                sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
                sender.Image = My.Resources.banner_selector


            End If
        Catch ex As Exception
            CommsErr(ex.Message)
        End Try


    End Sub

    Private Sub subItemLeave(ByVal sender As Label, ByVal e As EventArgs)

        If sender.Text <> gLinkName Then
            sender.BackColor = Color.DimGray
            sender.ForeColor = Color.LightYellow
            sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
            sender.Image = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Appends the exception to Errors.txt in the current working directory, ignoring any failure
    ''' to write it. It then tells the user, and the Finally ends the process even if the message
    ''' box fails.
    ''' </summary>
    Private Sub GlobalHandler(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)

        Try

            Try
                ' Log this error to the error file
                Using oFileWriter = My.Computer.FileSystem.OpenTextFileWriter("Errors.txt", True)
                    Try
                        oFileWriter.WriteLine(Now.ToString() & " : Global Error : " & e.ExceptionObject.ToString())
                    Finally
                        oFileWriter.Close()
                    End Try
                End Using
            Catch
                ' pass
            End Try

            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(String.Format("The application has encountered an error, and must close.{0}{0}We apologize for any inconvenience this may have caused.", vbCrLf))
        Finally
            Environment.Exit(Environment.ExitCode)
        End Try

    End Sub
    ''' <summary>
    ''' Delegate type used by SetLbl to re-invoke itself on the UI thread.
    ''' </summary>
    Delegate Sub delLbl(ByVal Lbl As Label, ByVal sText As String)
    ''' <summary>
    ''' Sets a label's text from any thread by marshalling through Invoke when needed. Failures are
    ''' reported with LogError.
    ''' </summary>
    Private Sub SetLbl(ByVal Lbl As Label, ByVal sText As String)
        Try
            If Lbl.InvokeRequired = True Then
                Dim d As New delLbl(AddressOf SetLbl)
                Me.Invoke(d, New Object() {Lbl, sText})
            Else
                Lbl.Text = sText
            End If
        Catch ex As Exception
            LogError("Lbl", ex)
        End Try
    End Sub

    Private Sub LogError(ByVal sDesc As String, ByVal ex As Exception)
        MsgBox("Error:" & vbCrLf & vbCrLf & sDesc & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "")
    End Sub

    Private Sub ShowStuffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.CommsErr(Panel3.Size.ToString & "   " & mainTable.Size.ToString())

    End Sub

    ''' <summary>
    ''' Pushes mainTable's size into the pages that size themselves. Before the pages exist, the
    ''' getters throw and the exception is ignored.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize


        Try


            Me.GetRegisterView.Size = New Size(Me.mainTable.Size.Width, Me.mainTable.Size.Height)
            Me.GetDeviceConfig.Panel1.Size = New Size(Me.mainTable.Size.Width, Me.GetDeviceConfig.Panel1.Size.Height)
            Me.GetDeviceConfig.rwMapsMenuTbl.Size = New Size(Me.mainTable.Size.Width, Me.GetDeviceConfig.rwMapsMenuTbl.Size.Height)
            Me.GetSystemParameters.Panel1.Size = New Size(Me.mainTable.Size.Width, Me.GetSystemParameters.Panel1.Size.Height)
            Me.GetSystemParameters.rwMapsMenuTbl.Size = New Size(Me.mainTable.Size.Width, Me.GetSystemParameters.rwMapsMenuTbl.Size.Height)
            Me.GetDeviceConfig.DeviceParametersPage.ResizePanel = Me.mainTable.Size
            Me.GetDeviceConfig.NetworkFormationPage.ResizePanel = Me.mainTable.Size
            Me.GetMasterMode.ResizePanel = Me.mainTable.Size
        Catch ex As Exception
            'pass

        End Try


    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub mnuMain_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuMain.ItemClicked
        CommsErr("hellow")
    End Sub

    ''' <summary>
    ''' Sends an ASCII command to a local TCP service and reads comma-separated replies. The first
    ''' field is a tag and the second is data. "IPC" and unknown tags count as retries, "QFULL"
    ''' counts separately up to 10, and "RSP" returns True. Any exception closes the client and
    ''' returns False.
    ''' </summary>
    Public Function passthrough_tcp_txrx(ByVal cmd As String, ByVal cmdType As String, ByVal retry_count As Integer) As Boolean

        Dim client As New System.Net.Sockets.TcpClient
        Dim tcpBuffer(client.ReceiveBufferSize) As Byte
        Dim rxData As String = ""
        Dim tmpSplit() As String
        Dim rxCMD As String = ""
        Dim stream As System.Net.Sockets.NetworkStream
        Dim rxBuffer As String = ""
        Dim retries As Integer = 0
        Dim qfull As Integer = 0
        Dim rxMBRaw As Byte()


        Try

            client.Connect("127.0.0.1", 8844)

            Do While retries < retry_count And qfull < 10

                stream = client.GetStream

                rxMBRaw = System.Text.ASCIIEncoding.ASCII.GetBytes(cmd)

                ' send the command
                stream.Write(rxMBRaw, 0, rxMBRaw.Length)

                ' With the default MODBUS_TIMEOUT of 8000, a read may wait 32000 ms.
                stream.ReadTimeout = MODBUS_TIMEOUT * 4

                stream.Read(tcpBuffer, 0, client.ReceiveBufferSize)

                rxBuffer = System.Text.Encoding.ASCII.GetString(tcpBuffer)


                If rxBuffer = "" Then
                    client.Close()
                    Return False
                Else
                    tmpSplit = rxBuffer.Split(",")
                    rxCMD = tmpSplit(0)
                    ' A tag shorter than three characters, or shorter than five when it reaches
                    ' the QFULL test, makes Substring throw into the Catch.
                    If rxCMD.Substring(0, 3) = "IPC" Then
                        retries = retries + 1
                    ElseIf rxCMD.Substring(0, 3) = "RSP" Then
                        If rxCMD.Substring(3, 4) = "0007" Then
                        End If
                        rxData = tmpSplit(1)
                        ' ASCII replies must pass ascii_Display or the command is sent again;
                        ' MODBUS replies are accepted as they are.
                        If cmdType = "ASCII" Then
                            If ascii_Display(rxData) = False Then
                                retries = retries + 1
                                Continue Do
                            End If
                        ElseIf cmdType = "MODBUS" Then
                        End If
                        client.Close()
                        Return True
                    ElseIf rxCMD.Substring(0, 5) = "QFULL" Then
                        qfull = qfull + 1

                    Else
                        retries = retries + 1
                    End If
                End If
            Loop

        Catch ex As Exception

            ' If closing the client also fails, the original error is shown on the error panel.
            Try
                client.Close()
            Catch ex2 As Exception
                Me.CommsErr(ex.Message)
            End Try

            Return False
        End Try


        client.Close()

        Return False
    End Function


    Public Function ascii_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean

        Try

            Return True


        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Opens a web address or a document with the desktop's handler; where the runtime cannot do
    ''' that itself (Mono), the desktop's opener is started with it.
    ''' </summary>
    Friend Sub OpenAddress(ByVal sAddress As String)
        Try
            Process.Start(sAddress)
        Catch ex As Exception
            Process.Start("xdg-open", ControlChars.Quote & sAddress & ControlChars.Quote)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once: the timer stops itself before fetching the version file from
    ''' My.Settings.UpdateVersionUrl. Any failure, such as no network, a missing element or a
    ''' version with fewer than three parts, is silently ignored.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Try
            Dim xmlUctVersionUrl As New XmlDocument
            Dim versionSettings As New XmlReaderSettings
            ' DTDs are refused, so a version file containing one fails to load and the check ends
            ' in the Catch.
            versionSettings.DtdProcessing = DtdProcessing.Prohibit
            Using versionReader As XmlReader = XmlReader.Create(My.Settings.UpdateVersionUrl, versionSettings)
                xmlUctVersionUrl.Load(versionReader)
            End Using

            Dim updateForm As New frmUpdate
            Dim xlist As XmlNodeList = xmlUctVersionUrl.GetElementsByTagName("version")
            Dim xvalue As String = xlist(0).InnerText
            Dim serverVersion() As String = xvalue.Split(".")
            Dim currentVersion() As String = VER_NUMBER.Split(".")
            ' Each part is padded to three digits and the parts are concatenated, so the versions
            ' compare as numbers. "1.2.10" gives 001002010, which beats 001002009 from "1.2.9".
            serverVersion(0) = serverVersion(0).PadLeft(3, "0")
            serverVersion(1) = serverVersion(1).PadLeft(3, "0")
            serverVersion(2) = serverVersion(2).PadLeft(3, "0")
            currentVersion(0) = currentVersion(0).PadLeft(3, "0")
            currentVersion(1) = currentVersion(1).PadLeft(3, "0")
            currentVersion(2) = currentVersion(2).PadLeft(3, "0")

            If (Int(serverVersion(0) & serverVersion(1) & serverVersion(2)) > Int(currentVersion(0) & currentVersion(1) & currentVersion(2))) AndAlso Not My.Settings.dontShowUpdates Then
                updateForm.showAgain = My.Settings.dontShowUpdates 'need to set this here first as if show again is set to false it will crash the interface

                If updateForm.ShowDialog() = DialogResult.OK Then

                    If BUILD_BIT_TYPE = "32" Then
                        OpenAddress("https://downloads.uct-updates.example/intradoc-cgi/nph-idc_cgi.exe?IdcService=GET_FILE&dDocName=81398-1&RevisionSelectionMethod=Latest&Rendition=web")
                        MsgBox("This program will need to close while the new file is downloaded and installed.")

                    ElseIf BUILD_BIT_TYPE = "64" Then
                        OpenAddress("https://downloads.uct-updates.example/intradoc-cgi/nph-idc_cgi.exe?IdcService=GET_FILE&dDocName=81398-2&RevisionSelectionMethod=Latest&Rendition=web")
                        MsgBox("This program will need to close while the new file is downloaded and installed.")
                    End If
                    My.Settings.dontShowUpdates = updateForm.showAgain 'needed to set this again
                    ' Closing the form runs frmMain_FormClosing, which saves settings and exits
                    ' the process so the update can install.
                    Me.Close()
                Else
                    My.Settings.dontShowUpdates = updateForm.showAgain 'needed to set this again
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region


    Public Enum Pages

        None
        Start
        ServerParams
        LocalRegisters
        Logging
        HttpPush
        ModbusDevices
        ReadRules
        WriteRules
        ActionRulesCalculate
        ActionRulesThreshold
        ActionRulesCascade
        ActionRulesConstant
        Viewer

    End Enum

End Class
