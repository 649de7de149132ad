<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgSettings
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
        Me.btnSetDevSlaveID = New HighlightButton
        Me.btnDevSetComms = New HighlightButton
        Me.btnDevGetComms = New HighlightButton
        Me.nudDevSlaveAddr = New System.Windows.Forms.NumericUpDown
        Me.cbDevBaudRate = New System.Windows.Forms.ComboBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.cbDevParity = New System.Windows.Forms.ComboBox
        Me.Label147 = New System.Windows.Forms.Label
        Me.tool_tips_enabled = New System.Windows.Forms.CheckBox
        Me.btnDisconnect = New HighlightButton
        Me.btnConnect = New HighlightButton
        Me.DX80_SLAVE_ID = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.BaudRateBox = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.ComPortsBox = New System.Windows.Forms.ComboBox
        Me.parity_box = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.nudTimeout = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudRetries = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.nudDevSlaveAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DX80_SLAVE_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRetries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSetDevSlaveID
        '
        Me.btnSetDevSlaveID.BackColor = System.Drawing.Color.DimGray
        Me.btnSetDevSlaveID.ButtonText = "Set"
        Me.btnSetDevSlaveID.Location = New System.Drawing.Point(358, 216)
        Me.btnSetDevSlaveID.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSetDevSlaveID.Name = "btnSetDevSlaveID"
        Me.btnSetDevSlaveID.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSetDevSlaveID.Size = New System.Drawing.Size(63, 26)
        Me.btnSetDevSlaveID.TabIndex = 13
        '
        'btnDevSetComms
        '
        Me.btnDevSetComms.BackColor = System.Drawing.Color.DimGray
        Me.btnDevSetComms.ButtonText = "Set"
        Me.btnDevSetComms.Location = New System.Drawing.Point(358, 46)
        Me.btnDevSetComms.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDevSetComms.Name = "btnDevSetComms"
        Me.btnDevSetComms.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDevSetComms.Size = New System.Drawing.Size(63, 26)
        Me.btnDevSetComms.TabIndex = 12
        '
        'btnDevGetComms
        '
        Me.btnDevGetComms.BackColor = System.Drawing.Color.DimGray
        Me.btnDevGetComms.ButtonText = "Get"
        Me.btnDevGetComms.Location = New System.Drawing.Point(289, 46)
        Me.btnDevGetComms.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDevGetComms.Name = "btnDevGetComms"
        Me.btnDevGetComms.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDevGetComms.Size = New System.Drawing.Size(63, 26)
        Me.btnDevGetComms.TabIndex = 11
        '
        'nudDevSlaveAddr
        '
        Me.nudDevSlaveAddr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDevSlaveAddr.Location = New System.Drawing.Point(175, 217)
        Me.nudDevSlaveAddr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudDevSlaveAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDevSlaveAddr.Name = "nudDevSlaveAddr"
        Me.nudDevSlaveAddr.Size = New System.Drawing.Size(69, 22)
        Me.nudDevSlaveAddr.TabIndex = 10
        Me.nudDevSlaveAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDevBaudRate
        '
        Me.cbDevBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDevBaudRate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDevBaudRate.FormattingEnabled = True
        Me.cbDevBaudRate.Location = New System.Drawing.Point(175, 46)
        Me.cbDevBaudRate.Name = "cbDevBaudRate"
        Me.cbDevBaudRate.Size = New System.Drawing.Size(105, 24)
        Me.cbDevBaudRate.TabIndex = 8
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(21, 219)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(148, 20)
        Me.Label145.TabIndex = 73
        Me.Label145.Text = "DX80 Modbus Slave ID:"
        Me.Label145.UseCompatibleTextRendering = True
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(126, 79)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(43, 20)
        Me.Label146.TabIndex = 70
        Me.Label146.Text = "Parity:"
        Me.Label146.UseCompatibleTextRendering = True
        '
        'cbDevParity
        '
        Me.cbDevParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDevParity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDevParity.FormattingEnabled = True
        Me.cbDevParity.Items.AddRange(New Object() {"ODD", "EVEN", "NONE"})
        Me.cbDevParity.Location = New System.Drawing.Point(175, 76)
        Me.cbDevParity.Name = "cbDevParity"
        Me.cbDevParity.Size = New System.Drawing.Size(105, 24)
        Me.cbDevParity.TabIndex = 9
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(97, 49)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(72, 20)
        Me.Label147.TabIndex = 64
        Me.Label147.Text = "Baud Rate:"
        Me.Label147.UseCompatibleTextRendering = True
        '
        'tool_tips_enabled
        '
        Me.tool_tips_enabled.AutoSize = True
        Me.tool_tips_enabled.Checked = True
        Me.tool_tips_enabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tool_tips_enabled.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tool_tips_enabled.Location = New System.Drawing.Point(46, 392)
        Me.tool_tips_enabled.Name = "tool_tips_enabled"
        Me.tool_tips_enabled.Size = New System.Drawing.Size(115, 21)
        Me.tool_tips_enabled.TabIndex = 14
        Me.tool_tips_enabled.Text = "Enable tool tips"
        Me.tool_tips_enabled.UseCompatibleTextRendering = True
        Me.tool_tips_enabled.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.BackColor = System.Drawing.Color.DimGray
        Me.btnDisconnect.ButtonText = "Disconnect"
        Me.btnDisconnect.Location = New System.Drawing.Point(183, 211)
        Me.btnDisconnect.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDisconnect.Size = New System.Drawing.Size(97, 26)
        Me.btnDisconnect.TabIndex = 7
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.DimGray
        Me.btnConnect.ButtonText = "Connect"
        Me.btnConnect.Location = New System.Drawing.Point(78, 211)
        Me.btnConnect.Margin = New System.Windows.Forms.Padding(1)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Padding = New System.Windows.Forms.Padding(1)
        Me.btnConnect.Size = New System.Drawing.Size(97, 26)
        Me.btnConnect.TabIndex = 6
        '
        'DX80_SLAVE_ID
        '
        Me.DX80_SLAVE_ID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DX80_SLAVE_ID.Location = New System.Drawing.Point(161, 116)
        Me.DX80_SLAVE_ID.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.DX80_SLAVE_ID.Name = "DX80_SLAVE_ID"
        Me.DX80_SLAVE_ID.Size = New System.Drawing.Size(69, 22)
        Me.DX80_SLAVE_ID.TabIndex = 3
        Me.DX80_SLAVE_ID.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(92, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 20)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Com Port:"
        Me.Label17.UseCompatibleTextRendering = True
        '
        'BaudRateBox
        '
        Me.BaudRateBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRateBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaudRateBox.FormattingEnabled = True
        Me.BaudRateBox.Location = New System.Drawing.Point(161, 50)
        Me.BaudRateBox.Name = "BaudRateBox"
        Me.BaudRateBox.Size = New System.Drawing.Size(105, 24)
        Me.BaudRateBox.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(9, 117)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(148, 20)
        Me.Label37.TabIndex = 73
        Me.Label37.Text = "DX80 Modbus Slave ID:"
        Me.Label37.UseCompatibleTextRendering = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(114, 83)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(43, 20)
        Me.Label61.TabIndex = 70
        Me.Label61.Text = "Parity:"
        Me.Label61.UseCompatibleTextRendering = True
        '
        'ComPortsBox
        '
        Me.ComPortsBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComPortsBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComPortsBox.FormattingEnabled = True
        Me.ComPortsBox.Location = New System.Drawing.Point(161, 20)
        Me.ComPortsBox.Name = "ComPortsBox"
        Me.ComPortsBox.Size = New System.Drawing.Size(105, 24)
        Me.ComPortsBox.TabIndex = 0
        '
        'parity_box
        '
        Me.parity_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.parity_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parity_box.FormattingEnabled = True
        Me.parity_box.Items.AddRange(New Object() {"ODD", "EVEN", "NONE"})
        Me.parity_box.Location = New System.Drawing.Point(161, 80)
        Me.parity_box.Name = "parity_box"
        Me.parity_box.Size = New System.Drawing.Size(105, 24)
        Me.parity_box.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(85, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 20)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "Baud Rate:"
        Me.Label18.UseCompatibleTextRendering = True
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnSetDevSlaveID)
        Me.Panel3.Controls.Add(Me.btnDevSetComms)
        Me.Panel3.Controls.Add(Me.Label147)
        Me.Panel3.Controls.Add(Me.btnDevGetComms)
        Me.Panel3.Controls.Add(Me.cbDevParity)
        Me.Panel3.Controls.Add(Me.nudDevSlaveAddr)
        Me.Panel3.Controls.Add(Me.Label146)
        Me.Panel3.Controls.Add(Me.cbDevBaudRate)
        Me.Panel3.Controls.Add(Me.Label145)
        Me.Panel3.Location = New System.Drawing.Point(393, 100)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel3.Size = New System.Drawing.Size(436, 265)
        Me.Panel3.TabIndex = 240
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(393, 71)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(436, 30)
        Me.Panel4.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Device Communication Settings"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.nudTimeout)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.nudRetries)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnDisconnect)
        Me.Panel1.Controls.Add(Me.ComPortsBox)
        Me.Panel1.Controls.Add(Me.btnConnect)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.DX80_SLAVE_ID)
        Me.Panel1.Controls.Add(Me.parity_box)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.BaudRateBox)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Location = New System.Drawing.Point(46, 100)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel1.Size = New System.Drawing.Size(292, 260)
        Me.Panel1.TabIndex = 242
        '
        'nudTimeout
        '
        Me.nudTimeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTimeout.Location = New System.Drawing.Point(161, 177)
        Me.nudTimeout.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudTimeout.Name = "nudTimeout"
        Me.nudTimeout.Size = New System.Drawing.Size(69, 22)
        Me.nudTimeout.TabIndex = 5
        Me.nudTimeout.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 20)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Modbus Timeout (ms):"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'nudRetries
        '
        Me.nudRetries.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRetries.Location = New System.Drawing.Point(161, 146)
        Me.nudRetries.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudRetries.Name = "nudRetries"
        Me.nudRetries.Size = New System.Drawing.Size(69, 22)
        Me.nudRetries.TabIndex = 4
        Me.nudRetries.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 20)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Number of Retries:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(46, 71)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(292, 30)
        Me.Panel2.TabIndex = 241
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Computer Communication Settings"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'PgSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tool_tips_enabled)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgSettings"
        Me.Size = New System.Drawing.Size(829, 416)
        CType(Me.nudDevSlaveAddr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DX80_SLAVE_ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRetries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nudDevSlaveAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDevBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents cbDevParity As System.Windows.Forms.ComboBox
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents tool_tips_enabled As System.Windows.Forms.CheckBox
    Friend WithEvents DX80_SLAVE_ID As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BaudRateBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ComPortsBox As System.Windows.Forms.ComboBox
    Friend WithEvents parity_box As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnDisconnect As HighlightButton
    Friend WithEvents btnConnect As HighlightButton
    Friend WithEvents btnSetDevSlaveID As HighlightButton
    Friend WithEvents btnDevSetComms As HighlightButton
    Friend WithEvents btnDevGetComms As HighlightButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudRetries As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
