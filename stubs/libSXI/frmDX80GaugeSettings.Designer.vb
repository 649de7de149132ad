' Stand-in for libSXI (the maker's library, which can't be had): the gauge setup window's controls.
Imports System.Windows.Forms

Namespace libSXI.SXI.DX80

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class frmDX80GaugeSettings
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.tabSettings = New System.Windows.Forms.TabControl()
            Me.tabIO = New System.Windows.Forms.TabPage()
            Me.tabGauges = New System.Windows.Forms.TabPage()
            Me.lblDevice = New System.Windows.Forms.Label()
            Me.cboDevice = New System.Windows.Forms.ComboBox()
            Me.chkDeviceEnabled = New System.Windows.Forms.CheckBox()
            Me.dgvIO = New System.Windows.Forms.DataGridView()
            Me.colIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.colRead = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.colType = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.dgvGauges = New System.Windows.Forms.DataGridView()
            Me.colGaugeDevice = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.colGaugeIO = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.colGaugeType = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.colGaugeStyle = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.btnSave = New System.Windows.Forms.Button()
            Me.lblPresetName = New System.Windows.Forms.Label()
            Me.txtPresetName = New System.Windows.Forms.TextBox()
            Me.btnSavePreset = New System.Windows.Forms.Button()
            Me.btnClose = New System.Windows.Forms.Button()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.tabSettings.SuspendLayout()
            Me.SuspendLayout()
            '
            'tabSettings
            '
            Me.tabSettings.Controls.Add(Me.tabIO)
            Me.tabSettings.Controls.Add(Me.tabGauges)
            Me.tabSettings.Location = New System.Drawing.Point(8, 8)
            Me.tabSettings.Name = "tabSettings"
            Me.tabSettings.Size = New System.Drawing.Size(470, 430)
            '
            'tabIO
            '
            Me.tabIO.Controls.Add(Me.lblDevice)
            Me.tabIO.Controls.Add(Me.cboDevice)
            Me.tabIO.Controls.Add(Me.chkDeviceEnabled)
            Me.tabIO.Controls.Add(Me.dgvIO)
            Me.tabIO.Name = "tabIO"
            Me.tabIO.Text = "I/O Setup"
            '
            'lblDevice
            '
            Me.lblDevice.Location = New System.Drawing.Point(8, 12)
            Me.lblDevice.Name = "lblDevice"
            Me.lblDevice.Size = New System.Drawing.Size(50, 20)
            Me.lblDevice.Text = "Device"
            '
            'cboDevice
            '
            Me.cboDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboDevice.Location = New System.Drawing.Point(60, 8)
            Me.cboDevice.Name = "cboDevice"
            Me.cboDevice.Size = New System.Drawing.Size(140, 21)
            Me.ToolTip1.SetToolTip(Me.cboDevice, "The device whose I/O are shown below.")
            '
            'chkDeviceEnabled
            '
            Me.chkDeviceEnabled.Location = New System.Drawing.Point(220, 8)
            Me.chkDeviceEnabled.Name = "chkDeviceEnabled"
            Me.chkDeviceEnabled.Size = New System.Drawing.Size(200, 22)
            Me.chkDeviceEnabled.Text = "Read this device"
            '
            'dgvIO
            '
            Me.dgvIO.AllowUserToAddRows = False
            Me.dgvIO.AllowUserToDeleteRows = False
            Me.dgvIO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIO, Me.colRead, Me.colType})
            Me.dgvIO.Location = New System.Drawing.Point(8, 38)
            Me.dgvIO.Name = "dgvIO"
            Me.dgvIO.RowHeadersVisible = False
            Me.dgvIO.Size = New System.Drawing.Size(445, 355)
            '
            'colIO
            '
            Me.colIO.HeaderText = "I/O"
            Me.colIO.Name = "colIO"
            Me.colIO.ReadOnly = True
            Me.colIO.Width = 50
            '
            'colRead
            '
            Me.colRead.HeaderText = "Read"
            Me.colRead.Name = "colRead"
            Me.colRead.Width = 60
            '
            'colType
            '
            Me.colType.HeaderText = "Type"
            Me.colType.Name = "colType"
            Me.colType.Width = 160
            '
            'tabGauges
            '
            Me.tabGauges.Controls.Add(Me.dgvGauges)
            Me.tabGauges.Name = "tabGauges"
            Me.tabGauges.Text = "Gauges"
            '
            'dgvGauges
            '
            Me.dgvGauges.AllowUserToAddRows = False
            Me.dgvGauges.AllowUserToDeleteRows = False
            Me.dgvGauges.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colGaugeDevice, Me.colGaugeIO, Me.colGaugeType, Me.colGaugeStyle})
            Me.dgvGauges.Location = New System.Drawing.Point(8, 8)
            Me.dgvGauges.Name = "dgvGauges"
            Me.dgvGauges.Size = New System.Drawing.Size(445, 120)
            Me.ToolTip1.SetToolTip(Me.dgvGauges, "One row for each of the three gauges.")
            '
            'colGaugeDevice
            '
            Me.colGaugeDevice.HeaderText = "Device"
            Me.colGaugeDevice.Name = "colGaugeDevice"
            '
            'colGaugeIO
            '
            Me.colGaugeIO.HeaderText = "I/O"
            Me.colGaugeIO.Name = "colGaugeIO"
            Me.colGaugeIO.Width = 50
            '
            'colGaugeType
            '
            Me.colGaugeType.HeaderText = "Type"
            Me.colGaugeType.Name = "colGaugeType"
            Me.colGaugeType.Width = 130
            '
            'colGaugeStyle
            '
            Me.colGaugeStyle.HeaderText = "Style"
            Me.colGaugeStyle.Name = "colGaugeStyle"
            '
            'btnSave
            '
            Me.btnSave.Location = New System.Drawing.Point(8, 446)
            Me.btnSave.Name = "btnSave"
            Me.btnSave.Size = New System.Drawing.Size(80, 24)
            Me.btnSave.Text = "Save"
            '
            'lblPresetName
            '
            Me.lblPresetName.Location = New System.Drawing.Point(100, 450)
            Me.lblPresetName.Name = "lblPresetName"
            Me.lblPresetName.Size = New System.Drawing.Size(75, 20)
            Me.lblPresetName.Text = "Preset name"
            '
            'txtPresetName
            '
            Me.txtPresetName.Location = New System.Drawing.Point(178, 447)
            Me.txtPresetName.Name = "txtPresetName"
            Me.txtPresetName.Size = New System.Drawing.Size(120, 20)
            '
            'btnSavePreset
            '
            Me.btnSavePreset.Location = New System.Drawing.Point(304, 446)
            Me.btnSavePreset.Name = "btnSavePreset"
            Me.btnSavePreset.Size = New System.Drawing.Size(100, 24)
            Me.btnSavePreset.Text = "Save as Preset"
            '
            'btnClose
            '
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnClose.Location = New System.Drawing.Point(410, 446)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(68, 24)
            Me.btnClose.Text = "Close"
            '
            'frmDX80GaugeSettings
            '
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(486, 480)
            Me.Controls.Add(Me.tabSettings)
            Me.Controls.Add(Me.btnSave)
            Me.Controls.Add(Me.lblPresetName)
            Me.Controls.Add(Me.txtPresetName)
            Me.Controls.Add(Me.btnSavePreset)
            Me.Controls.Add(Me.btnClose)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmDX80GaugeSettings"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Gauge Setup"
            Me.tabSettings.ResumeLayout(False)
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub

        Friend WithEvents tabSettings As System.Windows.Forms.TabControl
        Friend WithEvents tabIO As System.Windows.Forms.TabPage
        Friend WithEvents tabGauges As System.Windows.Forms.TabPage
        Friend WithEvents lblDevice As System.Windows.Forms.Label
        Friend WithEvents cboDevice As System.Windows.Forms.ComboBox
        Friend WithEvents chkDeviceEnabled As System.Windows.Forms.CheckBox
        Friend WithEvents dgvIO As System.Windows.Forms.DataGridView
        Friend WithEvents colIO As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents colRead As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents colType As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents dgvGauges As System.Windows.Forms.DataGridView
        Friend WithEvents colGaugeDevice As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents colGaugeIO As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents colGaugeType As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents colGaugeStyle As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents lblPresetName As System.Windows.Forms.Label
        Friend WithEvents txtPresetName As System.Windows.Forms.TextBox
        Friend WithEvents btnSavePreset As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    End Class
End Namespace
