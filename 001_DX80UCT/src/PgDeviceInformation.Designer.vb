<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgDeviceInformation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label54 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label53 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbDevBox = New System.Windows.Forms.ComboBox
        Me.cbGWLink = New System.Windows.Forms.CheckBox
        Me.cbNodeLink = New System.Windows.Forms.CheckBox
        Me.cbHostFail = New System.Windows.Forms.CheckBox
        Me.cbOutOfSync = New System.Windows.Forms.CheckBox
        Me.cbPowerUp = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbDOC = New System.Windows.Forms.ComboBox
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.sn_box = New System.Windows.Forms.Label
        Me.prod_date_box = New System.Windows.Forms.Label
        Me.model_num_box = New System.Windows.Forms.Label
        Me.lcd_ee_box = New System.Windows.Forms.Label
        Me.lcd_ver_box = New System.Windows.Forms.Label
        Me.rf_ee_box = New System.Windows.Forms.Label
        Me.rf_ver_box = New System.Windows.Forms.Label
        Me.btnFactoryInfo = New DX80_UCT.HighlightButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbModbusTO = New System.Windows.Forms.ComboBox
        Me.btnDocSend = New DX80_UCT.HighlightButton
        Me.btnDocGet = New DX80_UCT.HighlightButton
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Location = New System.Drawing.Point(63, 266)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(163, 22)
        Me.Panel7.TabIndex = 205
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(69, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(94, 20)
        Me.Label54.TabIndex = 183
        Me.Label54.Text = "Serial Number:"
        Me.Label54.UseCompatibleTextRendering = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label53)
        Me.Panel6.Location = New System.Drawing.Point(63, 234)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(163, 22)
        Me.Panel6.TabIndex = 204
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(58, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(105, 20)
        Me.Label53.TabIndex = 182
        Me.Label53.Text = "Production Date:"
        Me.Label53.UseCompatibleTextRendering = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label51)
        Me.Panel5.Location = New System.Drawing.Point(63, 202)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(163, 22)
        Me.Panel5.TabIndex = 203
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(67, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 20)
        Me.Label51.TabIndex = 181
        Me.Label51.Text = "Model Number:"
        Me.Label51.UseCompatibleTextRendering = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Location = New System.Drawing.Point(63, 170)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(163, 22)
        Me.Panel4.TabIndex = 202
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(17, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(146, 20)
        Me.Label50.TabIndex = 180
        Me.Label50.Text = "LCD EEPROM Version:"
        Me.Label50.UseCompatibleTextRendering = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Location = New System.Drawing.Point(63, 138)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(163, 22)
        Me.Panel3.TabIndex = 201
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(19, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(144, 20)
        Me.Label49.TabIndex = 179
        Me.Label49.Text = "LCD Firmware Version:"
        Me.Label49.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Location = New System.Drawing.Point(63, 106)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(163, 22)
        Me.Panel2.TabIndex = 200
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(26, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(137, 20)
        Me.Label45.TabIndex = 189
        Me.Label45.Text = "RF EEPROM Version:"
        Me.Label45.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Location = New System.Drawing.Point(63, 74)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(163, 22)
        Me.Panel1.TabIndex = 197
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(28, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(135, 20)
        Me.Label48.TabIndex = 178
        Me.Label48.Text = "RF Firmware Version:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.UseCompatibleTextRendering = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 20)
        Me.Label1.TabIndex = 199
        Me.Label1.Text = "Device:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'cbDevBox
        '
        Me.cbDevBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDevBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDevBox.FormattingEnabled = True
        Me.cbDevBox.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.cbDevBox.Location = New System.Drawing.Point(88, 20)
        Me.cbDevBox.Name = "cbDevBox"
        Me.cbDevBox.Size = New System.Drawing.Size(118, 24)
        Me.cbDevBox.TabIndex = 0
        '
        'cbGWLink
        '
        Me.cbGWLink.AutoSize = True
        Me.cbGWLink.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGWLink.Location = New System.Drawing.Point(30, 249)
        Me.cbGWLink.Name = "cbGWLink"
        Me.cbGWLink.Size = New System.Drawing.Size(150, 21)
        Me.cbGWLink.TabIndex = 8
        Me.cbGWLink.Text = "Gateway Link Failure"
        Me.cbGWLink.UseCompatibleTextRendering = True
        Me.cbGWLink.UseVisualStyleBackColor = True
        '
        'cbNodeLink
        '
        Me.cbNodeLink.AutoSize = True
        Me.cbNodeLink.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNodeLink.Location = New System.Drawing.Point(30, 213)
        Me.cbNodeLink.Name = "cbNodeLink"
        Me.cbNodeLink.Size = New System.Drawing.Size(129, 21)
        Me.cbNodeLink.TabIndex = 7
        Me.cbNodeLink.Text = "Node Link Failure"
        Me.cbNodeLink.UseCompatibleTextRendering = True
        Me.cbNodeLink.UseVisualStyleBackColor = True
        '
        'cbHostFail
        '
        Me.cbHostFail.AutoSize = True
        Me.cbHostFail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHostFail.Location = New System.Drawing.Point(30, 177)
        Me.cbHostFail.Name = "cbHostFail"
        Me.cbHostFail.Size = New System.Drawing.Size(124, 21)
        Me.cbHostFail.TabIndex = 5
        Me.cbHostFail.Text = "Host Link Failure"
        Me.cbHostFail.UseCompatibleTextRendering = True
        Me.cbHostFail.UseVisualStyleBackColor = True
        '
        'cbOutOfSync
        '
        Me.cbOutOfSync.AutoSize = True
        Me.cbOutOfSync.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOutOfSync.Location = New System.Drawing.Point(30, 141)
        Me.cbOutOfSync.Name = "cbOutOfSync"
        Me.cbOutOfSync.Size = New System.Drawing.Size(95, 21)
        Me.cbOutOfSync.TabIndex = 4
        Me.cbOutOfSync.Text = "Out-of-Sync"
        Me.cbOutOfSync.UseCompatibleTextRendering = True
        Me.cbOutOfSync.UseVisualStyleBackColor = True
        '
        'cbPowerUp
        '
        Me.cbPowerUp.AutoSize = True
        Me.cbPowerUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPowerUp.Location = New System.Drawing.Point(30, 106)
        Me.cbPowerUp.Name = "cbPowerUp"
        Me.cbPowerUp.Size = New System.Drawing.Size(83, 21)
        Me.cbPowerUp.TabIndex = 3
        Me.cbPowerUp.Text = "Power-Up"
        Me.cbPowerUp.UseCompatibleTextRendering = True
        Me.cbPowerUp.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(31, 55)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(49, 20)
        Me.Label39.TabIndex = 110
        Me.Label39.Text = "Device:"
        Me.Label39.UseCompatibleTextRendering = True
        '
        'cbDOC
        '
        Me.cbDOC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDOC.FormattingEnabled = True
        Me.cbDOC.ItemHeight = 16
        Me.cbDOC.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.cbDOC.Location = New System.Drawing.Point(85, 51)
        Me.cbDOC.Name = "cbDOC"
        Me.cbDOC.Size = New System.Drawing.Size(107, 24)
        Me.cbDOC.TabIndex = 2
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DarkGray
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label2)
        Me.Panel24.Location = New System.Drawing.Point(20, 29)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(430, 30)
        Me.Panel24.TabIndex = 227
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Factory Information"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Panel8
        '
        Me.Panel8.AutoSize = True
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.sn_box)
        Me.Panel8.Controls.Add(Me.prod_date_box)
        Me.Panel8.Controls.Add(Me.model_num_box)
        Me.Panel8.Controls.Add(Me.lcd_ee_box)
        Me.Panel8.Controls.Add(Me.lcd_ver_box)
        Me.Panel8.Controls.Add(Me.rf_ee_box)
        Me.Panel8.Controls.Add(Me.rf_ver_box)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.Panel3)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Controls.Add(Me.btnFactoryInfo)
        Me.Panel8.Controls.Add(Me.cbDevBox)
        Me.Panel8.Location = New System.Drawing.Point(20, 58)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel8.Size = New System.Drawing.Size(430, 310)
        Me.Panel8.TabIndex = 228
        '
        'sn_box
        '
        Me.sn_box.AutoSize = True
        Me.sn_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sn_box.Location = New System.Drawing.Point(232, 266)
        Me.sn_box.Name = "sn_box"
        Me.sn_box.Size = New System.Drawing.Size(18, 20)
        Me.sn_box.TabIndex = 212
        Me.sn_box.Text = "---"
        Me.sn_box.UseCompatibleTextRendering = True
        '
        'prod_date_box
        '
        Me.prod_date_box.AutoSize = True
        Me.prod_date_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prod_date_box.Location = New System.Drawing.Point(232, 234)
        Me.prod_date_box.Name = "prod_date_box"
        Me.prod_date_box.Size = New System.Drawing.Size(18, 20)
        Me.prod_date_box.TabIndex = 211
        Me.prod_date_box.Text = "---"
        Me.prod_date_box.UseCompatibleTextRendering = True
        '
        'model_num_box
        '
        Me.model_num_box.AutoSize = True
        Me.model_num_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.model_num_box.Location = New System.Drawing.Point(232, 202)
        Me.model_num_box.Name = "model_num_box"
        Me.model_num_box.Size = New System.Drawing.Size(18, 20)
        Me.model_num_box.TabIndex = 210
        Me.model_num_box.Text = "---"
        Me.model_num_box.UseCompatibleTextRendering = True
        '
        'lcd_ee_box
        '
        Me.lcd_ee_box.AutoSize = True
        Me.lcd_ee_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcd_ee_box.Location = New System.Drawing.Point(232, 170)
        Me.lcd_ee_box.Name = "lcd_ee_box"
        Me.lcd_ee_box.Size = New System.Drawing.Size(18, 20)
        Me.lcd_ee_box.TabIndex = 209
        Me.lcd_ee_box.Text = "---"
        Me.lcd_ee_box.UseCompatibleTextRendering = True
        '
        'lcd_ver_box
        '
        Me.lcd_ver_box.AutoSize = True
        Me.lcd_ver_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcd_ver_box.Location = New System.Drawing.Point(232, 138)
        Me.lcd_ver_box.Name = "lcd_ver_box"
        Me.lcd_ver_box.Size = New System.Drawing.Size(18, 20)
        Me.lcd_ver_box.TabIndex = 208
        Me.lcd_ver_box.Text = "---"
        Me.lcd_ver_box.UseCompatibleTextRendering = True
        '
        'rf_ee_box
        '
        Me.rf_ee_box.AutoSize = True
        Me.rf_ee_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rf_ee_box.Location = New System.Drawing.Point(232, 106)
        Me.rf_ee_box.Name = "rf_ee_box"
        Me.rf_ee_box.Size = New System.Drawing.Size(18, 20)
        Me.rf_ee_box.TabIndex = 207
        Me.rf_ee_box.Text = "---"
        Me.rf_ee_box.UseCompatibleTextRendering = True
        '
        'rf_ver_box
        '
        Me.rf_ver_box.AutoSize = True
        Me.rf_ver_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rf_ver_box.Location = New System.Drawing.Point(232, 76)
        Me.rf_ver_box.Name = "rf_ver_box"
        Me.rf_ver_box.Size = New System.Drawing.Size(18, 20)
        Me.rf_ver_box.TabIndex = 206
        Me.rf_ver_box.Text = "---"
        Me.rf_ver_box.UseCompatibleTextRendering = True
        '
        'btnFactoryInfo
        '
        Me.btnFactoryInfo.BackColor = System.Drawing.Color.DimGray
        Me.btnFactoryInfo.ButtonText = "Get Info"
        Me.btnFactoryInfo.Location = New System.Drawing.Point(242, 19)
        Me.btnFactoryInfo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFactoryInfo.Name = "btnFactoryInfo"
        Me.btnFactoryInfo.Padding = New System.Windows.Forms.Padding(1)
        Me.btnFactoryInfo.Size = New System.Drawing.Size(154, 26)
        Me.btnFactoryInfo.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.AutoSize = True
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.cbModbusTO)
        Me.Panel9.Controls.Add(Me.btnDocSend)
        Me.Panel9.Controls.Add(Me.cbDOC)
        Me.Panel9.Controls.Add(Me.btnDocGet)
        Me.Panel9.Controls.Add(Me.Label39)
        Me.Panel9.Controls.Add(Me.cbPowerUp)
        Me.Panel9.Controls.Add(Me.cbOutOfSync)
        Me.Panel9.Controls.Add(Me.cbGWLink)
        Me.Panel9.Controls.Add(Me.cbHostFail)
        Me.Panel9.Controls.Add(Me.cbNodeLink)
        Me.Panel9.Location = New System.Drawing.Point(474, 58)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel9.Size = New System.Drawing.Size(360, 310)
        Me.Panel9.TabIndex = 230
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(157, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 20)
        Me.Label4.TabIndex = 179
        Me.Label4.Text = "Host Timeout:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.UseCompatibleTextRendering = True
        '
        'cbModbusTO
        '
        Me.cbModbusTO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModbusTO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbModbusTO.FormattingEnabled = True
        Me.cbModbusTO.Items.AddRange(New Object() {"1 second", "2 seconds", "4 seconds", "8 seconds", "16 seconds", "32 seconds", "1 minute", "2 minutes", "4 minutes", "8 minutes", "17 minutes", "34 minutes"})
        Me.cbModbusTO.Location = New System.Drawing.Point(247, 174)
        Me.cbModbusTO.Name = "cbModbusTO"
        Me.cbModbusTO.Size = New System.Drawing.Size(100, 24)
        Me.cbModbusTO.TabIndex = 121
        '
        'btnDocSend
        '
        Me.btnDocSend.BackColor = System.Drawing.Color.DimGray
        Me.btnDocSend.ButtonText = "Send"
        Me.btnDocSend.Location = New System.Drawing.Point(214, 65)
        Me.btnDocSend.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDocSend.Name = "btnDocSend"
        Me.btnDocSend.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDocSend.Size = New System.Drawing.Size(88, 26)
        Me.btnDocSend.TabIndex = 10
        '
        'btnDocGet
        '
        Me.btnDocGet.BackColor = System.Drawing.Color.DimGray
        Me.btnDocGet.ButtonText = "Get"
        Me.btnDocGet.Location = New System.Drawing.Point(214, 29)
        Me.btnDocGet.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDocGet.Name = "btnDocGet"
        Me.btnDocGet.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDocGet.Size = New System.Drawing.Size(88, 26)
        Me.btnDocGet.TabIndex = 9
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkGray
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label11)
        Me.Panel17.Location = New System.Drawing.Point(474, 29)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(360, 30)
        Me.Panel17.TabIndex = 229
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(1, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(195, 23)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Default Output Conditions"
        Me.Label11.UseCompatibleTextRendering = True
        '
        'PgDeviceInformation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel24)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgDeviceInformation"
        Me.Size = New System.Drawing.Size(834, 368)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbDevBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cbGWLink As System.Windows.Forms.CheckBox
    Friend WithEvents cbNodeLink As System.Windows.Forms.CheckBox
    Friend WithEvents cbHostFail As System.Windows.Forms.CheckBox
    Friend WithEvents cbOutOfSync As System.Windows.Forms.CheckBox
    Friend WithEvents cbPowerUp As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cbDOC As System.Windows.Forms.ComboBox
    Friend WithEvents btnFactoryInfo As DX80_UCT.HighlightButton
    Friend WithEvents btnDocSend As DX80_UCT.HighlightButton
    Friend WithEvents btnDocGet As DX80_UCT.HighlightButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rf_ver_box As System.Windows.Forms.Label
    Friend WithEvents sn_box As System.Windows.Forms.Label
    Friend WithEvents prod_date_box As System.Windows.Forms.Label
    Friend WithEvents model_num_box As System.Windows.Forms.Label
    Friend WithEvents lcd_ee_box As System.Windows.Forms.Label
    Friend WithEvents lcd_ver_box As System.Windows.Forms.Label
    Friend WithEvents rf_ee_box As System.Windows.Forms.Label
    Friend WithEvents cbModbusTO As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
