<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgHeartbeatConfig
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
        Me.nudTOCalc = New System.Windows.Forms.NumericUpDown
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.btnSendLinkTO = New DX80_UCT.HighlightButton
        Me.gwHeartbeatInterval = New System.Windows.Forms.TextBox
        Me.btnGetLinkTO = New DX80_UCT.HighlightButton
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.nudNumMisses = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.nudHeartbeatInterval = New System.Windows.Forms.NumericUpDown
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.to_freq = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.nudTOCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumMisses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeartbeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'nudTOCalc
        '
        Me.nudTOCalc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTOCalc.Location = New System.Drawing.Point(25, 84)
        Me.nudTOCalc.Name = "nudTOCalc"
        Me.nudTOCalc.Size = New System.Drawing.Size(72, 22)
        Me.nudTOCalc.TabIndex = 5
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(228, 44)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(68, 20)
        Me.Label93.TabIndex = 108
        Me.Label93.Text = "Frequency"
        Me.Label93.UseCompatibleTextRendering = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(174, 44)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(53, 20)
        Me.Label100.TabIndex = 103
        Me.Label100.Text = "Timeout"
        Me.Label100.UseCompatibleTextRendering = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(48, 62)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(26, 20)
        Me.Label98.TabIndex = 102
        Me.Label98.Text = "(%)"
        Me.Label98.UseCompatibleTextRendering = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(34, 25)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(52, 20)
        Me.Label95.TabIndex = 100
        Me.Label95.Text = "Number"
        Me.Label95.UseCompatibleTextRendering = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(198, 63)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(78, 20)
        Me.Label97.TabIndex = 107
        Me.Label97.Text = "(AVERAGE)"
        Me.Label97.UseCompatibleTextRendering = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(31, 44)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(61, 20)
        Me.Label96.TabIndex = 101
        Me.Label96.Text = "of Misses"
        Me.Label96.UseCompatibleTextRendering = True
        '
        'btnSendLinkTO
        '
        Me.btnSendLinkTO.BackColor = System.Drawing.Color.DimGray
        Me.btnSendLinkTO.ButtonText = "Send"
        Me.btnSendLinkTO.Location = New System.Drawing.Point(326, 63)
        Me.btnSendLinkTO.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendLinkTO.Name = "btnSendLinkTO"
        Me.btnSendLinkTO.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSendLinkTO.Size = New System.Drawing.Size(88, 26)
        Me.btnSendLinkTO.TabIndex = 4
        '
        'gwHeartbeatInterval
        '
        Me.gwHeartbeatInterval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gwHeartbeatInterval.Location = New System.Drawing.Point(202, 86)
        Me.gwHeartbeatInterval.Name = "gwHeartbeatInterval"
        Me.gwHeartbeatInterval.Size = New System.Drawing.Size(74, 22)
        Me.gwHeartbeatInterval.TabIndex = 2
        '
        'btnGetLinkTO
        '
        Me.btnGetLinkTO.BackColor = System.Drawing.Color.DimGray
        Me.btnGetLinkTO.ButtonText = "Get"
        Me.btnGetLinkTO.Location = New System.Drawing.Point(326, 18)
        Me.btnGetLinkTO.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGetLinkTO.Name = "btnGetLinkTO"
        Me.btnGetLinkTO.Padding = New System.Windows.Forms.Padding(1)
        Me.btnGetLinkTO.Size = New System.Drawing.Size(88, 26)
        Me.btnGetLinkTO.TabIndex = 3
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(204, 8)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(63, 20)
        Me.Label108.TabIndex = 119
        Me.Label108.Text = "Maximum"
        Me.Label108.UseCompatibleTextRendering = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(40, 9)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(37, 20)
        Me.Label107.TabIndex = 118
        Me.Label107.Text = "Node"
        Me.Label107.UseCompatibleTextRendering = True
        '
        'nudNumMisses
        '
        Me.nudNumMisses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNumMisses.Location = New System.Drawing.Point(113, 86)
        Me.nudNumMisses.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudNumMisses.Name = "nudNumMisses"
        Me.nudNumMisses.Size = New System.Drawing.Size(69, 22)
        Me.nudNumMisses.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(217, 63)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 20)
        Me.Label64.TabIndex = 117
        Me.Label64.Text = "(sec.)"
        Me.Label64.UseCompatibleTextRendering = True
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(118, 51)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(61, 20)
        Me.Label102.TabIndex = 104
        Me.Label102.Text = "of Misses"
        Me.Label102.UseCompatibleTextRendering = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(208, 47)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(53, 20)
        Me.Label99.TabIndex = 116
        Me.Label99.Text = "Timeout"
        Me.Label99.UseCompatibleTextRendering = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(121, 32)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(52, 20)
        Me.Label101.TabIndex = 103
        Me.Label101.Text = "Number"
        Me.Label101.UseCompatibleTextRendering = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(215, 28)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(40, 20)
        Me.Label106.TabIndex = 115
        Me.Label106.Text = "Radio"
        Me.Label106.UseCompatibleTextRendering = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(38, 63)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 20)
        Me.Label38.TabIndex = 113
        Me.Label38.Text = "(sec.)"
        Me.Label38.UseCompatibleTextRendering = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(32, 47)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(49, 20)
        Me.Label104.TabIndex = 110
        Me.Label104.Text = "Interval"
        Me.Label104.UseCompatibleTextRendering = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(27, 28)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(64, 20)
        Me.Label105.TabIndex = 109
        Me.Label105.Text = "Heartbeat"
        Me.Label105.UseCompatibleTextRendering = True
        '
        'nudHeartbeatInterval
        '
        Me.nudHeartbeatInterval.DecimalPlaces = 4
        Me.nudHeartbeatInterval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudHeartbeatInterval.Increment = New Decimal(New Integer() {625, 0, 0, 262144})
        Me.nudHeartbeatInterval.Location = New System.Drawing.Point(25, 86)
        Me.nudHeartbeatInterval.Maximum = New Decimal(New Integer() {4095, 0, 0, 0})
        Me.nudHeartbeatInterval.Name = "nudHeartbeatInterval"
        Me.nudHeartbeatInterval.Size = New System.Drawing.Size(69, 22)
        Me.nudHeartbeatInterval.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnSendLinkTO)
        Me.Panel3.Controls.Add(Me.btnGetLinkTO)
        Me.Panel3.Controls.Add(Me.gwHeartbeatInterval)
        Me.Panel3.Controls.Add(Me.nudHeartbeatInterval)
        Me.Panel3.Controls.Add(Me.Label105)
        Me.Panel3.Controls.Add(Me.Label108)
        Me.Panel3.Controls.Add(Me.Label104)
        Me.Panel3.Controls.Add(Me.Label107)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.nudNumMisses)
        Me.Panel3.Controls.Add(Me.Label106)
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Controls.Add(Me.Label101)
        Me.Panel3.Controls.Add(Me.Label102)
        Me.Panel3.Controls.Add(Me.Label99)
        Me.Panel3.Location = New System.Drawing.Point(51, 58)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel3.Size = New System.Drawing.Size(433, 133)
        Me.Panel3.TabIndex = 240
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(51, 29)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(433, 30)
        Me.Panel4.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Link Timeout"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.to_freq)
        Me.Panel1.Controls.Add(Me.nudTOCalc)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.Label100)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label98)
        Me.Panel1.Location = New System.Drawing.Point(51, 254)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel1.Size = New System.Drawing.Size(341, 131)
        Me.Panel1.TabIndex = 242
        '
        'to_freq
        '
        Me.to_freq.AutoSize = True
        Me.to_freq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.to_freq.Location = New System.Drawing.Point(202, 86)
        Me.to_freq.Name = "to_freq"
        Me.to_freq.Size = New System.Drawing.Size(18, 20)
        Me.to_freq.TabIndex = 207
        Me.to_freq.Text = "---"
        Me.to_freq.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(51, 225)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(341, 30)
        Me.Panel2.TabIndex = 241
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Timeout Calculator"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'PgHeartbeatConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgHeartbeatConfig"
        Me.Size = New System.Drawing.Size(484, 385)
        CType(Me.nudTOCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumMisses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeartbeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nudTOCalc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents gwHeartbeatInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents nudNumMisses As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents nudHeartbeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSendLinkTO As HighlightButton
    Friend WithEvents btnGetLinkTO As HighlightButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents to_freq As System.Windows.Forms.Label

End Class
