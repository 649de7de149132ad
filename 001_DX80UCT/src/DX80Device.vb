''' <summary>
''' Holds the descriptive data and counters for one device: node number, master and repeater flags,
''' address and next-hop lists, firmware and EEPROM text, model, name, serial number, four tallies,
''' a Modbus address and a display color. Each property reads or writes its public d-prefixed field
''' directly with no checks, so a field and its property always hold the same value. A new instance
''' starts with zeros, False, empty strings, two empty lists and black.
''' </summary>
Public Class DX80Device

    Public dNodeNumber As Integer = 0
    Public dIsMaster As Boolean = False
    Public dIsRepeater As Boolean = False
    ''' <summary>
    ''' Each instance gets its own empty list, so the list is never Nothing unless a caller assigns
    ''' Nothing; items are untyped objects, so callers must know what kind of element they stored.
    ''' </summary>
    Public dDevAddrList As New ArrayList
    Public dNextHopList As New ArrayList
    Public dDeviceType As String = ""
    Public dRFFirmware As String = ""
    Public dRFEEprom As String = ""
    Public dLCDFirmware As String = ""
    Public dLCDEEprom As String = ""
    Public dModelNumber As String = ""
    Public dDeviceName As String = ""
    Public dSerialNumber As String = ""
    ''' <summary>
    ''' The four tallies have no range check and no method here changes them, so they move only when
    ''' a caller writes the field or property; nothing keeps them consistent with one another.
    ''' </summary>
    Public dGreenCount As Integer = 0
    Public dRedCount As Integer = 0
    Public dYellowCount As Integer = 0
    Public dMissedCount As Integer = 0
    Public dModbusAddress As Integer = 0
    ''' <summary>
    ''' Black is the default; this field is what FontColor reads and writes.
    ''' </summary>
    Public dColor As Color = Color.Black

    Public Property NodeNumber() As Integer
        Get
            Return dNodeNumber
        End Get
        Set(ByVal value As Integer)
            dNodeNumber = value
        End Set
    End Property

    Public Property isMaster() As Boolean
        Get
            Return dIsMaster
        End Get
        Set(ByVal value As Boolean)
            dIsMaster = value
        End Set
    End Property

    Public Property isRepeater() As Boolean
        Get
            Return dIsRepeater
        End Get
        Set(ByVal value As Boolean)
            dIsRepeater = value
        End Set
    End Property

    ''' <summary>
    ''' Get hands back the stored instance, so adding to the returned list changes this device's
    ''' list; Set replaces the reference, leaving any list obtained earlier detached from the
    ''' device.
    ''' </summary>
    Public Property DeviceAddressList() As ArrayList
        Get
            Return dDevAddrList
        End Get
        Set(ByVal value As ArrayList)
            dDevAddrList = value
        End Set
    End Property

    Public Property NextHopList() As ArrayList
        Get
            Return dNextHopList
        End Get
        Set(ByVal value As ArrayList)
            dNextHopList = value
        End Set
    End Property

    Public Property DeviceType() As String
        Get
            Return dDeviceType
        End Get
        Set(ByVal value As String)
            dDeviceType = value
        End Set
    End Property

    Public Property ModelNumber() As String
        Get
            Return dModelNumber
        End Get
        Set(ByVal value As String)
            dModelNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Name maps to dDeviceName, so code that uses the field directly must use that name.
    ''' </summary>
    Public Property Name() As String
        Get
            Return dDeviceName
        End Get
        Set(ByVal value As String)
            dDeviceName = value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return dSerialNumber
        End Get
        Set(ByVal value As String)
            dSerialNumber = value
        End Set
    End Property

    Public Property RedCount() As Integer
        Get
            Return dRedCount
        End Get
        Set(ByVal value As Integer)
            dRedCount = value
        End Set
    End Property

    Public Property YellowCount() As Integer
        Get
            Return dYellowCount
        End Get
        Set(ByVal value As Integer)
            dYellowCount = value
        End Set
    End Property

    Public Property GreenCount() As Integer
        Get
            Return dGreenCount
        End Get
        Set(ByVal value As Integer)
            dGreenCount = value
        End Set
    End Property

    Public Property MissedCount() As Integer
        Get
            Return dMissedCount
        End Get
        Set(ByVal value As Integer)
            dMissedCount = value
        End Set
    End Property

    Public Property ModbusAddress() As Integer
        Get
            Return dModbusAddress
        End Get
        Set(ByVal value As Integer)
            dModbusAddress = value
        End Set
    End Property

    Public Property FontColor() As Color
        Get
            Return dColor
        End Get
        Set(ByVal value As Color)
            dColor = value
        End Set
    End Property

    ''' <summary>
    ''' Firmware and EEPROM values are free text; nothing here parses or compares them, so any
    ''' format is accepted.
    ''' </summary>
    Public Property RFFirmware() As String
        Get
            Return dRFFirmware
        End Get
        Set(ByVal value As String)
            dRFFirmware = value
        End Set
    End Property

    Public Property RFEEprom() As String
        Get
            Return dRFEEprom
        End Get
        Set(ByVal value As String)
            dRFEEprom = value
        End Set
    End Property

    Public Property LCDFirmware() As String
        Get
            Return dLCDFirmware
        End Get
        Set(ByVal value As String)
            dLCDFirmware = value
        End Set
    End Property

    Public Property LCDEEprom() As String
        Get
            Return dLCDEEprom
        End Get
        Set(ByVal value As String)
            dLCDEEprom = value
        End Set
    End Property

End Class
