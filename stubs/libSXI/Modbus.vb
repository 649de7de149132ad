' Stand-in for libSXI (the maker's library, which can't be had): the Modbus command frames that
' the program builds and parses, with only the members it calls.
Imports System.Collections.Generic

Namespace libSXI.SXI.Modbus

    ''' <summary>Each value is its Modbus function code.</summary>
    Public Enum ModbusCommands
        x03_ReadHoldingRegister = &H3
        x06_WriteSingleRegister = &H6
        x10_WriteMultipleRegisters = &H10
        x66_WriteMasterMap = &H66
        x67_ReadMasterMap = &H67
        x68_MasterModeTimeDelay = &H68
        x74_ERROR_RESPONSE = &H74
    End Enum

    Public Interface IModbusCommand
        Function GetModbusCommand() As String
    End Interface

    Public Interface IModbusCommand_x03_ReadHoldingRegister
        Inherits IModbusCommand
    End Interface

    Public Interface IModbusCommand_x66_WriteMasterMap
        Inherits IModbusCommand
        Sub Init(MapIndex As Integer, LocalRegister As Integer, RemoteRegister As Integer, SlaveID As Integer,
                 PollTimeout As Integer, ThresholdPercentage As Integer, Hysteresis As Integer)
    End Interface

    Public Interface IModbusCommand_x67_ReadMasterMap
        Inherits IModbusCommand
        Sub Init(Index As Integer)
        ReadOnly Property Index As Integer
        ReadOnly Property LocalRegister As Integer
        ReadOnly Property RemoteRegister As Integer
        ReadOnly Property RemoteID As Integer
        ReadOnly Property PollTimeout As Integer
    End Interface

    Public Interface IModbusCommand_x68_MasterModeTimeDelay
        Inherits IModbusCommand
        Sub Init(Delay As Integer)
    End Interface

    Public Interface IModbusCommand_ErrorResponse
        ReadOnly Property ErrorCode As Integer
        ReadOnly Property ExceptionCode As Integer
    End Interface

    ''' <summary>
    ''' One Modbus RTU command: built as a whole frame (hex text with its CRC) or parsed from a reply.
    ''' </summary>
    Public Class clsModbusCommand
        Implements IModbusCommand_x03_ReadHoldingRegister, IModbusCommand_x66_WriteMasterMap,
            IModbusCommand_x67_ReadMasterMap, IModbusCommand_x68_MasterModeTimeDelay, IModbusCommand_ErrorResponse

        Public Property ID As String = "01"
        Public Property CommandType As ModbusCommands
        Public Property Values As New List(Of Integer)
        Private Property StartAddress As Integer
        Private Property RegisterCount As Integer
        Public Property MapIndex As Integer Implements IModbusCommand_x67_ReadMasterMap.Index
        Public Property Register As Integer Implements IModbusCommand_x67_ReadMasterMap.LocalRegister
        Public Property RemoteRegister As Integer Implements IModbusCommand_x67_ReadMasterMap.RemoteRegister
        Public Property RemoteID As Integer Implements IModbusCommand_x67_ReadMasterMap.RemoteID
        Public Property PollTimeout As Integer Implements IModbusCommand_x67_ReadMasterMap.PollTimeout
        Public Property ThresholdPercentage As Integer
        Public Property Hysteresis As Integer
        Private Property Delay As Integer
        Public Property ErrorCode As Integer Implements IModbusCommand_ErrorResponse.ErrorCode
        Public Property ExceptionCode As Integer Implements IModbusCommand_ErrorResponse.ExceptionCode

        ''' <summary>A read of Count holding registers from the zero-based Address.</summary>
        Friend Shared Function ReadHoldingRegisters(Address As Integer, Count As Integer) As clsModbusCommand
            Return New clsModbusCommand With {.CommandType = ModbusCommands.x03_ReadHoldingRegister,
                                              .StartAddress = Address, .RegisterCount = Count}
        End Function

        Private Sub InitMasterMap(MapIndex As Integer, LocalRegister As Integer, RemoteRegister As Integer, SlaveID As Integer,
                                  PollTimeout As Integer, ThresholdPercentage As Integer, Hysteresis As Integer) Implements IModbusCommand_x66_WriteMasterMap.Init
            CommandType = ModbusCommands.x66_WriteMasterMap
            Me.MapIndex = MapIndex
            Register = LocalRegister
            Me.RemoteRegister = RemoteRegister
            RemoteID = SlaveID
            Me.PollTimeout = PollTimeout
            Me.ThresholdPercentage = ThresholdPercentage
            Me.Hysteresis = Hysteresis
        End Sub

        Private Sub InitReadMap(Index As Integer) Implements IModbusCommand_x67_ReadMasterMap.Init
            CommandType = ModbusCommands.x67_ReadMasterMap
            MapIndex = Index
        End Sub

        Private Sub InitDelay(Delay As Integer) Implements IModbusCommand_x68_MasterModeTimeDelay.Init
            CommandType = ModbusCommands.x68_MasterModeTimeDelay
            Me.Delay = Delay
        End Sub

        ''' <summary>
        ''' The 10-byte master map: index(1) local register(2) remote register(2) slave ID(1)
        ''' poll timeout(2) threshold(1) hysteresis(1), as 20 hex characters.
        ''' </summary>
        Private Function MasterMapPayload() As String
            Return H(MapIndex, 2) & H(Register, 4) & H(RemoteRegister, 4) & H(RemoteID, 2) &
                   H(PollTimeout, 4) & H(ThresholdPercentage, 2) & H(Hysteresis, 2)
        End Function

        Private Shared Function H(v As Integer, digits As Integer) As String
            Dim mask As Long = (1L << (4 * digits)) - 1
            Return Hex(CLng(v) And mask).PadLeft(digits, "0"c)
        End Function

        Public Function GetModbusCommand() As String Implements IModbusCommand.GetModbusCommand
            Dim s As String = ID & H(CommandType, 2)
            Select Case CommandType
                Case ModbusCommands.x03_ReadHoldingRegister
                    s &= H(StartAddress, 4) & H(RegisterCount, 4)
                Case ModbusCommands.x66_WriteMasterMap
                    s &= MasterMapPayload()
                Case ModbusCommands.x67_ReadMasterMap
                    s &= H(MapIndex, 2)
                Case ModbusCommands.x68_MasterModeTimeDelay
                    s &= H(Delay, 2)
            End Select
            Return AppendCRC(s)
        End Function

        ''' <summary>CRC-16/Modbus (init FFFF, polynomial A001), low byte then high byte.</summary>
        Private Shared Function AppendCRC(hexText As String) As String
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To hexText.Length \ 2 - 1
                crc = crc Xor Convert.ToInt32(hexText.Substring(i * 2, 2), 16)
                For b As Integer = 1 To 8
                    If (crc And 1) <> 0 Then
                        crc = (crc >> 1) Xor &HA001
                    Else
                        crc >>= 1
                    End If
                Next
            Next
            Return hexText & H(crc And &HFF, 2) & H(crc >> 8, 2)
        End Function

        ''' <summary>
        ''' Parses a reply as the program receives it: upper-case hex, slave ID, function code,
        ''' payload, then the 4 CRC characters.
        ''' </summary>
        Public Shared Function Parse(s As String) As clsModbusCommand
            s = s.Trim().ToUpperInvariant()
            If s.Length < 8 Then Throw New FormatException("Reply too short: " & s)
            Dim b As New List(Of Integer)
            For i As Integer = 0 To (s.Length - 4) \ 2 - 1
                b.Add(Convert.ToInt32(s.Substring(i * 2, 2), 16))
            Next
            Dim c As New clsModbusCommand With {.ID = s.Substring(0, 2)}
            Dim fn As Integer = b(1)
            If fn = ModbusCommands.x74_ERROR_RESPONSE OrElse (fn And &H80) <> 0 Then
                c.CommandType = ModbusCommands.x74_ERROR_RESPONSE
                c.ErrorCode = fn
                If b.Count > 2 Then c.ExceptionCode = b(2)
                Return c
            End If
            c.CommandType = CType(fn, ModbusCommands)
            Select Case c.CommandType
                Case ModbusCommands.x03_ReadHoldingRegister
                    Dim n As Integer = b(2) \ 2
                    For i As Integer = 0 To n - 1
                        c.Values.Add(b(3 + i * 2) * 256 + b(4 + i * 2))
                    Next
                Case ModbusCommands.x06_WriteSingleRegister, ModbusCommands.x10_WriteMultipleRegisters,
                     ModbusCommands.x68_MasterModeTimeDelay
                Case ModbusCommands.x66_WriteMasterMap, ModbusCommands.x67_ReadMasterMap
                    If b.Count >= 12 Then
                        c.MapIndex = b(2)
                        c.Register = b(3) * 256 + b(4)
                        c.RemoteRegister = b(5) * 256 + b(6)
                        c.RemoteID = b(7)
                        c.PollTimeout = b(8) * 256 + b(9)
                        c.ThresholdPercentage = b(10)
                        c.Hysteresis = b(11)
                    End If
                Case Else
                    Throw New FormatException("Unknown function code " & Hex(fn))
            End Select
            Return c
        End Function

        ''' <summary>The register number without its 40000/30000/10000 (or 41000) offset.</summary>
        Public Shared Function GetBaseAddress(Address As Integer) As Integer
            Return Address Mod 1000
        End Function
    End Class
End Namespace

Namespace libSXI.SXI.Shares
    Public Module modShares
        ''' <summary>Pads s with padChar to width, on the left when bLeft, else on the right.</summary>
        Public Function Pad(s As String, bLeft As Boolean, width As Integer, padChar As String) As String
            Dim c As Char = If(String.IsNullOrEmpty(padChar), " "c, padChar(0))
            If s Is Nothing Then s = ""
            Return If(bLeft, s.PadLeft(width, c), s.PadRight(width, c))
        End Function
    End Module
End Namespace
