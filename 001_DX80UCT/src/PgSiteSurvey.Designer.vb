<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgSiteSurvey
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
        Me.components = New System.ComponentModel.Container()
        Me.btnStartSiteSurvey = New DX80_UCT.HighlightButton()
        Me.total_rcvd_pckts_lbl = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.cbSiteSurveyDev = New System.Windows.Forms.ComboBox()
        Me.ssPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ss_green_label = New System.Windows.Forms.Label()
        Me.ss_green_panel_table = New System.Windows.Forms.TableLayoutPanel()
        Me.ss_green_panel = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ss_yellow_label = New System.Windows.Forms.Label()
        Me.ss_yellow_panel_table = New System.Windows.Forms.TableLayoutPanel()
        Me.ss_yellow_panel = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ss_red_label = New System.Windows.Forms.Label()
        Me.ss_red_panel_table = New System.Windows.Forms.TableLayoutPanel()
        Me.ss_red_panel = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ss_missed_label = New System.Windows.Forms.Label()
        Me.ss_missed_panel_table = New System.Windows.Forms.TableLayoutPanel()
        Me.ss_missed_panel = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CustomGroupBox1 = New DX80_UCT.CustomGroupBox()
        Me.ssPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ss_green_panel_table.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ss_yellow_panel_table.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.ss_red_panel_table.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.ss_missed_panel_table.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStartSiteSurvey
        '
        Me.btnStartSiteSurvey.BackColor = System.Drawing.Color.DimGray
        Me.btnStartSiteSurvey.ButtonText = "Start"
        Me.btnStartSiteSurvey.Location = New System.Drawing.Point(514, 71)
        Me.btnStartSiteSurvey.Margin = New System.Windows.Forms.Padding(1)
        Me.btnStartSiteSurvey.Name = "btnStartSiteSurvey"
        Me.btnStartSiteSurvey.Padding = New System.Windows.Forms.Padding(1)
        Me.btnStartSiteSurvey.Size = New System.Drawing.Size(104, 26)
        Me.btnStartSiteSurvey.TabIndex = 1
        '
        'total_rcvd_pckts_lbl
        '
        Me.total_rcvd_pckts_lbl.AutoSize = True
        Me.total_rcvd_pckts_lbl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.total_rcvd_pckts_lbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_rcvd_pckts_lbl.Location = New System.Drawing.Point(235, 78)
        Me.total_rcvd_pckts_lbl.Name = "total_rcvd_pckts_lbl"
        Me.total_rcvd_pckts_lbl.Size = New System.Drawing.Size(18, 20)
        Me.total_rcvd_pckts_lbl.TabIndex = 93
        Me.total_rcvd_pckts_lbl.Text = "---"
        Me.total_rcvd_pckts_lbl.UseCompatibleTextRendering = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(83, 78)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(146, 20)
        Me.Label130.TabIndex = 92
        Me.Label130.Text = "Overall Signal Strength:"
        Me.Label130.UseCompatibleTextRendering = True
        '
        'cbSiteSurveyDev
        '
        Me.cbSiteSurveyDev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSiteSurveyDev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSiteSurveyDev.FormattingEnabled = True
        Me.cbSiteSurveyDev.Items.AddRange(New Object() {"Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.cbSiteSurveyDev.Location = New System.Drawing.Point(413, 72)
        Me.cbSiteSurveyDev.Name = "cbSiteSurveyDev"
        Me.cbSiteSurveyDev.Size = New System.Drawing.Size(92, 24)
        Me.cbSiteSurveyDev.TabIndex = 0
        '
        'ssPanel
        '
        Me.ssPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ssPanel.ColumnCount = 4
        Me.ssPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.ssPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.ssPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.ssPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.ssPanel.Controls.Add(Me.Panel1, 0, 0)
        Me.ssPanel.Controls.Add(Me.Panel2, 1, 0)
        Me.ssPanel.Controls.Add(Me.Panel7, 2, 0)
        Me.ssPanel.Controls.Add(Me.Panel9, 3, 0)
        Me.ssPanel.Location = New System.Drawing.Point(78, 99)
        Me.ssPanel.Name = "ssPanel"
        Me.ssPanel.RowCount = 1
        Me.ssPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ssPanel.Size = New System.Drawing.Size(541, 310)
        Me.ssPanel.TabIndex = 80
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ss_green_label)
        Me.Panel1.Controls.Add(Me.ss_green_panel_table)
        Me.Panel1.Controls.Add(Me.Label126)
        Me.Panel1.Controls.Add(Me.Label122)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(129, 304)
        Me.Panel1.TabIndex = 0
        '
        'ss_green_label
        '
        Me.ss_green_label.AutoSize = True
        Me.ss_green_label.ForeColor = System.Drawing.Color.Green
        Me.ss_green_label.Location = New System.Drawing.Point(57, 228)
        Me.ss_green_label.Name = "ss_green_label"
        Me.ss_green_label.Size = New System.Drawing.Size(20, 16)
        Me.ss_green_label.TabIndex = 81
        Me.ss_green_label.Text = "---"
        '
        'ss_green_panel_table
        '
        Me.ss_green_panel_table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.ss_green_panel_table.ColumnCount = 1
        Me.ss_green_panel_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_green_panel_table.Controls.Add(Me.ss_green_panel, 0, 1)
        Me.ss_green_panel_table.Controls.Add(Me.Panel12, 0, 0)
        Me.ss_green_panel_table.Location = New System.Drawing.Point(54, 27)
        Me.ss_green_panel_table.Name = "ss_green_panel_table"
        Me.ss_green_panel_table.RowCount = 2
        Me.ss_green_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_green_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.ss_green_panel_table.Size = New System.Drawing.Size(26, 198)
        Me.ss_green_panel_table.TabIndex = 80
        '
        'ss_green_panel
        '
        Me.ss_green_panel.BackColor = System.Drawing.Color.Green
        Me.ss_green_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ss_green_panel.Location = New System.Drawing.Point(1, 197)
        Me.ss_green_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.ss_green_panel.Name = "ss_green_panel"
        Me.ss_green_panel.Size = New System.Drawing.Size(24, 1)
        Me.ss_green_panel.TabIndex = 81
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(24, 195)
        Me.Panel12.TabIndex = 1
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(55, 275)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(24, 20)
        Me.Label126.TabIndex = 76
        Me.Label126.Text = "(G)"
        Me.Label126.UseCompatibleTextRendering = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(43, 253)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(44, 20)
        Me.Label122.TabIndex = 75
        Me.Label122.Text = "Strong"
        Me.Label122.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ss_yellow_label)
        Me.Panel2.Controls.Add(Me.ss_yellow_panel_table)
        Me.Panel2.Controls.Add(Me.Label127)
        Me.Panel2.Controls.Add(Me.Label123)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(138, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(129, 304)
        Me.Panel2.TabIndex = 1
        '
        'ss_yellow_label
        '
        Me.ss_yellow_label.AutoSize = True
        Me.ss_yellow_label.ForeColor = System.Drawing.Color.Olive
        Me.ss_yellow_label.Location = New System.Drawing.Point(57, 227)
        Me.ss_yellow_label.Name = "ss_yellow_label"
        Me.ss_yellow_label.Size = New System.Drawing.Size(20, 16)
        Me.ss_yellow_label.TabIndex = 82
        Me.ss_yellow_label.Text = "---"
        '
        'ss_yellow_panel_table
        '
        Me.ss_yellow_panel_table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.ss_yellow_panel_table.ColumnCount = 1
        Me.ss_yellow_panel_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_yellow_panel_table.Controls.Add(Me.ss_yellow_panel, 0, 1)
        Me.ss_yellow_panel_table.Controls.Add(Me.Panel11, 0, 0)
        Me.ss_yellow_panel_table.Location = New System.Drawing.Point(54, 27)
        Me.ss_yellow_panel_table.Name = "ss_yellow_panel_table"
        Me.ss_yellow_panel_table.RowCount = 2
        Me.ss_yellow_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_yellow_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.ss_yellow_panel_table.Size = New System.Drawing.Size(26, 198)
        Me.ss_yellow_panel_table.TabIndex = 81
        '
        'ss_yellow_panel
        '
        Me.ss_yellow_panel.BackColor = System.Drawing.Color.Yellow
        Me.ss_yellow_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ss_yellow_panel.Location = New System.Drawing.Point(1, 197)
        Me.ss_yellow_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.ss_yellow_panel.Name = "ss_yellow_panel"
        Me.ss_yellow_panel.Size = New System.Drawing.Size(24, 1)
        Me.ss_yellow_panel.TabIndex = 81
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(1, 1)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(24, 195)
        Me.Panel11.TabIndex = 1
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(56, 275)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(23, 20)
        Me.Label127.TabIndex = 77
        Me.Label127.Text = "(Y)"
        Me.Label127.UseCompatibleTextRendering = True
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(47, 254)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(38, 20)
        Me.Label123.TabIndex = 76
        Me.Label123.Text = "Good"
        Me.Label123.UseCompatibleTextRendering = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ss_red_label)
        Me.Panel7.Controls.Add(Me.ss_red_panel_table)
        Me.Panel7.Controls.Add(Me.Label128)
        Me.Panel7.Controls.Add(Me.Label124)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(273, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(129, 304)
        Me.Panel7.TabIndex = 2
        '
        'ss_red_label
        '
        Me.ss_red_label.AutoSize = True
        Me.ss_red_label.ForeColor = System.Drawing.Color.Red
        Me.ss_red_label.Location = New System.Drawing.Point(57, 228)
        Me.ss_red_label.Name = "ss_red_label"
        Me.ss_red_label.Size = New System.Drawing.Size(20, 16)
        Me.ss_red_label.TabIndex = 83
        Me.ss_red_label.Text = "---"
        '
        'ss_red_panel_table
        '
        Me.ss_red_panel_table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.ss_red_panel_table.ColumnCount = 1
        Me.ss_red_panel_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_red_panel_table.Controls.Add(Me.ss_red_panel, 0, 1)
        Me.ss_red_panel_table.Controls.Add(Me.Panel15, 0, 0)
        Me.ss_red_panel_table.Location = New System.Drawing.Point(54, 27)
        Me.ss_red_panel_table.Name = "ss_red_panel_table"
        Me.ss_red_panel_table.RowCount = 2
        Me.ss_red_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_red_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.ss_red_panel_table.Size = New System.Drawing.Size(26, 198)
        Me.ss_red_panel_table.TabIndex = 81
        '
        'ss_red_panel
        '
        Me.ss_red_panel.BackColor = System.Drawing.Color.Red
        Me.ss_red_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ss_red_panel.Location = New System.Drawing.Point(1, 197)
        Me.ss_red_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.ss_red_panel.Name = "ss_red_panel"
        Me.ss_red_panel.Size = New System.Drawing.Size(24, 1)
        Me.ss_red_panel.TabIndex = 81
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(1, 1)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(24, 195)
        Me.Panel15.TabIndex = 1
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(56, 275)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(23, 20)
        Me.Label128.TabIndex = 78
        Me.Label128.Text = "(R)"
        Me.Label128.UseCompatibleTextRendering = True
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(49, 254)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(39, 20)
        Me.Label124.TabIndex = 77
        Me.Label124.Text = "Weak"
        Me.Label124.UseCompatibleTextRendering = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ss_missed_label)
        Me.Panel9.Controls.Add(Me.ss_missed_panel_table)
        Me.Panel9.Controls.Add(Me.Label129)
        Me.Panel9.Controls.Add(Me.Label125)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(408, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(130, 304)
        Me.Panel9.TabIndex = 3
        '
        'ss_missed_label
        '
        Me.ss_missed_label.AutoSize = True
        Me.ss_missed_label.ForeColor = System.Drawing.Color.Gray
        Me.ss_missed_label.Location = New System.Drawing.Point(57, 228)
        Me.ss_missed_label.Name = "ss_missed_label"
        Me.ss_missed_label.Size = New System.Drawing.Size(20, 16)
        Me.ss_missed_label.TabIndex = 83
        Me.ss_missed_label.Text = "---"
        '
        'ss_missed_panel_table
        '
        Me.ss_missed_panel_table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.ss_missed_panel_table.ColumnCount = 1
        Me.ss_missed_panel_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_missed_panel_table.Controls.Add(Me.ss_missed_panel, 0, 1)
        Me.ss_missed_panel_table.Controls.Add(Me.Panel17, 0, 0)
        Me.ss_missed_panel_table.Location = New System.Drawing.Point(54, 27)
        Me.ss_missed_panel_table.Name = "ss_missed_panel_table"
        Me.ss_missed_panel_table.RowCount = 2
        Me.ss_missed_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ss_missed_panel_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.ss_missed_panel_table.Size = New System.Drawing.Size(26, 198)
        Me.ss_missed_panel_table.TabIndex = 81
        '
        'ss_missed_panel
        '
        Me.ss_missed_panel.BackColor = System.Drawing.Color.Gray
        Me.ss_missed_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ss_missed_panel.Location = New System.Drawing.Point(1, 197)
        Me.ss_missed_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.ss_missed_panel.Name = "ss_missed_panel"
        Me.ss_missed_panel.Size = New System.Drawing.Size(24, 1)
        Me.ss_missed_panel.TabIndex = 81
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(1, 1)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(24, 195)
        Me.Panel17.TabIndex = 1
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(57, 275)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(25, 20)
        Me.Label129.TabIndex = 79
        Me.Label129.Text = "(M)"
        Me.Label129.UseCompatibleTextRendering = True
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(44, 254)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(47, 20)
        Me.Label125.TabIndex = 78
        Me.Label125.Text = "Missed"
        Me.Label125.UseCompatibleTextRendering = True
        '
        'CustomGroupBox1
        '
        Me.CustomGroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.CustomGroupBox1.BoxName = "Site Survey"
        Me.CustomGroupBox1.Location = New System.Drawing.Point(72, 17)
        Me.CustomGroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.CustomGroupBox1.Name = "CustomGroupBox1"
        Me.CustomGroupBox1.Size = New System.Drawing.Size(553, 394)
        Me.CustomGroupBox1.TabIndex = 82
        '
        'PgSiteSurvey
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.btnStartSiteSurvey)
        Me.Controls.Add(Me.total_rcvd_pckts_lbl)
        Me.Controls.Add(Me.Label130)
        Me.Controls.Add(Me.cbSiteSurveyDev)
        Me.Controls.Add(Me.ssPanel)
        Me.Controls.Add(Me.CustomGroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgSiteSurvey"
        Me.Size = New System.Drawing.Size(625, 412)
        Me.ssPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ss_green_panel_table.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ss_yellow_panel_table.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ss_red_panel_table.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ss_missed_panel_table.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents total_rcvd_pckts_lbl As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents cbSiteSurveyDev As System.Windows.Forms.ComboBox
    Friend WithEvents ssPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ss_green_label As System.Windows.Forms.Label
    Friend WithEvents ss_green_panel_table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ss_green_panel As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ss_yellow_label As System.Windows.Forms.Label
    Friend WithEvents ss_yellow_panel_table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ss_yellow_panel As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ss_red_label As System.Windows.Forms.Label
    Friend WithEvents ss_red_panel_table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ss_red_panel As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ss_missed_label As System.Windows.Forms.Label
    Friend WithEvents ss_missed_panel_table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ss_missed_panel As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents btnStartSiteSurvey As DX80_UCT.HighlightButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CustomGroupBox1 As DX80_UCT.CustomGroupBox

End Class
