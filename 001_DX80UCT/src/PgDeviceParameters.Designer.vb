<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgDeviceParameters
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
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.ecm_gb = New System.Windows.Forms.Panel()
        Me.btnECMSend = New DX80_UCT.HighlightButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.ecm_int_button = New System.Windows.Forms.RadioButton()
        Me.ecm_hex_button = New System.Windows.Forms.RadioButton()
        Me.btnECMGet = New DX80_UCT.HighlightButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ecm_dev_box = New System.Windows.Forms.ComboBox()
        Me.ecm_val_pull_down = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.ecm_param_box = New System.Windows.Forms.ComboBox()
        Me.ecm_io_num_box = New System.Windows.Forms.ComboBox()
        Me.ecm_val_box = New System.Windows.Forms.NumericUpDown()
        Me.ecm_table_panel = New System.Windows.Forms.TableLayoutPanel()
        Me.ecm_image_box = New System.Windows.Forms.PictureBox()
        Me.ecm_ver_label = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.ecm_gb.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ecm_val_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ecm_table_panel.SuspendLayout()
        CType(Me.ecm_image_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.Controls.Add(Me.ecm_gb, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, -1)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.MinimumSize = New System.Drawing.Size(808, 163)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(808, 340)
        Me.TableLayoutPanel6.TabIndex = 140
        '
        'ecm_gb
        '
        Me.ecm_gb.AutoSize = True
        Me.ecm_gb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ecm_gb.BackColor = System.Drawing.Color.White
        Me.ecm_gb.Controls.Add(Me.btnECMSend)
        Me.ecm_gb.Controls.Add(Me.Panel8)
        Me.ecm_gb.Controls.Add(Me.btnECMGet)
        Me.ecm_gb.Controls.Add(Me.TableLayoutPanel1)
        Me.ecm_gb.Controls.Add(Me.ecm_table_panel)
        Me.ecm_gb.Location = New System.Drawing.Point(4, 4)
        Me.ecm_gb.MinimumSize = New System.Drawing.Size(800, 300)
        Me.ecm_gb.Name = "ecm_gb"
        Me.ecm_gb.Size = New System.Drawing.Size(800, 332)
        Me.ecm_gb.TabIndex = 227
        '
        'btnECMSend
        '
        Me.btnECMSend.BackColor = System.Drawing.Color.DimGray
        Me.btnECMSend.ButtonText = "Send"
        Me.btnECMSend.Location = New System.Drawing.Point(705, 11)
        Me.btnECMSend.Margin = New System.Windows.Forms.Padding(1)
        Me.btnECMSend.Name = "btnECMSend"
        Me.btnECMSend.Padding = New System.Windows.Forms.Padding(1)
        Me.btnECMSend.Size = New System.Drawing.Size(88, 26)
        Me.btnECMSend.TabIndex = 8
        '
        'Panel8
        '
        Me.Panel8.AutoSize = True
        Me.Panel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel8.Location = New System.Drawing.Point(15, 13)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(290, 32)
        Me.Panel8.TabIndex = 145
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.Label80, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ecm_int_button, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ecm_hex_button, 2, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(285, 27)
        Me.TableLayoutPanel5.TabIndex = 144
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(3, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(102, 27)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Show Value as: "
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label80.UseCompatibleTextRendering = True
        '
        'ecm_int_button
        '
        Me.ecm_int_button.AutoSize = True
        Me.ecm_int_button.Checked = True
        Me.ecm_int_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_int_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_int_button.Location = New System.Drawing.Point(111, 3)
        Me.ecm_int_button.Name = "ecm_int_button"
        Me.ecm_int_button.Size = New System.Drawing.Size(65, 21)
        Me.ecm_int_button.TabIndex = 0
        Me.ecm_int_button.TabStop = True
        Me.ecm_int_button.Text = "Integer"
        Me.ecm_int_button.UseCompatibleTextRendering = True
        Me.ecm_int_button.UseVisualStyleBackColor = True
        '
        'ecm_hex_button
        '
        Me.ecm_hex_button.AutoSize = True
        Me.ecm_hex_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_hex_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_hex_button.Location = New System.Drawing.Point(182, 3)
        Me.ecm_hex_button.Name = "ecm_hex_button"
        Me.ecm_hex_button.Size = New System.Drawing.Size(100, 21)
        Me.ecm_hex_button.TabIndex = 1
        Me.ecm_hex_button.TabStop = True
        Me.ecm_hex_button.Text = "Hexadecimal"
        Me.ecm_hex_button.UseCompatibleTextRendering = True
        Me.ecm_hex_button.UseVisualStyleBackColor = True
        '
        'btnECMGet
        '
        Me.btnECMGet.BackColor = System.Drawing.Color.DimGray
        Me.btnECMGet.ButtonText = "Get"
        Me.btnECMGet.Location = New System.Drawing.Point(615, 11)
        Me.btnECMGet.Margin = New System.Windows.Forms.Padding(1)
        Me.btnECMGet.Name = "btnECMGet"
        Me.btnECMGet.Padding = New System.Windows.Forms.Padding(1)
        Me.btnECMGet.Size = New System.Drawing.Size(88, 26)
        Me.btnECMGet.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.ecm_dev_box, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ecm_val_pull_down, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label81, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label86, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label82, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label83, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label84, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ecm_param_box, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ecm_io_num_box, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ecm_val_box, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(15, 59)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.47826!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.52174!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(782, 55)
        Me.TableLayoutPanel1.TabIndex = 136
        '
        'ecm_dev_box
        '
        Me.ecm_dev_box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_dev_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ecm_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_dev_box.FormattingEnabled = True
        Me.ecm_dev_box.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.ecm_dev_box.Location = New System.Drawing.Point(4, 27)
        Me.ecm_dev_box.Name = "ecm_dev_box"
        Me.ecm_dev_box.Size = New System.Drawing.Size(41, 24)
        Me.ecm_dev_box.TabIndex = 2
        '
        'ecm_val_pull_down
        '
        Me.ecm_val_pull_down.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_val_pull_down.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ecm_val_pull_down.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_val_pull_down.FormattingEnabled = True
        Me.ecm_val_pull_down.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.ecm_val_pull_down.Location = New System.Drawing.Point(563, 27)
        Me.ecm_val_pull_down.Name = "ecm_val_pull_down"
        Me.ecm_val_pull_down.Size = New System.Drawing.Size(215, 24)
        Me.ecm_val_pull_down.TabIndex = 6
        Me.ecm_val_pull_down.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(560, 1)
        Me.Label81.Margin = New System.Windows.Forms.Padding(0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(221, 22)
        Me.Label81.TabIndex = 139
        Me.Label81.Text = "Value"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label81.UseCompatibleTextRendering = True
        Me.Label81.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(404, 1)
        Me.Label86.Margin = New System.Windows.Forms.Padding(0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(155, 22)
        Me.Label86.TabIndex = 138
        Me.Label86.Text = "Value"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.UseCompatibleTextRendering = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(103, 1)
        Me.Label82.Margin = New System.Windows.Forms.Padding(0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(300, 22)
        Me.Label82.TabIndex = 137
        Me.Label82.Text = "Parameter"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label82.UseCompatibleTextRendering = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(49, 1)
        Me.Label83.Margin = New System.Windows.Forms.Padding(0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(53, 22)
        Me.Label83.TabIndex = 136
        Me.Label83.Text = "I/O Number"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.UseCompatibleTextRendering = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(1, 1)
        Me.Label84.Margin = New System.Windows.Forms.Padding(0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(47, 22)
        Me.Label84.TabIndex = 129
        Me.Label84.Text = "Device"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label84.UseCompatibleTextRendering = True
        '
        'ecm_param_box
        '
        Me.ecm_param_box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_param_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ecm_param_box.Enabled = False
        Me.ecm_param_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_param_box.FormattingEnabled = True
        Me.ecm_param_box.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.ecm_param_box.Location = New System.Drawing.Point(106, 27)
        Me.ecm_param_box.Name = "ecm_param_box"
        Me.ecm_param_box.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ecm_param_box.Size = New System.Drawing.Size(294, 24)
        Me.ecm_param_box.TabIndex = 4
        '
        'ecm_io_num_box
        '
        Me.ecm_io_num_box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_io_num_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ecm_io_num_box.Enabled = False
        Me.ecm_io_num_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_io_num_box.FormattingEnabled = True
        Me.ecm_io_num_box.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "9", "10", "11", "12", "13", "14"})
        Me.ecm_io_num_box.Location = New System.Drawing.Point(52, 27)
        Me.ecm_io_num_box.Name = "ecm_io_num_box"
        Me.ecm_io_num_box.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ecm_io_num_box.Size = New System.Drawing.Size(47, 24)
        Me.ecm_io_num_box.TabIndex = 3
        '
        'ecm_val_box
        '
        Me.ecm_val_box.Enabled = False
        Me.ecm_val_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_val_box.Location = New System.Drawing.Point(407, 27)
        Me.ecm_val_box.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.ecm_val_box.Name = "ecm_val_box"
        Me.ecm_val_box.Size = New System.Drawing.Size(149, 22)
        Me.ecm_val_box.TabIndex = 5
        '
        'ecm_table_panel
        '
        Me.ecm_table_panel.AutoSize = True
        Me.ecm_table_panel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ecm_table_panel.ColumnCount = 1
        Me.ecm_table_panel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ecm_table_panel.Controls.Add(Me.ecm_image_box, 0, 0)
        Me.ecm_table_panel.Controls.Add(Me.ecm_ver_label, 0, 1)
        Me.ecm_table_panel.Location = New System.Drawing.Point(15, 129)
        Me.ecm_table_panel.MinimumSize = New System.Drawing.Size(0, 200)
        Me.ecm_table_panel.Name = "ecm_table_panel"
        Me.ecm_table_panel.RowCount = 2
        Me.ecm_table_panel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.ecm_table_panel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.ecm_table_panel.Size = New System.Drawing.Size(7, 200)
        Me.ecm_table_panel.TabIndex = 143
        '
        'ecm_image_box
        '
        Me.ecm_image_box.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ecm_image_box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_image_box.Location = New System.Drawing.Point(3, 3)
        Me.ecm_image_box.Name = "ecm_image_box"
        Me.ecm_image_box.Size = New System.Drawing.Size(1, 1)
        Me.ecm_image_box.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ecm_image_box.TabIndex = 141
        Me.ecm_image_box.TabStop = False
        Me.ecm_image_box.Visible = False
        '
        'ecm_ver_label
        '
        Me.ecm_ver_label.AutoSize = True
        Me.ecm_ver_label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecm_ver_label.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecm_ver_label.ForeColor = System.Drawing.Color.Red
        Me.ecm_ver_label.Location = New System.Drawing.Point(3, 7)
        Me.ecm_ver_label.Name = "ecm_ver_label"
        Me.ecm_ver_label.Size = New System.Drawing.Size(1, 193)
        Me.ecm_ver_label.TabIndex = 142
        Me.ecm_ver_label.Visible = False
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DarkGray
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label1)
        Me.Panel24.Location = New System.Drawing.Point(46, 35)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(808, 30)
        Me.Panel24.TabIndex = 226
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Device Parameters"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel1.Location = New System.Drawing.Point(46, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(825, 357)
        Me.Panel1.TabIndex = 227
        '
        'PgDeviceParameters
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel24)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgDeviceParameters"
        Me.Size = New System.Drawing.Size(874, 425)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.ecm_gb.ResumeLayout(False)
        Me.ecm_gb.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ecm_val_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ecm_table_panel.ResumeLayout(False)
        Me.ecm_table_panel.PerformLayout()
        CType(Me.ecm_image_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents ecm_int_button As System.Windows.Forms.RadioButton
    Friend WithEvents ecm_hex_button As System.Windows.Forms.RadioButton
    Friend WithEvents ecm_table_panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ecm_image_box As System.Windows.Forms.PictureBox
    Friend WithEvents ecm_ver_label As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ecm_dev_box As System.Windows.Forms.ComboBox
    Friend WithEvents ecm_val_pull_down As System.Windows.Forms.ComboBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents ecm_param_box As System.Windows.Forms.ComboBox
    Friend WithEvents ecm_io_num_box As System.Windows.Forms.ComboBox
    Friend WithEvents ecm_val_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnECMSend As DX80_UCT.HighlightButton
    Friend WithEvents btnECMGet As DX80_UCT.HighlightButton
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ecm_gb As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
