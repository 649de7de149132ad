' Stand-in for libSXI (the maker's library, which can't be had): the register view's device
' monitoring settings, gauge settings, presets and unit conversions, with only the members the
' program calls. Settings and presets are plain XML files.
Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports libSXI.SXI.Modbus

Namespace libSXI.SXI.DX80

    ''' <summary>The I/O unit codes of the device (EEPROM item pp10).</summary>
    Public Enum DeviceOutputTypes
        Raw = 0
        mA4to20 = 1
        mA0to20 = 2
        Discrete = 3
        Volts0to10 = 4
        RelativeHumidity = 5
        TempC = 6
        TempF = 7
        TempCLowRes = 8
        TempFLowRes = 9
        [Double] = 10
        Analog = 11
    End Enum

    ''' <summary>Which I/O of one device are read, and their types.</summary>
    Public Class clsDeviceMonitorSettings
        Public Const IOCount As Integer = 16
        Private ReadOnly _enabled(IOCount - 1) As Boolean
        Private ReadOnly _types(IOCount - 1) As DeviceOutputTypes

        Public Shared ReadOnly Property SettingsFileIO As String
            Get
                Return Path.Combine(clsDeviceMonitorPreset.BannerUserDirectory, "DeviceMonitorIO.xml")
            End Get
        End Property

        Public Shared ReadOnly Property SettingsFileIOPreVista As String
            Get
                Return Path.Combine(clsDeviceMonitorPreset.ProgramDirectory, "DeviceMonitorIO.xml")
            End Get
        End Property

        Public Property Name As String = "Gateway"
        Public Property DeviceEnabled As Boolean

        Public Property IOEnabled(index As Integer) As Boolean
            Get
                Return _enabled(index)
            End Get
            Set(value As Boolean)
                _enabled(index) = value
            End Set
        End Property

        Public Property IOType(index As Integer) As DeviceOutputTypes
            Get
                Return _types(index)
            End Get
            Set(value As DeviceOutputTypes)
                _types(index) = value
            End Set
        End Property

        ''' <summary>0 for "Gateway", n for "Node n".</summary>
        Private ReadOnly Property DeviceNumber As Integer
            Get
                Dim n As Integer
                If Name IsNot Nothing AndAlso Name.StartsWith("Node ", StringComparison.OrdinalIgnoreCase) AndAlso
                    Integer.TryParse(Name.Substring(5).Trim, n) Then Return n
                Return 0
            End Get
        End Property

        ''' <summary>
        ''' One read of the device's block of 16 registers (device number x 16), up to the highest
        ''' enabled I/O when bUsedOnly, else the whole block.
        ''' </summary>
        Public Function GetReadModbusCommands(bUsedOnly As Boolean) As List(Of IModbusCommand_x03_ReadHoldingRegister)
            Dim count As Integer = IOCount
            If bUsedOnly Then
                count = Array.LastIndexOf(_enabled, True) + 1
                If count = 0 Then count = 1
            End If
            Return New List(Of IModbusCommand_x03_ReadHoldingRegister) From {
                clsModbusCommand.ReadHoldingRegisters(DeviceNumber * 16, count)}
        End Function

        Friend Function ToXml() As XElement
            Dim x As New XElement("Device", New XAttribute("Name", Name), New XAttribute("Enabled", DeviceEnabled))
            For i As Integer = 0 To IOCount - 1
                x.Add(New XElement("IO", New XAttribute("Number", i + 1), New XAttribute("Enabled", _enabled(i)),
                                   New XAttribute("Type", CInt(_types(i)))))
            Next
            Return x
        End Function

        Friend Shared Function FromXml(x As XElement) As clsDeviceMonitorSettings
            Dim s As New clsDeviceMonitorSettings With {.Name = CStr(x.Attribute("Name")), .DeviceEnabled = CBool(x.Attribute("Enabled"))}
            For Each ioNode In x.Elements("IO")
                Dim i As Integer = CInt(ioNode.Attribute("Number")) - 1
                If i >= 0 AndAlso i < IOCount Then
                    s._enabled(i) = CBool(ioNode.Attribute("Enabled"))
                    s._types(i) = CType(CInt(ioNode.Attribute("Type")), DeviceOutputTypes)
                End If
            Next
            Return s
        End Function
    End Class

    Public Class clsDeviceMonitorSettingsList
        Inherits List(Of clsDeviceMonitorSettings)

        ''' <summary>For each of the 16 I/O: whether any enabled device reads it.</summary>
        Public Function GetIOsUsed() As Boolean()
            Dim used(clsDeviceMonitorSettings.IOCount - 1) As Boolean
            For Each d In Me
                If d.DeviceEnabled Then
                    For i As Integer = 0 To used.Length - 1
                        used(i) = used(i) Or d.IOEnabled(i)
                    Next
                End If
            Next
            Return used
        End Function
    End Class

    ''' <summary>What one of the three gauges shows, and how.</summary>
    Public Class clsDeviceMonitorGaugeSettings
        Public Enum GaugeStyles
            Analogue = 0
            Digital = 1
            [Boolean] = 2
            Triple = 3
        End Enum

        Public Shared ReadOnly Property SettingsFileGauges As String
            Get
                Return Path.Combine(clsDeviceMonitorPreset.BannerUserDirectory, "DeviceMonitorGauges.xml")
            End Get
        End Property

        Public Shared ReadOnly Property SettingsFileGaugesPreVista As String
            Get
                Return Path.Combine(clsDeviceMonitorPreset.ProgramDirectory, "DeviceMonitorGauges.xml")
            End Get
        End Property

        Public Property Device As String = "Gateway"
        Public Property IONumber As Integer = 1
        Public Property Style As DeviceOutputTypes
        Public Property GaugeStyle As GaugeStyles

        Friend Function ToXml() As XElement
            Return New XElement("Gauge", New XAttribute("Device", Device), New XAttribute("IONumber", IONumber),
                                New XAttribute("Style", CInt(Style)), New XAttribute("GaugeStyle", CInt(GaugeStyle)))
        End Function

        Friend Shared Function FromXml(x As XElement) As clsDeviceMonitorGaugeSettings
            Return New clsDeviceMonitorGaugeSettings With {.Device = CStr(x.Attribute("Device")), .IONumber = CInt(x.Attribute("IONumber")),
                .Style = CType(CInt(x.Attribute("Style")), DeviceOutputTypes), .GaugeStyle = CType(CInt(x.Attribute("GaugeStyle")), GaugeStyles)}
        End Function
    End Class

    Public Class clsDeviceMonitorGaugeSettingsList
        Inherits List(Of clsDeviceMonitorGaugeSettings)
    End Class

    ''' <summary>A gauge's range for one output type; values are divided by RangeScalar for display.</summary>
    Public Class clsDeviceMonitorGaugeProperties
        Public Property Minimum As Single
        Public Property Maximum As Single
        Public Property RangeScalar As Single = 1
    End Class

    Public Class clsDeviceMonitorGaugePropertiesList
        Private ReadOnly _items As New Dictionary(Of DeviceOutputTypes, clsDeviceMonitorGaugeProperties)

        ''' <summary>The range of a type, or Nothing for a type the list lacks.</summary>
        Default Public Property Item(eType As DeviceOutputTypes) As clsDeviceMonitorGaugeProperties
            Get
                Dim p As clsDeviceMonitorGaugeProperties = Nothing
                _items.TryGetValue(eType, p)
                Return p
            End Get
            Set(value As clsDeviceMonitorGaugeProperties)
                _items(eType) = value
            End Set
        End Property
    End Class

    ''' <summary>Loads the settings and lays out, converts and formats the register view's gauges.</summary>
    Public Class clsDeviceMonitorGauge

        Public Shared Sub ShowSettingsWindow(owner As Form, onSaved As EventHandler,
                                             onError As EventHandler(Of frmDX80GaugeSettings.DX80GaugeErrorEventArgs),
                                             onReadRequest As EventHandler(Of frmDX80GaugeSettings.DX80DeviceReadRequestEventArgs),
                                             onPresetSaved As EventHandler, showToolTips As Boolean)
            Using f As New frmDX80GaugeSettings(showToolTips)
                AddHandler f.SettingsSaved, onSaved
                AddHandler f.GaugeError, onError
                AddHandler f.DeviceReadRequest, onReadRequest
                AddHandler f.PresetSaved, onPresetSaved
                f.ShowDialog(owner)
            End Using
        End Sub

        Public Shared Function GetMultiGaugePanel(iPanel As Integer) As libGauges.ctlMultiGauge
            Return New libGauges.ctlMultiGauge With {.Name = "UctMultiGauge" & iPanel.ToString}
        End Function

        ''' <summary>The full-screen gauge fills its panel.</summary>
        Public Shared Sub GoBigOrGoHome(uct As libGauges.ctlMultiGauge)
            uct.Dock = DockStyle.Fill
        End Sub

        Public Shared Sub ResizeGauge(uct As libGauges.ctlMultiGauge, sz As Drawing.Size)
            uct.Size = sz
            If uct.Therm.Visible Then uct.SetTankParams()
        End Sub

        ''' <summary>The custom I/O settings (preset Nothing) or a preset's; empty when the file is missing or broken.</summary>
        Public Shared Function LoadIOSettings(preset As String) As clsDeviceMonitorSettingsList
            Return LoadList(New clsDeviceMonitorSettingsList, If(preset Is Nothing, clsDeviceMonitorSettings.SettingsFileIO, clsDeviceMonitorPreset.PresetFile(preset)),
                            "Device", AddressOf clsDeviceMonitorSettings.FromXml)
        End Function

        Public Shared Function LoadGaugeSettings(preset As String) As clsDeviceMonitorGaugeSettingsList
            Return LoadList(New clsDeviceMonitorGaugeSettingsList, If(preset Is Nothing, clsDeviceMonitorGaugeSettings.SettingsFileGauges, clsDeviceMonitorPreset.PresetFile(preset)),
                            "Gauge", AddressOf clsDeviceMonitorGaugeSettings.FromXml)
        End Function

        ''' <summary>Fills the list with each element of that name in the file; empty when the file is missing or broken.</summary>
        Private Shared Function LoadList(Of TList As List(Of T), T)(l As TList, file As String, element As String, parse As Func(Of XElement, T)) As TList
            Try
                For Each x In XDocument.Load(file).Descendants(element)
                    l.Add(parse(x))
                Next
            Catch
                l.Clear()
            End Try
            Return l
        End Function

        Friend Shared Sub SaveSettings(file As String, io As IEnumerable(Of clsDeviceMonitorSettings),
                                       gauges As IEnumerable(Of clsDeviceMonitorGaugeSettings))
            Dim root As New XElement("Settings")
            If io IsNot Nothing Then root.Add(io.Select(Function(d) d.ToXml()))
            If gauges IsNot Nothing Then root.Add(gauges.Select(Function(g) g.ToXml()))
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            root.Save(file)
        End Sub

        ''' <summary>Built-in range and display scalar of each output type.</summary>
        Public Shared Function LoadGaugeRanges() As clsDeviceMonitorGaugePropertiesList
            Dim l As New clsDeviceMonitorGaugePropertiesList
            Dim add = Sub(t As DeviceOutputTypes, lo As Single, hi As Single, scalar As Single)
                          l(t) = New clsDeviceMonitorGaugeProperties With {.Minimum = lo, .Maximum = hi, .RangeScalar = scalar}
                      End Sub
            add(DeviceOutputTypes.Raw, 0, 65.535, 1000)
            add(DeviceOutputTypes.mA4to20, 4, 20, 1)
            add(DeviceOutputTypes.mA0to20, 0, 20, 1)
            add(DeviceOutputTypes.Discrete, 0, 1, 1)
            add(DeviceOutputTypes.Volts0to10, 0, 10, 1)
            add(DeviceOutputTypes.RelativeHumidity, 0, 100, 1)
            add(DeviceOutputTypes.TempC, -40, 160, 1)
            add(DeviceOutputTypes.TempF, -40, 320, 1)
            add(DeviceOutputTypes.TempCLowRes, -40, 160, 1)
            add(DeviceOutputTypes.TempFLowRes, -40, 320, 1)
            add(DeviceOutputTypes.Double, 0, 65.535, 1000)
            add(DeviceOutputTypes.Analog, 0, 65.535, 1000)
            Return l
        End Function

        ''' <summary>
        ''' Styles the gauges from settings 0-2: a dial, a number, a lamp or a tank, with the range
        ''' of the type and a label naming the device and I/O.
        ''' </summary>
        Public Shared Sub LoadGaugesFromSettings(gsets As clsDeviceMonitorGaugeSettingsList, pnlParent As Panel,
                                                 gauges As List(Of libGauges.ctlMultiGauge), ranges As clsDeviceMonitorGaugePropertiesList)
            If gauges Is Nothing Then Return
            For i As Integer = 0 To gauges.Count - 1
                Dim g = gauges(i)
                Dim s As clsDeviceMonitorGaugeSettings = If(gsets IsNot Nothing AndAlso i < gsets.Count, gsets(i), Nothing)
                g.GaugeLabelMid1.Text = ""
                g.GaugeLabelMidLeft.Text = ""
                If s Is Nothing Then
                    g.Visible = False
                    Continue For
                End If
                g.Visible = True
                Dim p As clsDeviceMonitorGaugeProperties = If(ranges Is Nothing, Nothing, ranges(s.Style))
                If p IsNot Nothing Then
                    g.Dial.Gauge.MinValue = p.Minimum
                    g.Dial.Gauge.MaxValue = p.Maximum
                    g.Therm.Minimum = p.Minimum
                    g.Therm.Maximum = p.Maximum
                End If
                g.Dial.Visible = s.GaugeStyle = clsDeviceMonitorGaugeSettings.GaugeStyles.Analogue
                g.OnOff.Visible = s.GaugeStyle = clsDeviceMonitorGaugeSettings.GaugeStyles.Boolean
                g.Therm.Visible = s.GaugeStyle = clsDeviceMonitorGaugeSettings.GaugeStyles.Triple
                g.GaugeLabelMidLeft.Visible = g.Dial.Visible OrElse g.Therm.Visible
                If g.Therm.Visible Then g.SetTankParams()
                g.GaugeLabelMid2.Text = s.Device & " I/O " & s.IONumber.ToString
                g.Value = g.Value
            Next
        End Sub

        ''' <summary>A raw register value in the units of its type.</summary>
        Public Shared Function ConvertRegisterValue(eType As DeviceOutputTypes, iRaw As Integer) As Single
            Dim signed As Integer = If(iRaw > 32767, iRaw - 65536, iRaw)
            Select Case eType
                Case DeviceOutputTypes.mA4to20 : Return 4 + iRaw / 4096.0F
                Case DeviceOutputTypes.mA0to20 : Return iRaw / 3276.0F
                Case DeviceOutputTypes.Volts0to10 : Return iRaw / 6553.0F
                Case DeviceOutputTypes.RelativeHumidity : Return iRaw / 100.0F
                Case DeviceOutputTypes.TempC, DeviceOutputTypes.TempF : Return signed / 20.0F
                Case DeviceOutputTypes.TempCLowRes, DeviceOutputTypes.TempFLowRes : Return signed / 2.0F
                Case Else : Return iRaw
            End Select
        End Function

        Private Shared Function UnitName(eType As DeviceOutputTypes) As String
            Select Case eType
                Case DeviceOutputTypes.mA4to20, DeviceOutputTypes.mA0to20 : Return "mA"
                Case DeviceOutputTypes.Discrete : Return "0/1"
                Case DeviceOutputTypes.Volts0to10 : Return "Volts"
                Case DeviceOutputTypes.RelativeHumidity : Return "RH"
                Case DeviceOutputTypes.TempC, DeviceOutputTypes.TempCLowRes : Return "°C"
                Case DeviceOutputTypes.TempF, DeviceOutputTypes.TempFLowRes : Return "°F"
                Case DeviceOutputTypes.Double : Return "DBL"
                Case DeviceOutputTypes.Analog : Return "ALG"
                Case Else : Return "Raw"
            End Select
        End Function

        ''' <summary>A raw register value, converted, with its unit.</summary>
        Public Shared Function FormatValueWithUnits(iRaw As Integer, eType As DeviceOutputTypes) As String
            Return FormatValueWithUnits(ConvertRegisterValue(eType, iRaw), eType)
        End Function

        ''' <summary>An already converted value with its unit.</summary>
        Public Shared Function FormatValueWithUnits(fValue As Single, eType As DeviceOutputTypes) As String
            Return fValue.ToString("0.##") & " " & UnitName(eType)
        End Function
    End Class

    ''' <summary>Where settings and presets are kept, and the preset list.</summary>
    Public Class clsDeviceMonitorPreset
        Public Const CustomPresetName As String = "Custom Gauge Settings"

        ''' <summary>The program's own per-user folder.</summary>
        Public Shared ReadOnly Property BannerUserDirectory As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NorthwindUct")
            End Get
        End Property

        Public Shared ReadOnly Property PresetsDirectory As String
            Get
                Return Path.Combine(BannerUserDirectory, "Presets")
            End Get
        End Property

        ''' <summary>The old location, beside the program.</summary>
        Public Shared ReadOnly Property PresetsDirectoryPreVista As String
            Get
                Return Path.Combine(ProgramDirectory, "Presets")
            End Get
        End Property

        Friend Shared ReadOnly Property ProgramDirectory As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Friend Shared Function PresetFile(name As String) As String
            Return Path.Combine(PresetsDirectory, name & ".xml")
        End Function

        ''' <summary>Item 0 is the custom settings, then each preset's name.</summary>
        Public Shared Sub InitDevicePresets(cbo As ComboBox)
            cbo.Items.Clear()
            cbo.Items.Add(CustomPresetName)
            If Directory.Exists(PresetsDirectory) Then
                Dim names = Directory.GetFiles(PresetsDirectory, "*.xml").Select(Function(f) Path.GetFileNameWithoutExtension(f)).ToList()
                names.Sort(StringComparer.OrdinalIgnoreCase)
                For Each n In names
                    cbo.Items.Add(n)
                Next
            End If
        End Sub
    End Class
End Namespace
