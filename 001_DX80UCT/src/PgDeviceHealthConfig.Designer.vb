<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgDeviceHealthConfig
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
        Me.two_sec_node_initiated_health_rb = New System.Windows.Forms.RadioButton
        Me.one_sec_node_initiated_health_rb = New System.Windows.Forms.RadioButton
        Me.Label131 = New System.Windows.Forms.Label
        Me.gw_initiated_health_ps_off_rb = New System.Windows.Forms.RadioButton
        Me.gw_initiated_health_ps_on_rb = New System.Windows.Forms.RadioButton
        Me.node_initiated_health_rb = New System.Windows.Forms.RadioButton
        Me.cb_health_params = New System.Windows.Forms.ComboBox
        Me.btnSendHealth = New DX80_UCT.HighlightButton
        Me.btnGetHealth = New DX80_UCT.HighlightButton
        Me.rbHB_power_save_off = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'two_sec_node_initiated_health_rb
        '
        Me.two_sec_node_initiated_health_rb.AutoSize = True
        Me.two_sec_node_initiated_health_rb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.two_sec_node_initiated_health_rb.Location = New System.Drawing.Point(254, 103)
        Me.two_sec_node_initiated_health_rb.Name = "two_sec_node_initiated_health_rb"
        Me.two_sec_node_initiated_health_rb.Size = New System.Drawing.Size(345, 21)
        Me.two_sec_node_initiated_health_rb.TabIndex = 2
        Me.two_sec_node_initiated_health_rb.TabStop = True
        Me.two_sec_node_initiated_health_rb.Text = "Heartbeat -- Node Initiated Health (Re-Synch = 2 sec.)"
        Me.two_sec_node_initiated_health_rb.UseCompatibleTextRendering = True
        Me.two_sec_node_initiated_health_rb.UseVisualStyleBackColor = True
        '
        'one_sec_node_initiated_health_rb
        '
        Me.one_sec_node_initiated_health_rb.AutoSize = True
        Me.one_sec_node_initiated_health_rb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.one_sec_node_initiated_health_rb.Location = New System.Drawing.Point(254, 75)
        Me.one_sec_node_initiated_health_rb.Name = "one_sec_node_initiated_health_rb"
        Me.one_sec_node_initiated_health_rb.Size = New System.Drawing.Size(345, 21)
        Me.one_sec_node_initiated_health_rb.TabIndex = 1
        Me.one_sec_node_initiated_health_rb.TabStop = True
        Me.one_sec_node_initiated_health_rb.Text = "Heartbeat -- Node Initiated Health (Re-Synch = 1 sec.)"
        Me.one_sec_node_initiated_health_rb.UseCompatibleTextRendering = True
        Me.one_sec_node_initiated_health_rb.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(64, 49)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(61, 23)
        Me.Label131.TabIndex = 119
        Me.Label131.Text = "Device:"
        Me.Label131.UseCompatibleTextRendering = True
        '
        'gw_initiated_health_ps_off_rb
        '
        Me.gw_initiated_health_ps_off_rb.AutoSize = True
        Me.gw_initiated_health_ps_off_rb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gw_initiated_health_ps_off_rb.Location = New System.Drawing.Point(254, 187)
        Me.gw_initiated_health_ps_off_rb.Name = "gw_initiated_health_ps_off_rb"
        Me.gw_initiated_health_ps_off_rb.Size = New System.Drawing.Size(341, 21)
        Me.gw_initiated_health_ps_off_rb.TabIndex = 5
        Me.gw_initiated_health_ps_off_rb.TabStop = True
        Me.gw_initiated_health_ps_off_rb.Text = "Polling -- Gateway Initiated Health (Power Save OFF)"
        Me.gw_initiated_health_ps_off_rb.UseCompatibleTextRendering = True
        Me.gw_initiated_health_ps_off_rb.UseVisualStyleBackColor = True
        '
        'gw_initiated_health_ps_on_rb
        '
        Me.gw_initiated_health_ps_on_rb.AutoSize = True
        Me.gw_initiated_health_ps_on_rb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gw_initiated_health_ps_on_rb.Location = New System.Drawing.Point(254, 158)
        Me.gw_initiated_health_ps_on_rb.Name = "gw_initiated_health_ps_on_rb"
        Me.gw_initiated_health_ps_on_rb.Size = New System.Drawing.Size(334, 21)
        Me.gw_initiated_health_ps_on_rb.TabIndex = 4
        Me.gw_initiated_health_ps_on_rb.TabStop = True
        Me.gw_initiated_health_ps_on_rb.Text = "Polling -- Gateway Initiated Health (Power Save ON)"
        Me.gw_initiated_health_ps_on_rb.UseCompatibleTextRendering = True
        Me.gw_initiated_health_ps_on_rb.UseVisualStyleBackColor = True
        '
        'node_initiated_health_rb
        '
        Me.node_initiated_health_rb.AutoSize = True
        Me.node_initiated_health_rb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.node_initiated_health_rb.Location = New System.Drawing.Point(254, 130)
        Me.node_initiated_health_rb.Name = "node_initiated_health_rb"
        Me.node_initiated_health_rb.Size = New System.Drawing.Size(345, 21)
        Me.node_initiated_health_rb.TabIndex = 3
        Me.node_initiated_health_rb.TabStop = True
        Me.node_initiated_health_rb.Text = "Heartbeat -- Node Initiated Health (Re-Synch = 4 sec.)"
        Me.node_initiated_health_rb.UseCompatibleTextRendering = True
        Me.node_initiated_health_rb.UseVisualStyleBackColor = True
        '
        'cb_health_params
        '
        Me.cb_health_params.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_health_params.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_health_params.FormattingEnabled = True
        Me.cb_health_params.Items.AddRange(New Object() {"Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.cb_health_params.Location = New System.Drawing.Point(131, 47)
        Me.cb_health_params.Name = "cb_health_params"
        Me.cb_health_params.Size = New System.Drawing.Size(92, 24)
        Me.cb_health_params.TabIndex = 0
        '
        'btnSendHealth
        '
        Me.btnSendHealth.BackColor = System.Drawing.Color.DimGray
        Me.btnSendHealth.ButtonText = "Send"
        Me.btnSendHealth.Location = New System.Drawing.Point(634, 91)
        Me.btnSendHealth.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendHealth.Name = "btnSendHealth"
        Me.btnSendHealth.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSendHealth.Size = New System.Drawing.Size(75, 26)
        Me.btnSendHealth.TabIndex = 7
        '
        'btnGetHealth
        '
        Me.btnGetHealth.BackColor = System.Drawing.Color.DimGray
        Me.btnGetHealth.ButtonText = "Get"
        Me.btnGetHealth.Location = New System.Drawing.Point(634, 48)
        Me.btnGetHealth.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGetHealth.Name = "btnGetHealth"
        Me.btnGetHealth.Padding = New System.Windows.Forms.Padding(1)
        Me.btnGetHealth.Size = New System.Drawing.Size(75, 26)
        Me.btnGetHealth.TabIndex = 6
        '
        'rbHB_power_save_off
        '
        Me.rbHB_power_save_off.AutoSize = True
        Me.rbHB_power_save_off.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHB_power_save_off.Location = New System.Drawing.Point(254, 48)
        Me.rbHB_power_save_off.Name = "rbHB_power_save_off"
        Me.rbHB_power_save_off.Size = New System.Drawing.Size(338, 21)
        Me.rbHB_power_save_off.TabIndex = 120
        Me.rbHB_power_save_off.TabStop = True
        Me.rbHB_power_save_off.Text = "Heartbeat -- Node Initiated Health (Power Save OFF)"
        Me.rbHB_power_save_off.UseCompatibleTextRendering = True
        Me.rbHB_power_save_off.UseVisualStyleBackColor = True
        '
        'PgDeviceHealthConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.rbHB_power_save_off)
        Me.Controls.Add(Me.btnSendHealth)
        Me.Controls.Add(Me.btnGetHealth)
        Me.Controls.Add(Me.two_sec_node_initiated_health_rb)
        Me.Controls.Add(Me.one_sec_node_initiated_health_rb)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.gw_initiated_health_ps_off_rb)
        Me.Controls.Add(Me.gw_initiated_health_ps_on_rb)
        Me.Controls.Add(Me.node_initiated_health_rb)
        Me.Controls.Add(Me.cb_health_params)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgDeviceHealthConfig"
        Me.Size = New System.Drawing.Size(710, 211)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents two_sec_node_initiated_health_rb As System.Windows.Forms.RadioButton
    Friend WithEvents one_sec_node_initiated_health_rb As System.Windows.Forms.RadioButton
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents gw_initiated_health_ps_off_rb As System.Windows.Forms.RadioButton
    Friend WithEvents gw_initiated_health_ps_on_rb As System.Windows.Forms.RadioButton
    Friend WithEvents node_initiated_health_rb As System.Windows.Forms.RadioButton
    Friend WithEvents cb_health_params As System.Windows.Forms.ComboBox
    Friend WithEvents btnSendHealth As DX80_UCT.HighlightButton
    Friend WithEvents btnGetHealth As DX80_UCT.HighlightButton
    Friend WithEvents rbHB_power_save_off As System.Windows.Forms.RadioButton
End Class
