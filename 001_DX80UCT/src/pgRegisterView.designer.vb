<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgRegisterView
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
        Me.pnlGaugesMain = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdGaugeSettings = New DX80_UCT.HighlightButton()
        Me.lblGaugePreset = New System.Windows.Forms.Label()
        Me.cboGaugePreset = New System.Windows.Forms.ComboBox()
        Me.chkGaugeHex = New System.Windows.Forms.CheckBox()
        Me.cmdGaugeZoom = New System.Windows.Forms.Button()
        Me.chkGaugeDecimal = New System.Windows.Forms.CheckBox()
        Me.chkGaugeConverted = New System.Windows.Forms.CheckBox()
        Me.lblGaugePanelFont = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SendWriteRegsButton = New DX80_UCT.HighlightButton()
        Me.cbWriteRegs = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.nudWriteIO12 = New System.Windows.Forms.NumericUpDown()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.cbWriteIO13 = New System.Windows.Forms.CheckBox()
        Me.nudWriteIO16 = New System.Windows.Forms.NumericUpDown()
        Me.cbWriteIO12 = New System.Windows.Forms.CheckBox()
        Me.cbWriteIO9 = New System.Windows.Forms.CheckBox()
        Me.nudWriteIO13 = New System.Windows.Forms.NumericUpDown()
        Me.cbWriteIO16 = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.nudWriteIO9 = New System.Windows.Forms.NumericUpDown()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.nudWriteIO11 = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cbWriteIO14 = New System.Windows.Forms.CheckBox()
        Me.nudWriteIO15 = New System.Windows.Forms.NumericUpDown()
        Me.cbWriteIO11 = New System.Windows.Forms.CheckBox()
        Me.cbWriteIO10 = New System.Windows.Forms.CheckBox()
        Me.nudWriteIO14 = New System.Windows.Forms.NumericUpDown()
        Me.cbWriteIO15 = New System.Windows.Forms.CheckBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.nudWriteIO10 = New System.Windows.Forms.NumericUpDown()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.pnlGaugeGrid = New System.Windows.Forms.Panel()
        Me.dgvGaugeReads = New System.Windows.Forms.DataGridView()
        Me.pnlGauge3 = New System.Windows.Forms.Panel()
        Me.pnlGauge2 = New System.Windows.Forms.Panel()
        Me.pnlGaugeCmds = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdGaugeGet = New DX80_UCT.HighlightButton()
        Me.lblGaugeUpdating = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.poll_all = New System.Windows.Forms.RadioButton()
        Me.poll_one_time = New System.Windows.Forms.RadioButton()
        Me.nudGaugeAuto = New System.Windows.Forms.NumericUpDown()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlGauge4 = New System.Windows.Forms.Panel()
        Me.pnlGauge1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlGaugeFullScreen = New System.Windows.Forms.Panel()
        Me.pnlGaugeFullScreenMask = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.tmrGaugeAuto = New System.Windows.Forms.Timer(Me.components)
        Me.pnlGaugesMain.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudWriteIO12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriteIO10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGaugeGrid.SuspendLayout()
        CType(Me.dgvGaugeReads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGaugeCmds.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.nudGaugeAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pnlGaugeFullScreenMask.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGaugesMain
        '
        Me.pnlGaugesMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGaugesMain.ColumnCount = 5
        Me.pnlGaugesMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.5!))
        Me.pnlGaugesMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.5!))
        Me.pnlGaugesMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.5!))
        Me.pnlGaugesMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.5!))
        Me.pnlGaugesMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.pnlGaugesMain.Controls.Add(Me.Panel8, 4, 3)
        Me.pnlGaugesMain.Controls.Add(Me.Panel5, 4, 2)
        Me.pnlGaugesMain.Controls.Add(Me.pnlGaugeGrid, 0, 0)
        Me.pnlGaugesMain.Controls.Add(Me.pnlGauge3, 2, 2)
        Me.pnlGaugesMain.Controls.Add(Me.pnlGauge2, 1, 2)
        Me.pnlGaugesMain.Controls.Add(Me.pnlGaugeCmds, 3, 0)
        Me.pnlGaugesMain.Controls.Add(Me.pnlGauge1, 0, 2)
        Me.pnlGaugesMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlGaugesMain.Name = "pnlGaugesMain"
        Me.pnlGaugesMain.RowCount = 4
        Me.pnlGaugesMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.980431!))
        Me.pnlGaugesMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.22505!))
        Me.pnlGaugesMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.79453!))
        Me.pnlGaugesMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.pnlGaugesMain.Size = New System.Drawing.Size(886, 471)
        Me.pnlGaugesMain.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Location = New System.Drawing.Point(547, 352)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(330, 117)
        Me.Panel8.TabIndex = 241
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DarkGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Location = New System.Drawing.Point(3, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(327, 25)
        Me.Panel7.TabIndex = 239
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 23)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Gauge Parameters"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.cmdGaugeSettings)
        Me.Panel6.Controls.Add(Me.lblGaugePreset)
        Me.Panel6.Controls.Add(Me.cboGaugePreset)
        Me.Panel6.Controls.Add(Me.chkGaugeHex)
        Me.Panel6.Controls.Add(Me.cmdGaugeZoom)
        Me.Panel6.Controls.Add(Me.chkGaugeDecimal)
        Me.Panel6.Controls.Add(Me.chkGaugeConverted)
        Me.Panel6.Controls.Add(Me.lblGaugePanelFont)
        Me.Panel6.Location = New System.Drawing.Point(3, 26)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(327, 91)
        Me.Panel6.TabIndex = 240
        '
        'cmdGaugeSettings
        '
        Me.cmdGaugeSettings.BackColor = System.Drawing.Color.DimGray
        Me.cmdGaugeSettings.ButtonText = "Gauge Setup"
        Me.cmdGaugeSettings.Location = New System.Drawing.Point(218, 7)
        Me.cmdGaugeSettings.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdGaugeSettings.Name = "cmdGaugeSettings"
        Me.cmdGaugeSettings.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdGaugeSettings.Size = New System.Drawing.Size(97, 26)
        Me.cmdGaugeSettings.TabIndex = 26
        '
        'lblGaugePreset
        '
        Me.lblGaugePreset.AutoSize = True
        Me.lblGaugePreset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGaugePreset.Location = New System.Drawing.Point(7, 11)
        Me.lblGaugePreset.Name = "lblGaugePreset"
        Me.lblGaugePreset.Size = New System.Drawing.Size(94, 20)
        Me.lblGaugePreset.TabIndex = 93
        Me.lblGaugePreset.Text = "Gauge Presets"
        Me.lblGaugePreset.UseCompatibleTextRendering = True
        '
        'cboGaugePreset
        '
        Me.cboGaugePreset.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGaugePreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGaugePreset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaugePreset.FormattingEnabled = True
        Me.cboGaugePreset.Location = New System.Drawing.Point(10, 34)
        Me.cboGaugePreset.Name = "cboGaugePreset"
        Me.cboGaugePreset.Size = New System.Drawing.Size(187, 22)
        Me.cboGaugePreset.TabIndex = 22
        '
        'chkGaugeHex
        '
        Me.chkGaugeHex.AutoSize = True
        Me.chkGaugeHex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGaugeHex.Location = New System.Drawing.Point(128, 66)
        Me.chkGaugeHex.Name = "chkGaugeHex"
        Me.chkGaugeHex.Size = New System.Drawing.Size(85, 21)
        Me.chkGaugeHex.TabIndex = 24
        Me.chkGaugeHex.Text = "Show Hex"
        Me.chkGaugeHex.UseCompatibleTextRendering = True
        Me.chkGaugeHex.UseVisualStyleBackColor = True
        '
        'cmdGaugeZoom
        '
        Me.cmdGaugeZoom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdGaugeZoom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGaugeZoom.Location = New System.Drawing.Point(205, 34)
        Me.cmdGaugeZoom.Name = "cmdGaugeZoom"
        Me.cmdGaugeZoom.Size = New System.Drawing.Size(97, 32)
        Me.cmdGaugeZoom.TabIndex = 101
        Me.cmdGaugeZoom.Text = "Zoom"
        Me.cmdGaugeZoom.UseVisualStyleBackColor = False
        Me.cmdGaugeZoom.Visible = False
        '
        'chkGaugeDecimal
        '
        Me.chkGaugeDecimal.AutoSize = True
        Me.chkGaugeDecimal.Checked = True
        Me.chkGaugeDecimal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGaugeDecimal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGaugeDecimal.Location = New System.Drawing.Point(10, 66)
        Me.chkGaugeDecimal.Name = "chkGaugeDecimal"
        Me.chkGaugeDecimal.Size = New System.Drawing.Size(109, 21)
        Me.chkGaugeDecimal.TabIndex = 23
        Me.chkGaugeDecimal.Text = "Show Decimal"
        Me.chkGaugeDecimal.UseCompatibleTextRendering = True
        Me.chkGaugeDecimal.UseVisualStyleBackColor = True
        '
        'chkGaugeConverted
        '
        Me.chkGaugeConverted.AutoSize = True
        Me.chkGaugeConverted.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGaugeConverted.Location = New System.Drawing.Point(223, 66)
        Me.chkGaugeConverted.Name = "chkGaugeConverted"
        Me.chkGaugeConverted.Size = New System.Drawing.Size(102, 21)
        Me.chkGaugeConverted.TabIndex = 25
        Me.chkGaugeConverted.Text = "Show Values"
        Me.chkGaugeConverted.UseCompatibleTextRendering = True
        Me.chkGaugeConverted.UseVisualStyleBackColor = True
        '
        'lblGaugePanelFont
        '
        Me.lblGaugePanelFont.AutoSize = True
        Me.lblGaugePanelFont.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGaugePanelFont.Location = New System.Drawing.Point(62, 11)
        Me.lblGaugePanelFont.Name = "lblGaugePanelFont"
        Me.lblGaugePanelFont.Size = New System.Drawing.Size(76, 20)
        Me.lblGaugePanelFont.TabIndex = 91
        Me.lblGaugePanelFont.Text = "Gauge Font"
        Me.lblGaugePanelFont.UseCompatibleTextRendering = True
        Me.lblGaugePanelFont.Visible = False
        '
        'Panel5
        '
        Me.Panel5.AutoSize = True
        Me.Panel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Location = New System.Drawing.Point(550, 162)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(327, 183)
        Me.Panel5.TabIndex = 241
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(0, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(327, 25)
        Me.Panel2.TabIndex = 239
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Write Registers"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.SendWriteRegsButton)
        Me.Panel1.Controls.Add(Me.cbWriteRegs)
        Me.Panel1.Controls.Add(Me.Label116)
        Me.Panel1.Controls.Add(Me.Label111)
        Me.Panel1.Controls.Add(Me.nudWriteIO12)
        Me.Panel1.Controls.Add(Me.Label112)
        Me.Panel1.Controls.Add(Me.cbWriteIO13)
        Me.Panel1.Controls.Add(Me.nudWriteIO16)
        Me.Panel1.Controls.Add(Me.cbWriteIO12)
        Me.Panel1.Controls.Add(Me.cbWriteIO9)
        Me.Panel1.Controls.Add(Me.nudWriteIO13)
        Me.Panel1.Controls.Add(Me.cbWriteIO16)
        Me.Panel1.Controls.Add(Me.Label110)
        Me.Panel1.Controls.Add(Me.nudWriteIO9)
        Me.Panel1.Controls.Add(Me.Label115)
        Me.Panel1.Controls.Add(Me.Label113)
        Me.Panel1.Controls.Add(Me.nudWriteIO11)
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Panel1.Controls.Add(Me.cbWriteIO14)
        Me.Panel1.Controls.Add(Me.nudWriteIO15)
        Me.Panel1.Controls.Add(Me.cbWriteIO11)
        Me.Panel1.Controls.Add(Me.cbWriteIO10)
        Me.Panel1.Controls.Add(Me.nudWriteIO14)
        Me.Panel1.Controls.Add(Me.cbWriteIO15)
        Me.Panel1.Controls.Add(Me.Label109)
        Me.Panel1.Controls.Add(Me.nudWriteIO10)
        Me.Panel1.Controls.Add(Me.Label114)
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(327, 157)
        Me.Panel1.TabIndex = 240
        '
        'SendWriteRegsButton
        '
        Me.SendWriteRegsButton.BackColor = System.Drawing.Color.DimGray
        Me.SendWriteRegsButton.ButtonText = "Write"
        Me.SendWriteRegsButton.Location = New System.Drawing.Point(218, 6)
        Me.SendWriteRegsButton.Margin = New System.Windows.Forms.Padding(1)
        Me.SendWriteRegsButton.Name = "SendWriteRegsButton"
        Me.SendWriteRegsButton.Padding = New System.Windows.Forms.Padding(1)
        Me.SendWriteRegsButton.Size = New System.Drawing.Size(97, 26)
        Me.SendWriteRegsButton.TabIndex = 21
        '
        'cbWriteRegs
        '
        Me.cbWriteRegs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWriteRegs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWriteRegs.FormattingEnabled = True
        Me.cbWriteRegs.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.cbWriteRegs.Location = New System.Drawing.Point(81, 8)
        Me.cbWriteRegs.Name = "cbWriteRegs"
        Me.cbWriteRegs.Size = New System.Drawing.Size(92, 24)
        Me.cbWriteRegs.TabIndex = 4
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(20, 12)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(57, 22)
        Me.Label116.TabIndex = 117
        Me.Label116.Text = "Device:"
        Me.Label116.UseCompatibleTextRendering = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(18, 132)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(41, 20)
        Me.Label111.TabIndex = 104
        Me.Label111.Text = "I/O 12"
        Me.Label111.UseCompatibleTextRendering = True
        '
        'nudWriteIO12
        '
        Me.nudWriteIO12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO12.Location = New System.Drawing.Point(84, 129)
        Me.nudWriteIO12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO12.Name = "nudWriteIO12"
        Me.nudWriteIO12.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO12.TabIndex = 12
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(176, 132)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(41, 20)
        Me.Label112.TabIndex = 116
        Me.Label112.Text = "I/O 16"
        Me.Label112.UseCompatibleTextRendering = True
        '
        'cbWriteIO13
        '
        Me.cbWriteIO13.AutoSize = True
        Me.cbWriteIO13.Location = New System.Drawing.Point(221, 51)
        Me.cbWriteIO13.Name = "cbWriteIO13"
        Me.cbWriteIO13.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO13.TabIndex = 13
        Me.cbWriteIO13.UseVisualStyleBackColor = True
        '
        'nudWriteIO16
        '
        Me.nudWriteIO16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO16.Location = New System.Drawing.Point(242, 130)
        Me.nudWriteIO16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO16.Name = "nudWriteIO16"
        Me.nudWriteIO16.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO16.TabIndex = 20
        '
        'cbWriteIO12
        '
        Me.cbWriteIO12.AutoSize = True
        Me.cbWriteIO12.Location = New System.Drawing.Point(63, 134)
        Me.cbWriteIO12.Name = "cbWriteIO12"
        Me.cbWriteIO12.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO12.TabIndex = 11
        Me.cbWriteIO12.UseVisualStyleBackColor = True
        '
        'cbWriteIO9
        '
        Me.cbWriteIO9.AutoSize = True
        Me.cbWriteIO9.Location = New System.Drawing.Point(63, 50)
        Me.cbWriteIO9.Name = "cbWriteIO9"
        Me.cbWriteIO9.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO9.TabIndex = 5
        Me.cbWriteIO9.UseVisualStyleBackColor = True
        '
        'nudWriteIO13
        '
        Me.nudWriteIO13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO13.Location = New System.Drawing.Point(242, 46)
        Me.nudWriteIO13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO13.Name = "nudWriteIO13"
        Me.nudWriteIO13.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO13.TabIndex = 14
        '
        'cbWriteIO16
        '
        Me.cbWriteIO16.AutoSize = True
        Me.cbWriteIO16.Location = New System.Drawing.Point(221, 137)
        Me.cbWriteIO16.Name = "cbWriteIO16"
        Me.cbWriteIO16.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO16.TabIndex = 19
        Me.cbWriteIO16.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(18, 104)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 20)
        Me.Label110.TabIndex = 101
        Me.Label110.Text = "I/O 11"
        Me.Label110.UseCompatibleTextRendering = True
        '
        'nudWriteIO9
        '
        Me.nudWriteIO9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO9.Location = New System.Drawing.Point(84, 45)
        Me.nudWriteIO9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO9.Name = "nudWriteIO9"
        Me.nudWriteIO9.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO9.TabIndex = 6
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(176, 48)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(41, 20)
        Me.Label115.TabIndex = 107
        Me.Label115.Text = "I/O 13"
        Me.Label115.UseCompatibleTextRendering = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(176, 104)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(41, 20)
        Me.Label113.TabIndex = 113
        Me.Label113.Text = "I/O 15"
        Me.Label113.UseCompatibleTextRendering = True
        '
        'nudWriteIO11
        '
        Me.nudWriteIO11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO11.Location = New System.Drawing.Point(84, 101)
        Me.nudWriteIO11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO11.Name = "nudWriteIO11"
        Me.nudWriteIO11.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO11.TabIndex = 10
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(25, 48)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(34, 20)
        Me.Label103.TabIndex = 95
        Me.Label103.Text = "I/O 9"
        Me.Label103.UseCompatibleTextRendering = True
        '
        'cbWriteIO14
        '
        Me.cbWriteIO14.AutoSize = True
        Me.cbWriteIO14.Location = New System.Drawing.Point(221, 79)
        Me.cbWriteIO14.Name = "cbWriteIO14"
        Me.cbWriteIO14.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO14.TabIndex = 15
        Me.cbWriteIO14.UseVisualStyleBackColor = True
        '
        'nudWriteIO15
        '
        Me.nudWriteIO15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO15.Location = New System.Drawing.Point(242, 102)
        Me.nudWriteIO15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO15.Name = "nudWriteIO15"
        Me.nudWriteIO15.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO15.TabIndex = 18
        '
        'cbWriteIO11
        '
        Me.cbWriteIO11.AutoSize = True
        Me.cbWriteIO11.Location = New System.Drawing.Point(63, 106)
        Me.cbWriteIO11.Name = "cbWriteIO11"
        Me.cbWriteIO11.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO11.TabIndex = 9
        Me.cbWriteIO11.UseVisualStyleBackColor = True
        '
        'cbWriteIO10
        '
        Me.cbWriteIO10.AutoSize = True
        Me.cbWriteIO10.Location = New System.Drawing.Point(63, 78)
        Me.cbWriteIO10.Name = "cbWriteIO10"
        Me.cbWriteIO10.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO10.TabIndex = 7
        Me.cbWriteIO10.UseVisualStyleBackColor = True
        '
        'nudWriteIO14
        '
        Me.nudWriteIO14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO14.Location = New System.Drawing.Point(242, 74)
        Me.nudWriteIO14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO14.Name = "nudWriteIO14"
        Me.nudWriteIO14.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO14.TabIndex = 16
        '
        'cbWriteIO15
        '
        Me.cbWriteIO15.AutoSize = True
        Me.cbWriteIO15.Location = New System.Drawing.Point(221, 107)
        Me.cbWriteIO15.Name = "cbWriteIO15"
        Me.cbWriteIO15.Size = New System.Drawing.Size(15, 14)
        Me.cbWriteIO15.TabIndex = 17
        Me.cbWriteIO15.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(18, 76)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(41, 20)
        Me.Label109.TabIndex = 98
        Me.Label109.Text = "I/O 10"
        Me.Label109.UseCompatibleTextRendering = True
        '
        'nudWriteIO10
        '
        Me.nudWriteIO10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteIO10.Location = New System.Drawing.Point(84, 73)
        Me.nudWriteIO10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudWriteIO10.Name = "nudWriteIO10"
        Me.nudWriteIO10.Size = New System.Drawing.Size(70, 22)
        Me.nudWriteIO10.TabIndex = 8
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(176, 76)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(41, 20)
        Me.Label114.TabIndex = 110
        Me.Label114.Text = "I/O 14"
        Me.Label114.UseCompatibleTextRendering = True
        '
        'pnlGaugeGrid
        '
        Me.pnlGaugesMain.SetColumnSpan(Me.pnlGaugeGrid, 3)
        Me.pnlGaugeGrid.Controls.Add(Me.dgvGaugeReads)
        Me.pnlGaugeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGaugeGrid.Location = New System.Drawing.Point(3, 3)
        Me.pnlGaugeGrid.Name = "pnlGaugeGrid"
        Me.pnlGaugesMain.SetRowSpan(Me.pnlGaugeGrid, 2)
        Me.pnlGaugeGrid.Size = New System.Drawing.Size(537, 153)
        Me.pnlGaugeGrid.TabIndex = 5
        '
        'dgvGaugeReads
        '
        Me.dgvGaugeReads.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGaugeReads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGaugeReads.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGaugeReads.Location = New System.Drawing.Point(0, 0)
        Me.dgvGaugeReads.Name = "dgvGaugeReads"
        Me.dgvGaugeReads.ReadOnly = True
        Me.dgvGaugeReads.Size = New System.Drawing.Size(537, 153)
        Me.dgvGaugeReads.TabIndex = 0
        '
        'pnlGauge3
        '
        Me.pnlGaugesMain.SetColumnSpan(Me.pnlGauge3, 2)
        Me.pnlGauge3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGauge3.Location = New System.Drawing.Point(365, 162)
        Me.pnlGauge3.Name = "pnlGauge3"
        Me.pnlGauge3.Size = New System.Drawing.Size(179, 187)
        Me.pnlGauge3.TabIndex = 3
        '
        'pnlGauge2
        '
        Me.pnlGauge2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGauge2.Location = New System.Drawing.Point(184, 162)
        Me.pnlGauge2.Name = "pnlGauge2"
        Me.pnlGauge2.Size = New System.Drawing.Size(175, 187)
        Me.pnlGauge2.TabIndex = 2
        '
        'pnlGaugeCmds
        '
        Me.pnlGaugesMain.SetColumnSpan(Me.pnlGaugeCmds, 2)
        Me.pnlGaugeCmds.Controls.Add(Me.Panel3)
        Me.pnlGaugeCmds.Controls.Add(Me.Panel4)
        Me.pnlGaugeCmds.Controls.Add(Me.pnlGauge4)
        Me.pnlGaugeCmds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGaugeCmds.Location = New System.Drawing.Point(546, 3)
        Me.pnlGaugeCmds.Name = "pnlGaugeCmds"
        Me.pnlGaugesMain.SetRowSpan(Me.pnlGaugeCmds, 2)
        Me.pnlGaugeCmds.Size = New System.Drawing.Size(337, 153)
        Me.pnlGaugeCmds.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cmdGaugeGet)
        Me.Panel3.Controls.Add(Me.lblGaugeUpdating)
        Me.Panel3.Controls.Add(Me.GroupBox18)
        Me.Panel3.Controls.Add(Me.Label78)
        Me.Panel3.Location = New System.Drawing.Point(4, 26)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 118)
        Me.Panel3.TabIndex = 240
        '
        'cmdGaugeGet
        '
        Me.cmdGaugeGet.BackColor = System.Drawing.Color.DimGray
        Me.cmdGaugeGet.ButtonText = "Read"
        Me.cmdGaugeGet.Location = New System.Drawing.Point(218, 16)
        Me.cmdGaugeGet.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdGaugeGet.Name = "cmdGaugeGet"
        Me.cmdGaugeGet.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdGaugeGet.Size = New System.Drawing.Size(97, 26)
        Me.cmdGaugeGet.TabIndex = 0
        '
        'lblGaugeUpdating
        '
        Me.lblGaugeUpdating.AutoSize = True
        Me.lblGaugeUpdating.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGaugeUpdating.Location = New System.Drawing.Point(75, 26)
        Me.lblGaugeUpdating.Name = "lblGaugeUpdating"
        Me.lblGaugeUpdating.Size = New System.Drawing.Size(109, 20)
        Me.lblGaugeUpdating.TabIndex = 100
        Me.lblGaugeUpdating.Text = "Update Complete"
        Me.lblGaugeUpdating.UseCompatibleTextRendering = True
        Me.lblGaugeUpdating.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label117)
        Me.GroupBox18.Controls.Add(Me.poll_all)
        Me.GroupBox18.Controls.Add(Me.poll_one_time)
        Me.GroupBox18.Controls.Add(Me.nudGaugeAuto)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(7, 58)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(307, 53)
        Me.GroupBox18.TabIndex = 199
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Read Frequency"
        Me.GroupBox18.UseCompatibleTextRendering = True
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(246, 28)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(55, 20)
        Me.Label117.TabIndex = 97
        Me.Label117.Text = "seconds"
        Me.Label117.UseCompatibleTextRendering = True
        '
        'poll_all
        '
        Me.poll_all.AutoSize = True
        Me.poll_all.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poll_all.Location = New System.Drawing.Point(94, 26)
        Me.poll_all.Name = "poll_all"
        Me.poll_all.Size = New System.Drawing.Size(92, 21)
        Me.poll_all.TabIndex = 2
        Me.poll_all.Text = "Auto: Every"
        Me.poll_all.UseCompatibleTextRendering = True
        Me.poll_all.UseVisualStyleBackColor = True
        '
        'poll_one_time
        '
        Me.poll_one_time.AutoSize = True
        Me.poll_one_time.Checked = True
        Me.poll_one_time.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poll_one_time.Location = New System.Drawing.Point(12, 26)
        Me.poll_one_time.Name = "poll_one_time"
        Me.poll_one_time.Size = New System.Drawing.Size(67, 21)
        Me.poll_one_time.TabIndex = 1
        Me.poll_one_time.TabStop = True
        Me.poll_one_time.Text = "Manual"
        Me.poll_one_time.UseCompatibleTextRendering = True
        Me.poll_one_time.UseVisualStyleBackColor = True
        '
        'nudGaugeAuto
        '
        Me.nudGaugeAuto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGaugeAuto.Location = New System.Drawing.Point(187, 24)
        Me.nudGaugeAuto.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudGaugeAuto.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGaugeAuto.Name = "nudGaugeAuto"
        Me.nudGaugeAuto.Size = New System.Drawing.Size(58, 22)
        Me.nudGaugeAuto.TabIndex = 3
        Me.nudGaugeAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGaugeAuto.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(19, 26)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(47, 20)
        Me.Label78.TabIndex = 96
        Me.Label78.Text = "Status:"
        Me.Label78.UseCompatibleTextRendering = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(4, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(327, 25)
        Me.Panel4.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Read Registers"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'pnlGauge4
        '
        Me.pnlGauge4.Location = New System.Drawing.Point(4, 23)
        Me.pnlGauge4.Name = "pnlGauge4"
        Me.pnlGauge4.Size = New System.Drawing.Size(98, 44)
        Me.pnlGauge4.TabIndex = 103
        Me.pnlGauge4.Visible = False
        '
        'pnlGauge1
        '
        Me.pnlGauge1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGauge1.Location = New System.Drawing.Point(3, 162)
        Me.pnlGauge1.Name = "pnlGauge1"
        Me.pnlGauge1.Size = New System.Drawing.Size(175, 187)
        Me.pnlGauge1.TabIndex = 1
        '
        'pnlGaugeFullScreen
        '
        Me.pnlGaugeFullScreen.Location = New System.Drawing.Point(0, 2)
        Me.pnlGaugeFullScreen.Name = "pnlGaugeFullScreen"
        Me.pnlGaugeFullScreen.Size = New System.Drawing.Size(556, 466)
        Me.pnlGaugeFullScreen.TabIndex = 105
        Me.pnlGaugeFullScreen.Visible = False
        '
        'pnlGaugeFullScreenMask
        '
        Me.pnlGaugeFullScreenMask.BackColor = System.Drawing.Color.White
        Me.pnlGaugeFullScreenMask.Controls.Add(Me.PictureBox10)
        Me.pnlGaugeFullScreenMask.Location = New System.Drawing.Point(54, 356)
        Me.pnlGaugeFullScreenMask.Name = "pnlGaugeFullScreenMask"
        Me.pnlGaugeFullScreenMask.Size = New System.Drawing.Size(195, 78)
        Me.pnlGaugeFullScreenMask.TabIndex = 106
        Me.pnlGaugeFullScreenMask.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.PictureBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox10.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(195, 78)
        Me.PictureBox10.TabIndex = 0
        Me.PictureBox10.TabStop = False
        '
        'tmrGaugeAuto
        '
        '
        'PgRegisterView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.pnlGaugeFullScreenMask)
        Me.Controls.Add(Me.pnlGaugesMain)
        Me.Controls.Add(Me.pnlGaugeFullScreen)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgRegisterView"
        Me.Size = New System.Drawing.Size(886, 474)
        Me.pnlGaugesMain.ResumeLayout(False)
        Me.pnlGaugesMain.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudWriteIO12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriteIO10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGaugeGrid.ResumeLayout(False)
        CType(Me.dgvGaugeReads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGaugeCmds.ResumeLayout(False)
        Me.pnlGaugeCmds.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.nudGaugeAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlGaugeFullScreenMask.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlGaugesMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlGaugeGrid As System.Windows.Forms.Panel
    Friend WithEvents dgvGaugeReads As System.Windows.Forms.DataGridView
    Friend WithEvents pnlGauge3 As System.Windows.Forms.Panel
    Friend WithEvents pnlGauge2 As System.Windows.Forms.Panel
    Friend WithEvents pnlGaugeCmds As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents poll_all As System.Windows.Forms.RadioButton
    Friend WithEvents poll_one_time As System.Windows.Forms.RadioButton
    Friend WithEvents nudGaugeAuto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGaugeUpdating As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents pnlGauge1 As System.Windows.Forms.Panel
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents cbWriteRegs As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents nudWriteIO16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbWriteIO9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWriteIO16 As System.Windows.Forms.CheckBox
    Friend WithEvents nudWriteIO9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents nudWriteIO15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbWriteIO10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWriteIO15 As System.Windows.Forms.CheckBox
    Friend WithEvents nudWriteIO10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents nudWriteIO14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbWriteIO11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWriteIO14 As System.Windows.Forms.CheckBox
    Friend WithEvents nudWriteIO11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents nudWriteIO13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbWriteIO12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWriteIO13 As System.Windows.Forms.CheckBox
    Friend WithEvents nudWriteIO12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents pnlGauge4 As System.Windows.Forms.Panel
    Friend WithEvents cboGaugePreset As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGaugeZoom As System.Windows.Forms.Button
    Friend WithEvents lblGaugePreset As System.Windows.Forms.Label
    Friend WithEvents lblGaugePanelFont As System.Windows.Forms.Label
    Friend WithEvents chkGaugeConverted As System.Windows.Forms.CheckBox
    Friend WithEvents chkGaugeDecimal As System.Windows.Forms.CheckBox
    Friend WithEvents chkGaugeHex As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGaugeGet As DX80_UCT.HighlightButton
    Friend WithEvents SendWriteRegsButton As DX80_UCT.HighlightButton
    Friend WithEvents cmdGaugeSettings As DX80_UCT.HighlightButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGaugeFullScreen As System.Windows.Forms.Panel
    Friend WithEvents pnlGaugeFullScreenMask As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents tmrGaugeAuto As System.Windows.Forms.Timer

End Class
