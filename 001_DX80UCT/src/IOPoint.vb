''' <summary>
''' Holds one input-to-output point mapping as four 16-bit numbers: input node, input point, output
''' node and output point. Each number can be read or written directly, or as hexadecimal text
''' through the Hex properties. The constructor takes all four as hex strings. ModbusFormat joins
''' the four values into one hex string, two digits per field, in the order input node, input point,
''' output node, output point.
''' </summary>
Public Class IOPoint
    Private __InputNodeNumber As UInt16
    Private __InputPointNumber As UInt16
    Private __OutputNodeNumber As UInt16
    Private __OutputPointNumber As UInt16
    Public Sub New(Optional ByVal InNodeNum As String = "", Optional ByVal InNodePt As String = "", Optional ByVal OutNodeNum As String = "", Optional ByVal OutNodePt As String = "")
        ' The "&H0" prefix lets an empty argument parse as zero, so every parameter is optional;
        ' for example "1A" becomes "&H01A", which is 26.
        __InputNodeNumber = Int("&H0" & InNodeNum)
        __InputPointNumber = Int("&H0" & InNodePt)
        __OutputNodeNumber = Int("&H0" & OutNodeNum)
        __OutputPointNumber = Int("&H0" & OutNodePt)
    End Sub

    Public Property InputNodeNumber() As UInt16
        Get
            Return __InputNodeNumber
        End Get
        Set(ByVal value As UInt16)
            __InputNodeNumber = value
        End Set
    End Property

    Public Property OutputNodeNumber() As UInt16
        Get
            Return __OutputNodeNumber
        End Get
        Set(ByVal value As UInt16)
            __OutputNodeNumber = value
        End Set
    End Property

    Public Property InputPointNumber() As UInt16
        Get
            Return __InputPointNumber
        End Get
        Set(ByVal value As UInt16)
            __InputPointNumber = value
        End Set
    End Property

    Public Property OutputPointNumber() As UInt16
        Get
            Return __OutputPointNumber
        End Get
        Set(ByVal value As UInt16)
            __OutputPointNumber = value
        End Set
    End Property

    Public Property HexInputNodeNumber() As String
        Get
            ' The hex text is padded to at least two digits, so 5 reads back as "05", while values
            ' above FF come back with more digits.
            Return Hex(__InputNodeNumber).PadLeft(2, "0")
        End Get
        Set(ByVal value As String)
            ' Unlike the constructor, this setter prefixes only "&H", so an empty value is not
            ' defaulted to zero here.
            __InputNodeNumber = Int("&H" & value)
        End Set
    End Property

    Public Property HexInputPointNumber() As String
        Get
            Return Hex(__InputPointNumber).PadLeft(2, "0")
        End Get
        Set(ByVal value As String)
            __InputPointNumber = Int("&H" & value)
        End Set
    End Property

    Public Property HexOutputNodeNumber() As String
        Get
            Return Hex(__OutputNodeNumber).PadLeft(2, "0")
        End Get
        Set(ByVal value As String)
            __OutputNodeNumber = Int("&H" & value)
        End Set
    End Property

    Public Property HexOutputPointNumber() As String
        Get
            Return Hex(__OutputPointNumber).PadLeft(2, "0")
        End Get
        Set(ByVal value As String)
            __OutputPointNumber = Int("&H" & value)
        End Set
    End Property

    Public ReadOnly Property ModbusFormat() As String
        Get
            ' The four fields are concatenated in this fixed order; for example 1, 2, 3, 4 gives
            ' "01020304", and any field above FF makes the string longer than eight characters.
            Return Hex(__InputNodeNumber).PadLeft(2, "0") & Hex(__InputPointNumber).PadLeft(2, "0") & Hex(__OutputNodeNumber).PadLeft(2, "0") & Hex(__OutputPointNumber).PadLeft(2, "0")
        End Get
    End Property

End Class
