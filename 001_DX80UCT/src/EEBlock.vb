' Holds one EEPROM cell as a 16-bit address, a 16-bit value and an EEPROM number, converting each
' to and from hex text. The constructor prefixes "&H0", so an empty argument parses as zero; the
' hex setters prefix "&H" only.
Imports System

Public Class EEBlock
    Private __BlockAddress As UInt16
    Private __BlockValue As UInt16
    ''' <summary>
    ''' Stored as the decimal text of the parsed number: ee "1A" is kept as "26", and EEPROM
    ''' converts it back to "001A".
    ''' </summary>
    Private __EE_number As String = ""

    Sub New(Optional ByVal addr As String = "", Optional ByVal val As String = "", Optional ByVal ee As String = "")
        __BlockValue = Int("&H0" & val)
        __BlockAddress = Int("&H0" & addr)
        __EE_number = Int("&H0" & ee)
    End Sub

    Public Property Address() As UInt16
        Get
            Return __BlockAddress
        End Get
        Set(ByVal Value As UInt16)
            __BlockAddress = Value
        End Set
    End Property

    Public Property Value() As UInt16
        Get
            Return __BlockValue
        End Get
        Set(ByVal Value As UInt16)
            __BlockValue = Value
        End Set
    End Property

    Property HexValue() As String
        Get
            ' Pads to at least two digits: a value of 10 reads as "0A", while 300 reads as "12C".
            Return Hex(__BlockValue).PadLeft(2, "0")
        End Get
        Set(ByVal Value As String)
            __BlockValue = Int("&H" & Value)
        End Set
    End Property

    Property HexAddress() As String
        Get
            Return Hex(__BlockAddress).PadLeft(4, "0")
        End Get
        Set(ByVal Value As String)
            __BlockAddress = Int("&H" & Value)
        End Set
    End Property

    Property EEPROM() As String
        Get
            Return Hex(__EE_number).PadLeft(4, "0")
        End Get
        Set(ByVal Value As String)
            __EE_number = Int("&H" & Value)
        End Set
    End Property
End Class
