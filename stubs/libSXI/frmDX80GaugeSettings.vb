' Stand-in for libSXI (the maker's library, which can't be had): the gauge setup window. It edits
' which devices and I/O the register view reads and their types, and what the three gauges show;
' it saves the custom settings or a named preset.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms

Namespace libSXI.SXI.DX80

    Public Class frmDX80GaugeSettings

        Public Class DX80GaugeErrorEventArgs
            Inherits EventArgs
            Public ReadOnly Property Ex As Exception
            Public Sub New(ex As Exception)
                Me.Ex = ex
            End Sub
        End Class

        Public Class DX80DeviceReadRequestEventArgs
            Inherits EventArgs
        End Class

        Friend Event SettingsSaved As EventHandler
        Friend Event GaugeError As EventHandler(Of DX80GaugeErrorEventArgs)
        Friend Event DeviceReadRequest As EventHandler(Of DX80DeviceReadRequestEventArgs)
        Friend Event PresetSaved As EventHandler

        Private ReadOnly mDevices As New List(Of clsDeviceMonitorSettings)
        Private mShown As Integer = -1

        Public Sub New(showToolTips As Boolean)
            InitializeComponent()
            ToolTip1.Active = showToolTips
            Dim typeNames = [Enum].GetNames(GetType(DeviceOutputTypes))
            colType.Items.AddRange(typeNames)
            colGaugeType.Items.AddRange(typeNames)
            colGaugeStyle.Items.AddRange([Enum].GetNames(GetType(clsDeviceMonitorGaugeSettings.GaugeStyles)))
            For i As Integer = 1 To clsDeviceMonitorSettings.IOCount
                colGaugeIO.Items.Add(i.ToString)
            Next
            Dim loaded = clsDeviceMonitorGauge.LoadIOSettings(Nothing)
            For n As Integer = 0 To 56
                Dim name As String = If(n = 0, "Gateway", "Node " & n.ToString)
                Dim d = loaded.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                mDevices.Add(If(d, New clsDeviceMonitorSettings With {.Name = name}))
                cboDevice.Items.Add(name)
                colGaugeDevice.Items.Add(name)
            Next
            For i As Integer = 1 To clsDeviceMonitorSettings.IOCount
                dgvIO.Rows.Add(i.ToString, False, typeNames(0))
            Next
            Dim gauges = clsDeviceMonitorGauge.LoadGaugeSettings(Nothing)
            For i As Integer = 0 To 2
                Dim g = If(i < gauges.Count, gauges(i), New clsDeviceMonitorGaugeSettings)
                Dim dev = mDevices.FirstOrDefault(Function(x) String.Equals(x.Name, g.Device, StringComparison.OrdinalIgnoreCase))
                dgvGauges.Rows.Add(If(dev Is Nothing, "Gateway", dev.Name), g.IONumber.ToString, g.Style.ToString, g.GaugeStyle.ToString)
            Next
            cboDevice.SelectedIndex = 0
        End Sub

        Private Sub cboDevice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDevice.SelectedIndexChanged
            StoreDevice()
            mShown = cboDevice.SelectedIndex
            If mShown < 0 Then Return
            Dim d = mDevices(mShown)
            chkDeviceEnabled.Checked = d.DeviceEnabled
            For i As Integer = 0 To clsDeviceMonitorSettings.IOCount - 1
                dgvIO.Rows(i).Cells(1).Value = d.IOEnabled(i)
                dgvIO.Rows(i).Cells(2).Value = d.IOType(i).ToString
            Next
        End Sub

        ''' <summary>Copies the shown device's boxes back into its settings.</summary>
        Private Sub StoreDevice()
            If mShown < 0 Then Return
            dgvIO.EndEdit()
            Dim d = mDevices(mShown)
            d.DeviceEnabled = chkDeviceEnabled.Checked
            For i As Integer = 0 To clsDeviceMonitorSettings.IOCount - 1
                d.IOEnabled(i) = CBool(dgvIO.Rows(i).Cells(1).Value)
                d.IOType(i) = CType([Enum].Parse(GetType(DeviceOutputTypes), CStr(dgvIO.Rows(i).Cells(2).Value)), DeviceOutputTypes)
            Next
        End Sub

        Private Function CurrentDevices() As List(Of clsDeviceMonitorSettings)
            StoreDevice()
            Return mDevices.Where(Function(d) d.DeviceEnabled OrElse Enumerable.Range(0, clsDeviceMonitorSettings.IOCount).Any(Function(i) d.IOEnabled(i))).ToList()
        End Function

        Private Function CurrentGauges() As List(Of clsDeviceMonitorGaugeSettings)
            dgvGauges.EndEdit()
            Dim l As New List(Of clsDeviceMonitorGaugeSettings)
            For Each r As DataGridViewRow In dgvGauges.Rows
                l.Add(New clsDeviceMonitorGaugeSettings With {
                    .Device = CStr(r.Cells(0).Value), .IONumber = CInt(r.Cells(1).Value),
                    .Style = CType([Enum].Parse(GetType(DeviceOutputTypes), CStr(r.Cells(2).Value)), DeviceOutputTypes),
                    .GaugeStyle = CType([Enum].Parse(GetType(clsDeviceMonitorGaugeSettings.GaugeStyles), CStr(r.Cells(3).Value)), clsDeviceMonitorGaugeSettings.GaugeStyles)})
            Next
            Return l
        End Function

        Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
            Try
                clsDeviceMonitorGauge.SaveSettings(clsDeviceMonitorSettings.SettingsFileIO, CurrentDevices(), Nothing)
                clsDeviceMonitorGauge.SaveSettings(clsDeviceMonitorGaugeSettings.SettingsFileGauges, Nothing, CurrentGauges())
                RaiseEvent SettingsSaved(Me, EventArgs.Empty)
            Catch ex As Exception
                RaiseEvent GaugeError(Me, New DX80GaugeErrorEventArgs(ex))
            End Try
        End Sub

        Private Sub btnSavePreset_Click(sender As Object, e As EventArgs) Handles btnSavePreset.Click
            Try
                Dim name As String = txtPresetName.Text.Trim
                If name = "" OrElse name.IndexOfAny(IO.Path.GetInvalidFileNameChars) >= 0 Then
                    Throw New ArgumentException("Enter a preset name that can be a file name.")
                End If
                clsDeviceMonitorGauge.SaveSettings(clsDeviceMonitorPreset.PresetFile(name), CurrentDevices(), CurrentGauges())
                RaiseEvent PresetSaved(Me, EventArgs.Empty)
            Catch ex As Exception
                RaiseEvent GaugeError(Me, New DX80GaugeErrorEventArgs(ex))
            End Try
        End Sub
    End Class
End Namespace
