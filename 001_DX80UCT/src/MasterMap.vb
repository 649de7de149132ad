''' <summary>
''' Wraps an already formatted Modbus string given at construction and returns it unchanged from
''' ModbusFormat.
''' </summary>
Public Class MasterMap
    Private __ModbusVal As String = ""
    Public Sub New(ByVal val As String)
        __ModbusVal = val
    End Sub
    Public ReadOnly Property ModbusFormat() As String
        Get
            Return __ModbusVal
        End Get
    End Property

End Class
