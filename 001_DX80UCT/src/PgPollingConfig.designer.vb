<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgPollingConfig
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
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.timeout_frequency = New System.Windows.Forms.TextBox
        Me.number_of_misses = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnSendPollingInfo = New DX80_UCT.HighlightButton
        Me.btnGetPollingInfo = New DX80_UCT.HighlightButton
        Me.cbAutoRecoverMode = New System.Windows.Forms.CheckBox
        Me.custom_polling = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.custom_max_bad = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.timeout = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.custom_re_link = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.re_link_interval = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.number_of_misses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.custom_max_bad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.custom_re_link, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(185, 35)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(49, 20)
        Me.Label133.TabIndex = 143
        Me.Label133.Text = "Interval"
        Me.Label133.UseCompatibleTextRendering = True
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(134, 35)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(53, 20)
        Me.Label134.TabIndex = 141
        Me.Label134.Text = "Timeout"
        Me.Label134.UseCompatibleTextRendering = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(35, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 20)
        Me.Label35.TabIndex = 102
        Me.Label35.Text = "(%)"
        Me.Label35.UseCompatibleTextRendering = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(145, 54)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(78, 20)
        Me.Label135.TabIndex = 142
        Me.Label135.Text = "(AVERAGE)"
        Me.Label135.UseCompatibleTextRendering = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(18, 38)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 20)
        Me.Label34.TabIndex = 101
        Me.Label34.Text = "of Misses"
        Me.Label34.UseCompatibleTextRendering = True
        '
        'timeout_frequency
        '
        Me.timeout_frequency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeout_frequency.Location = New System.Drawing.Point(115, 76)
        Me.timeout_frequency.Name = "timeout_frequency"
        Me.timeout_frequency.ReadOnly = True
        Me.timeout_frequency.Size = New System.Drawing.Size(134, 22)
        Me.timeout_frequency.TabIndex = 10
        '
        'number_of_misses
        '
        Me.number_of_misses.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.number_of_misses.Location = New System.Drawing.Point(14, 77)
        Me.number_of_misses.Name = "number_of_misses"
        Me.number_of_misses.Size = New System.Drawing.Size(69, 22)
        Me.number_of_misses.TabIndex = 9
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(21, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 20)
        Me.Label33.TabIndex = 100
        Me.Label33.Text = "Number"
        Me.Label33.UseCompatibleTextRendering = True
        '
        'btnSendPollingInfo
        '
        Me.btnSendPollingInfo.BackColor = System.Drawing.Color.DimGray
        Me.btnSendPollingInfo.ButtonText = "Send"
        Me.btnSendPollingInfo.Location = New System.Drawing.Point(425, 75)
        Me.btnSendPollingInfo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendPollingInfo.Name = "btnSendPollingInfo"
        Me.btnSendPollingInfo.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSendPollingInfo.Size = New System.Drawing.Size(88, 26)
        Me.btnSendPollingInfo.TabIndex = 8
        '
        'btnGetPollingInfo
        '
        Me.btnGetPollingInfo.BackColor = System.Drawing.Color.DimGray
        Me.btnGetPollingInfo.ButtonText = "Get"
        Me.btnGetPollingInfo.Location = New System.Drawing.Point(425, 30)
        Me.btnGetPollingInfo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGetPollingInfo.Name = "btnGetPollingInfo"
        Me.btnGetPollingInfo.Padding = New System.Windows.Forms.Padding(1)
        Me.btnGetPollingInfo.Size = New System.Drawing.Size(88, 26)
        Me.btnGetPollingInfo.TabIndex = 7
        '
        'cbAutoRecoverMode
        '
        Me.cbAutoRecoverMode.AutoSize = True
        Me.cbAutoRecoverMode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAutoRecoverMode.Location = New System.Drawing.Point(25, 133)
        Me.cbAutoRecoverMode.Name = "cbAutoRecoverMode"
        Me.cbAutoRecoverMode.Size = New System.Drawing.Size(188, 21)
        Me.cbAutoRecoverMode.TabIndex = 6
        Me.cbAutoRecoverMode.Text = "Enable Auto-Recover Mode"
        Me.cbAutoRecoverMode.UseCompatibleTextRendering = True
        Me.cbAutoRecoverMode.UseVisualStyleBackColor = True
        '
        'custom_polling
        '
        Me.custom_polling.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custom_polling.FormattingEnabled = True
        Me.custom_polling.Items.AddRange(New Object() {"0", "0.062", "0.125", "0.250", "0.500", "1", "2", "4", "8", "16", "32", "64", "128", "256", "512", "1024"})
        Me.custom_polling.Location = New System.Drawing.Point(16, 80)
        Me.custom_polling.Name = "custom_polling"
        Me.custom_polling.Size = New System.Drawing.Size(65, 24)
        Me.custom_polling.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(104, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 20)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Max"
        Me.Label27.UseCompatibleTextRendering = True
        '
        'custom_max_bad
        '
        Me.custom_max_bad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custom_max_bad.Location = New System.Drawing.Point(101, 80)
        Me.custom_max_bad.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.custom_max_bad.Name = "custom_max_bad"
        Me.custom_max_bad.Size = New System.Drawing.Size(46, 22)
        Me.custom_max_bad.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 20)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "Interval"
        Me.Label6.UseCompatibleTextRendering = True
        '
        'timeout
        '
        Me.timeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeout.Location = New System.Drawing.Point(263, 80)
        Me.timeout.Name = "timeout"
        Me.timeout.ReadOnly = True
        Me.timeout.Size = New System.Drawing.Size(53, 22)
        Me.timeout.TabIndex = 4
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(339, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 20)
        Me.Label40.TabIndex = 112
        Me.Label40.Text = "Interval"
        Me.Label40.UseCompatibleTextRendering = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(339, 21)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 20)
        Me.Label42.TabIndex = 109
        Me.Label42.Text = "Re-Link"
        Me.Label42.UseCompatibleTextRendering = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(98, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 20)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "Misses"
        Me.Label24.UseCompatibleTextRendering = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(169, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 20)
        Me.Label29.TabIndex = 78
        Me.Label29.Text = "(count)"
        Me.Label29.UseCompatibleTextRendering = True
        '
        'custom_re_link
        '
        Me.custom_re_link.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custom_re_link.Location = New System.Drawing.Point(169, 79)
        Me.custom_re_link.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.custom_re_link.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.custom_re_link.Name = "custom_re_link"
        Me.custom_re_link.Size = New System.Drawing.Size(53, 22)
        Me.custom_re_link.TabIndex = 3
        Me.custom_re_link.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(260, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 20)
        Me.Label32.TabIndex = 96
        Me.Label32.Text = "Timeout"
        Me.Label32.UseCompatibleTextRendering = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(24, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 20)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Polling"
        Me.Label28.UseCompatibleTextRendering = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(169, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 20)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Re-Link"
        Me.Label26.UseCompatibleTextRendering = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(264, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 20)
        Me.Label36.TabIndex = 108
        Me.Label36.Text = "Interval"
        Me.Label36.UseCompatibleTextRendering = True
        '
        're_link_interval
        '
        Me.re_link_interval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.re_link_interval.Location = New System.Drawing.Point(342, 79)
        Me.re_link_interval.Name = "re_link_interval"
        Me.re_link_interval.ReadOnly = True
        Me.re_link_interval.Size = New System.Drawing.Size(53, 22)
        Me.re_link_interval.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(28, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 20)
        Me.Label31.TabIndex = 76
        Me.Label31.Text = "(sec.)"
        Me.Label31.UseCompatibleTextRendering = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(96, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 20)
        Me.Label30.TabIndex = 77
        Me.Label30.Text = "(count)"
        Me.Label30.UseCompatibleTextRendering = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(272, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 20)
        Me.Label25.TabIndex = 98
        Me.Label25.Text = "(sec.)"
        Me.Label25.UseCompatibleTextRendering = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(343, 56)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 20)
        Me.Label41.TabIndex = 111
        Me.Label41.Text = "(sec.)"
        Me.Label41.UseCompatibleTextRendering = True
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label133)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label134)
        Me.Panel3.Controls.Add(Me.number_of_misses)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.timeout_frequency)
        Me.Panel3.Controls.Add(Me.Label135)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Location = New System.Drawing.Point(48, 283)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel3.Size = New System.Drawing.Size(272, 124)
        Me.Panel3.TabIndex = 240
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(48, 254)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(272, 30)
        Me.Panel4.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Timeout Calculator"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnSendPollingInfo)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.btnGetPollingInfo)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.cbAutoRecoverMode)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.custom_polling)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.custom_max_bad)
        Me.Panel1.Controls.Add(Me.re_link_interval)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.timeout)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.custom_re_link)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Location = New System.Drawing.Point(48, 58)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel1.Size = New System.Drawing.Size(533, 179)
        Me.Panel1.TabIndex = 242
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(48, 29)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(533, 30)
        Me.Panel2.TabIndex = 241
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Polling Information"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'PgPollingConfig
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
        Me.Name = "PgPollingConfig"
        Me.Size = New System.Drawing.Size(581, 407)
        CType(Me.number_of_misses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.custom_max_bad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.custom_re_link, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents timeout_frequency As System.Windows.Forms.TextBox
    Friend WithEvents number_of_misses As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cbAutoRecoverMode As System.Windows.Forms.CheckBox
    Friend WithEvents custom_polling As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents custom_max_bad As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents timeout As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents custom_re_link As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents re_link_interval As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnSendPollingInfo As DX80_UCT.HighlightButton
    Friend WithEvents btnGetPollingInfo As DX80_UCT.HighlightButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
