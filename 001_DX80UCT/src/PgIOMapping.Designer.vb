Partial Class PgIOMapping
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgIOMapping))
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.dev_num_box = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lblDfOut8 = New System.Windows.Forms.Label()
        Me.lblSpan8 = New System.Windows.Forms.Label()
        Me.lblDfOut1 = New System.Windows.Forms.Label()
        Me.lblDfOut7 = New System.Windows.Forms.Label()
        Me.lblNull8 = New System.Windows.Forms.Label()
        Me.lblDfOut2 = New System.Windows.Forms.Label()
        Me.arrow_8 = New System.Windows.Forms.PictureBox()
        Me.arrow_7 = New System.Windows.Forms.PictureBox()
        Me.arrow_6 = New System.Windows.Forms.PictureBox()
        Me.arrow_5 = New System.Windows.Forms.PictureBox()
        Me.arrow_4 = New System.Windows.Forms.PictureBox()
        Me.arrow_3 = New System.Windows.Forms.PictureBox()
        Me.arrow_2 = New System.Windows.Forms.PictureBox()
        Me.lblSpan1 = New System.Windows.Forms.Label()
        Me.lblDfOut6 = New System.Windows.Forms.Label()
        Me.lblSpan7 = New System.Windows.Forms.Label()
        Me.lblDfOut3 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.lblDfOut5 = New System.Windows.Forms.Label()
        Me.lblSpan2 = New System.Windows.Forms.Label()
        Me.lblDfOut4 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.lblSpan6 = New System.Windows.Forms.Label()
        Me.lblNull7 = New System.Windows.Forms.Label()
        Me.lblSpan3 = New System.Windows.Forms.Label()
        Me.df_check_box_7 = New System.Windows.Forms.CheckBox()
        Me.lblSpan5 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblSpan4 = New System.Windows.Forms.Label()
        Me.df_output_7 = New System.Windows.Forms.NumericUpDown()
        Me.lblNull6 = New System.Windows.Forms.Label()
        Me.dest_io_8 = New System.Windows.Forms.ComboBox()
        Me.dest_io_7 = New System.Windows.Forms.ComboBox()
        Me.dest_io_6 = New System.Windows.Forms.ComboBox()
        Me.dest_io_5 = New System.Windows.Forms.ComboBox()
        Me.dest_io_4 = New System.Windows.Forms.ComboBox()
        Me.dest_io_3 = New System.Windows.Forms.ComboBox()
        Me.dest_io_2 = New System.Windows.Forms.ComboBox()
        Me.df_check_box_6 = New System.Windows.Forms.CheckBox()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.lblNull5 = New System.Windows.Forms.Label()
        Me.df_output_6 = New System.Windows.Forms.NumericUpDown()
        Me.lblNull4 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.lblSourceUnits8 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.df_check_box_5 = New System.Windows.Forms.CheckBox()
        Me.lblSourceUnits1 = New System.Windows.Forms.Label()
        Me.df_check_box_4 = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.df_check_box_3 = New System.Windows.Forms.CheckBox()
        Me.lblSourceUnits7 = New System.Windows.Forms.Label()
        Me.df_check_box_2 = New System.Windows.Forms.CheckBox()
        Me.df_output_5 = New System.Windows.Forms.NumericUpDown()
        Me.df_check_box_1 = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.df_check_box_0 = New System.Windows.Forms.CheckBox()
        Me.df_output_4 = New System.Windows.Forms.NumericUpDown()
        Me.lblSourceUnits2 = New System.Windows.Forms.Label()
        Me.df_output_3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.df_output_2 = New System.Windows.Forms.NumericUpDown()
        Me.lblSourceUnits6 = New System.Windows.Forms.Label()
        Me.df_output_1 = New System.Windows.Forms.NumericUpDown()
        Me.lblSourceDevNum8 = New System.Windows.Forms.Label()
        Me.df_output_0 = New System.Windows.Forms.NumericUpDown()
        Me.lblSourceUnits3 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum7 = New System.Windows.Forms.Label()
        Me.lblSourceUnits5 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum6 = New System.Windows.Forms.Label()
        Me.lblSourceUnits4 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum5 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum1 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum4 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum2 = New System.Windows.Forms.Label()
        Me.lblSourceDevNum3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dest_devnum_1 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_2 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_3 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_4 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_5 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_6 = New System.Windows.Forms.ComboBox()
        Me.arrow_1 = New System.Windows.Forms.PictureBox()
        Me.dest_devnum_7 = New System.Windows.Forms.ComboBox()
        Me.dest_devnum_8 = New System.Windows.Forms.ComboBox()
        Me.dest_io_1 = New System.Windows.Forms.ComboBox()
        Me.dest_span_1 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_2 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_3 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_4 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_5 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_6 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_7 = New System.Windows.Forms.NumericUpDown()
        Me.dest_span_8 = New System.Windows.Forms.NumericUpDown()
        Me.dest_units_1 = New System.Windows.Forms.ComboBox()
        Me.dest_units_2 = New System.Windows.Forms.ComboBox()
        Me.dest_units_3 = New System.Windows.Forms.ComboBox()
        Me.dest_units_4 = New System.Windows.Forms.ComboBox()
        Me.dest_units_5 = New System.Windows.Forms.ComboBox()
        Me.dest_units_6 = New System.Windows.Forms.ComboBox()
        Me.dest_null_8 = New System.Windows.Forms.NumericUpDown()
        Me.dest_units_7 = New System.Windows.Forms.ComboBox()
        Me.dest_null_7 = New System.Windows.Forms.NumericUpDown()
        Me.dest_units_8 = New System.Windows.Forms.ComboBox()
        Me.dest_null_6 = New System.Windows.Forms.NumericUpDown()
        Me.dest_null_1 = New System.Windows.Forms.NumericUpDown()
        Me.dest_null_5 = New System.Windows.Forms.NumericUpDown()
        Me.dest_null_2 = New System.Windows.Forms.NumericUpDown()
        Me.dest_null_4 = New System.Windows.Forms.NumericUpDown()
        Me.dest_null_3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnSendIOLinking = New DX80_UCT.HighlightButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel26.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.arrow_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.df_output_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df_output_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_span_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dest_null_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Silver
        Me.Panel25.Location = New System.Drawing.Point(189, 94)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1, 84)
        Me.Panel25.TabIndex = 226
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.DarkGray
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label2)
        Me.Panel26.Location = New System.Drawing.Point(189, 94)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(721, 38)
        Me.Panel26.TabIndex = 227
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(96, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Destination"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DarkGray
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.dev_num_box)
        Me.Panel24.Controls.Add(Me.Label1)
        Me.Panel24.Location = New System.Drawing.Point(12, 94)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(177, 38)
        Me.Panel24.TabIndex = 225
        '
        'dev_num_box
        '
        Me.dev_num_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dev_num_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_num_box.FormattingEnabled = True
        Me.dev_num_box.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dev_num_box.Location = New System.Drawing.Point(71, 8)
        Me.dev_num_box.Name = "dev_num_box"
        Me.dev_num_box.Size = New System.Drawing.Size(92, 24)
        Me.dev_num_box.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.DarkGray
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Source"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.lblDfOut8)
        Me.Panel10.Controls.Add(Me.lblSpan8)
        Me.Panel10.Controls.Add(Me.lblDfOut1)
        Me.Panel10.Controls.Add(Me.lblDfOut7)
        Me.Panel10.Controls.Add(Me.lblNull8)
        Me.Panel10.Controls.Add(Me.lblDfOut2)
        Me.Panel10.Controls.Add(Me.arrow_8)
        Me.Panel10.Controls.Add(Me.arrow_7)
        Me.Panel10.Controls.Add(Me.arrow_6)
        Me.Panel10.Controls.Add(Me.arrow_5)
        Me.Panel10.Controls.Add(Me.arrow_4)
        Me.Panel10.Controls.Add(Me.arrow_3)
        Me.Panel10.Controls.Add(Me.arrow_2)
        Me.Panel10.Controls.Add(Me.lblSpan1)
        Me.Panel10.Controls.Add(Me.lblDfOut6)
        Me.Panel10.Controls.Add(Me.lblSpan7)
        Me.Panel10.Controls.Add(Me.lblDfOut3)
        Me.Panel10.Controls.Add(Me.Panel21)
        Me.Panel10.Controls.Add(Me.lblDfOut5)
        Me.Panel10.Controls.Add(Me.lblSpan2)
        Me.Panel10.Controls.Add(Me.lblDfOut4)
        Me.Panel10.Controls.Add(Me.lblNull1)
        Me.Panel10.Controls.Add(Me.lblSpan6)
        Me.Panel10.Controls.Add(Me.lblNull7)
        Me.Panel10.Controls.Add(Me.lblSpan3)
        Me.Panel10.Controls.Add(Me.df_check_box_7)
        Me.Panel10.Controls.Add(Me.lblSpan5)
        Me.Panel10.Controls.Add(Me.lblNull2)
        Me.Panel10.Controls.Add(Me.lblSpan4)
        Me.Panel10.Controls.Add(Me.df_output_7)
        Me.Panel10.Controls.Add(Me.lblNull6)
        Me.Panel10.Controls.Add(Me.dest_io_8)
        Me.Panel10.Controls.Add(Me.dest_io_7)
        Me.Panel10.Controls.Add(Me.dest_io_6)
        Me.Panel10.Controls.Add(Me.dest_io_5)
        Me.Panel10.Controls.Add(Me.dest_io_4)
        Me.Panel10.Controls.Add(Me.dest_io_3)
        Me.Panel10.Controls.Add(Me.dest_io_2)
        Me.Panel10.Controls.Add(Me.df_check_box_6)
        Me.Panel10.Controls.Add(Me.lblNull3)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Controls.Add(Me.lblNull5)
        Me.Panel10.Controls.Add(Me.df_output_6)
        Me.Panel10.Controls.Add(Me.lblNull4)
        Me.Panel10.Controls.Add(Me.Panel20)
        Me.Panel10.Controls.Add(Me.lblSourceUnits8)
        Me.Panel10.Controls.Add(Me.Panel19)
        Me.Panel10.Controls.Add(Me.df_check_box_5)
        Me.Panel10.Controls.Add(Me.lblSourceUnits1)
        Me.Panel10.Controls.Add(Me.df_check_box_4)
        Me.Panel10.Controls.Add(Me.Panel18)
        Me.Panel10.Controls.Add(Me.df_check_box_3)
        Me.Panel10.Controls.Add(Me.lblSourceUnits7)
        Me.Panel10.Controls.Add(Me.df_check_box_2)
        Me.Panel10.Controls.Add(Me.df_output_5)
        Me.Panel10.Controls.Add(Me.df_check_box_1)
        Me.Panel10.Controls.Add(Me.Panel16)
        Me.Panel10.Controls.Add(Me.df_check_box_0)
        Me.Panel10.Controls.Add(Me.df_output_4)
        Me.Panel10.Controls.Add(Me.lblSourceUnits2)
        Me.Panel10.Controls.Add(Me.df_output_3)
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.df_output_2)
        Me.Panel10.Controls.Add(Me.lblSourceUnits6)
        Me.Panel10.Controls.Add(Me.df_output_1)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum8)
        Me.Panel10.Controls.Add(Me.df_output_0)
        Me.Panel10.Controls.Add(Me.lblSourceUnits3)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum7)
        Me.Panel10.Controls.Add(Me.lblSourceUnits5)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum6)
        Me.Panel10.Controls.Add(Me.lblSourceUnits4)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum5)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum1)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum4)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum2)
        Me.Panel10.Controls.Add(Me.lblSourceDevNum3)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Controls.Add(Me.dest_devnum_1)
        Me.Panel10.Controls.Add(Me.dest_devnum_2)
        Me.Panel10.Controls.Add(Me.dest_devnum_3)
        Me.Panel10.Controls.Add(Me.dest_devnum_4)
        Me.Panel10.Controls.Add(Me.dest_devnum_5)
        Me.Panel10.Controls.Add(Me.dest_devnum_6)
        Me.Panel10.Controls.Add(Me.arrow_1)
        Me.Panel10.Controls.Add(Me.dest_devnum_7)
        Me.Panel10.Controls.Add(Me.dest_devnum_8)
        Me.Panel10.Controls.Add(Me.dest_io_1)
        Me.Panel10.Controls.Add(Me.dest_span_1)
        Me.Panel10.Controls.Add(Me.dest_span_2)
        Me.Panel10.Controls.Add(Me.dest_span_3)
        Me.Panel10.Controls.Add(Me.dest_span_4)
        Me.Panel10.Controls.Add(Me.dest_span_5)
        Me.Panel10.Controls.Add(Me.dest_span_6)
        Me.Panel10.Controls.Add(Me.dest_span_7)
        Me.Panel10.Controls.Add(Me.dest_span_8)
        Me.Panel10.Controls.Add(Me.dest_units_1)
        Me.Panel10.Controls.Add(Me.dest_units_2)
        Me.Panel10.Controls.Add(Me.dest_units_3)
        Me.Panel10.Controls.Add(Me.dest_units_4)
        Me.Panel10.Controls.Add(Me.dest_units_5)
        Me.Panel10.Controls.Add(Me.dest_units_6)
        Me.Panel10.Controls.Add(Me.dest_null_8)
        Me.Panel10.Controls.Add(Me.dest_units_7)
        Me.Panel10.Controls.Add(Me.dest_null_7)
        Me.Panel10.Controls.Add(Me.dest_units_8)
        Me.Panel10.Controls.Add(Me.dest_null_6)
        Me.Panel10.Controls.Add(Me.dest_null_1)
        Me.Panel10.Controls.Add(Me.dest_null_5)
        Me.Panel10.Controls.Add(Me.dest_null_2)
        Me.Panel10.Controls.Add(Me.dest_null_4)
        Me.Panel10.Controls.Add(Me.dest_null_3)
        Me.Panel10.Location = New System.Drawing.Point(12, 177)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(898, 256)
        Me.Panel10.TabIndex = 223
        '
        'lblDfOut8
        '
        Me.lblDfOut8.AutoSize = True
        Me.lblDfOut8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut8.Location = New System.Drawing.Point(815, 233)
        Me.lblDfOut8.Name = "lblDfOut8"
        Me.lblDfOut8.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut8.TabIndex = 238
        Me.lblDfOut8.Text = "---"
        Me.lblDfOut8.UseCompatibleTextRendering = True
        '
        'lblSpan8
        '
        Me.lblSpan8.AutoSize = True
        Me.lblSpan8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan8.Location = New System.Drawing.Point(703, 233)
        Me.lblSpan8.Name = "lblSpan8"
        Me.lblSpan8.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan8.TabIndex = 238
        Me.lblSpan8.Text = "---"
        Me.lblSpan8.UseCompatibleTextRendering = True
        '
        'lblDfOut1
        '
        Me.lblDfOut1.AutoSize = True
        Me.lblDfOut1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut1.Location = New System.Drawing.Point(815, 9)
        Me.lblDfOut1.Name = "lblDfOut1"
        Me.lblDfOut1.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut1.TabIndex = 231
        Me.lblDfOut1.Text = "---"
        Me.lblDfOut1.UseCompatibleTextRendering = True
        '
        'lblDfOut7
        '
        Me.lblDfOut7.AutoSize = True
        Me.lblDfOut7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut7.Location = New System.Drawing.Point(815, 201)
        Me.lblDfOut7.Name = "lblDfOut7"
        Me.lblDfOut7.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut7.TabIndex = 237
        Me.lblDfOut7.Text = "---"
        Me.lblDfOut7.UseCompatibleTextRendering = True
        '
        'lblNull8
        '
        Me.lblNull8.AutoSize = True
        Me.lblNull8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull8.Location = New System.Drawing.Point(590, 232)
        Me.lblNull8.Name = "lblNull8"
        Me.lblNull8.Size = New System.Drawing.Size(18, 20)
        Me.lblNull8.TabIndex = 230
        Me.lblNull8.Text = "---"
        Me.lblNull8.UseCompatibleTextRendering = True
        '
        'lblDfOut2
        '
        Me.lblDfOut2.AutoSize = True
        Me.lblDfOut2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut2.Location = New System.Drawing.Point(815, 42)
        Me.lblDfOut2.Name = "lblDfOut2"
        Me.lblDfOut2.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut2.TabIndex = 232
        Me.lblDfOut2.Text = "---"
        Me.lblDfOut2.UseCompatibleTextRendering = True
        '
        'arrow_8
        '
        Me.arrow_8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_8.Image = CType(resources.GetObject("arrow_8.Image"), System.Drawing.Image)
        Me.arrow_8.Location = New System.Drawing.Point(184, 231)
        Me.arrow_8.Name = "arrow_8"
        Me.arrow_8.Size = New System.Drawing.Size(78, 20)
        Me.arrow_8.TabIndex = 127
        Me.arrow_8.TabStop = False
        '
        'arrow_7
        '
        Me.arrow_7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_7.Image = CType(resources.GetObject("arrow_7.Image"), System.Drawing.Image)
        Me.arrow_7.Location = New System.Drawing.Point(184, 199)
        Me.arrow_7.Name = "arrow_7"
        Me.arrow_7.Size = New System.Drawing.Size(78, 20)
        Me.arrow_7.TabIndex = 128
        Me.arrow_7.TabStop = False
        '
        'arrow_6
        '
        Me.arrow_6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_6.Image = CType(resources.GetObject("arrow_6.Image"), System.Drawing.Image)
        Me.arrow_6.Location = New System.Drawing.Point(184, 167)
        Me.arrow_6.Name = "arrow_6"
        Me.arrow_6.Size = New System.Drawing.Size(78, 20)
        Me.arrow_6.TabIndex = 129
        Me.arrow_6.TabStop = False
        '
        'arrow_5
        '
        Me.arrow_5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_5.Image = CType(resources.GetObject("arrow_5.Image"), System.Drawing.Image)
        Me.arrow_5.Location = New System.Drawing.Point(184, 135)
        Me.arrow_5.Name = "arrow_5"
        Me.arrow_5.Size = New System.Drawing.Size(78, 20)
        Me.arrow_5.TabIndex = 130
        Me.arrow_5.TabStop = False
        '
        'arrow_4
        '
        Me.arrow_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_4.Image = CType(resources.GetObject("arrow_4.Image"), System.Drawing.Image)
        Me.arrow_4.Location = New System.Drawing.Point(184, 103)
        Me.arrow_4.Name = "arrow_4"
        Me.arrow_4.Size = New System.Drawing.Size(78, 20)
        Me.arrow_4.TabIndex = 131
        Me.arrow_4.TabStop = False
        '
        'arrow_3
        '
        Me.arrow_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_3.Image = CType(resources.GetObject("arrow_3.Image"), System.Drawing.Image)
        Me.arrow_3.Location = New System.Drawing.Point(184, 70)
        Me.arrow_3.Name = "arrow_3"
        Me.arrow_3.Size = New System.Drawing.Size(78, 20)
        Me.arrow_3.TabIndex = 132
        Me.arrow_3.TabStop = False
        '
        'arrow_2
        '
        Me.arrow_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_2.Image = CType(resources.GetObject("arrow_2.Image"), System.Drawing.Image)
        Me.arrow_2.Location = New System.Drawing.Point(184, 39)
        Me.arrow_2.Name = "arrow_2"
        Me.arrow_2.Size = New System.Drawing.Size(78, 20)
        Me.arrow_2.TabIndex = 133
        Me.arrow_2.TabStop = False
        '
        'lblSpan1
        '
        Me.lblSpan1.AutoSize = True
        Me.lblSpan1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan1.Location = New System.Drawing.Point(703, 9)
        Me.lblSpan1.Name = "lblSpan1"
        Me.lblSpan1.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan1.TabIndex = 231
        Me.lblSpan1.Text = "---"
        Me.lblSpan1.UseCompatibleTextRendering = True
        '
        'lblDfOut6
        '
        Me.lblDfOut6.AutoSize = True
        Me.lblDfOut6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut6.Location = New System.Drawing.Point(815, 169)
        Me.lblDfOut6.Name = "lblDfOut6"
        Me.lblDfOut6.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut6.TabIndex = 236
        Me.lblDfOut6.Text = "---"
        Me.lblDfOut6.UseCompatibleTextRendering = True
        '
        'lblSpan7
        '
        Me.lblSpan7.AutoSize = True
        Me.lblSpan7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan7.Location = New System.Drawing.Point(703, 201)
        Me.lblSpan7.Name = "lblSpan7"
        Me.lblSpan7.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan7.TabIndex = 237
        Me.lblSpan7.Text = "---"
        Me.lblSpan7.UseCompatibleTextRendering = True
        '
        'lblDfOut3
        '
        Me.lblDfOut3.AutoSize = True
        Me.lblDfOut3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut3.Location = New System.Drawing.Point(815, 74)
        Me.lblDfOut3.Name = "lblDfOut3"
        Me.lblDfOut3.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut3.TabIndex = 233
        Me.lblDfOut3.Text = "---"
        Me.lblDfOut3.UseCompatibleTextRendering = True
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.DimGray
        Me.Panel21.Location = New System.Drawing.Point(0, 224)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(898, 1)
        Me.Panel21.TabIndex = 221
        '
        'lblDfOut5
        '
        Me.lblDfOut5.AutoSize = True
        Me.lblDfOut5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut5.Location = New System.Drawing.Point(815, 137)
        Me.lblDfOut5.Name = "lblDfOut5"
        Me.lblDfOut5.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut5.TabIndex = 235
        Me.lblDfOut5.Text = "---"
        Me.lblDfOut5.UseCompatibleTextRendering = True
        '
        'lblSpan2
        '
        Me.lblSpan2.AutoSize = True
        Me.lblSpan2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan2.Location = New System.Drawing.Point(703, 42)
        Me.lblSpan2.Name = "lblSpan2"
        Me.lblSpan2.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan2.TabIndex = 232
        Me.lblSpan2.Text = "---"
        Me.lblSpan2.UseCompatibleTextRendering = True
        '
        'lblDfOut4
        '
        Me.lblDfOut4.AutoSize = True
        Me.lblDfOut4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDfOut4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDfOut4.Location = New System.Drawing.Point(815, 105)
        Me.lblDfOut4.Name = "lblDfOut4"
        Me.lblDfOut4.Size = New System.Drawing.Size(18, 20)
        Me.lblDfOut4.TabIndex = 234
        Me.lblDfOut4.Text = "---"
        Me.lblDfOut4.UseCompatibleTextRendering = True
        '
        'lblNull1
        '
        Me.lblNull1.AutoSize = True
        Me.lblNull1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull1.Location = New System.Drawing.Point(590, 8)
        Me.lblNull1.Name = "lblNull1"
        Me.lblNull1.Size = New System.Drawing.Size(18, 20)
        Me.lblNull1.TabIndex = 223
        Me.lblNull1.Text = "---"
        Me.lblNull1.UseCompatibleTextRendering = True
        '
        'lblSpan6
        '
        Me.lblSpan6.AutoSize = True
        Me.lblSpan6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan6.Location = New System.Drawing.Point(703, 169)
        Me.lblSpan6.Name = "lblSpan6"
        Me.lblSpan6.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan6.TabIndex = 236
        Me.lblSpan6.Text = "---"
        Me.lblSpan6.UseCompatibleTextRendering = True
        '
        'lblNull7
        '
        Me.lblNull7.AutoSize = True
        Me.lblNull7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull7.Location = New System.Drawing.Point(590, 200)
        Me.lblNull7.Name = "lblNull7"
        Me.lblNull7.Size = New System.Drawing.Size(18, 20)
        Me.lblNull7.TabIndex = 229
        Me.lblNull7.Text = "---"
        Me.lblNull7.UseCompatibleTextRendering = True
        '
        'lblSpan3
        '
        Me.lblSpan3.AutoSize = True
        Me.lblSpan3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan3.Location = New System.Drawing.Point(703, 74)
        Me.lblSpan3.Name = "lblSpan3"
        Me.lblSpan3.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan3.TabIndex = 233
        Me.lblSpan3.Text = "---"
        Me.lblSpan3.UseCompatibleTextRendering = True
        '
        'df_check_box_7
        '
        Me.df_check_box_7.AutoSize = True
        Me.df_check_box_7.Location = New System.Drawing.Point(867, 234)
        Me.df_check_box_7.Name = "df_check_box_7"
        Me.df_check_box_7.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_7.TabIndex = 56
        Me.df_check_box_7.UseVisualStyleBackColor = True
        '
        'lblSpan5
        '
        Me.lblSpan5.AutoSize = True
        Me.lblSpan5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan5.Location = New System.Drawing.Point(703, 137)
        Me.lblSpan5.Name = "lblSpan5"
        Me.lblSpan5.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan5.TabIndex = 235
        Me.lblSpan5.Text = "---"
        Me.lblSpan5.UseCompatibleTextRendering = True
        '
        'lblNull2
        '
        Me.lblNull2.AutoSize = True
        Me.lblNull2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull2.Location = New System.Drawing.Point(590, 41)
        Me.lblNull2.Name = "lblNull2"
        Me.lblNull2.Size = New System.Drawing.Size(18, 20)
        Me.lblNull2.TabIndex = 224
        Me.lblNull2.Text = "---"
        Me.lblNull2.UseCompatibleTextRendering = True
        '
        'lblSpan4
        '
        Me.lblSpan4.AutoSize = True
        Me.lblSpan4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSpan4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSpan4.Location = New System.Drawing.Point(703, 105)
        Me.lblSpan4.Name = "lblSpan4"
        Me.lblSpan4.Size = New System.Drawing.Size(18, 20)
        Me.lblSpan4.TabIndex = 234
        Me.lblSpan4.Text = "---"
        Me.lblSpan4.UseCompatibleTextRendering = True
        '
        'df_output_7
        '
        Me.df_output_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_7.Location = New System.Drawing.Point(749, 230)
        Me.df_output_7.Name = "df_output_7"
        Me.df_output_7.Size = New System.Drawing.Size(63, 22)
        Me.df_output_7.TabIndex = 55
        '
        'lblNull6
        '
        Me.lblNull6.AutoSize = True
        Me.lblNull6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull6.Location = New System.Drawing.Point(590, 168)
        Me.lblNull6.Name = "lblNull6"
        Me.lblNull6.Size = New System.Drawing.Size(18, 20)
        Me.lblNull6.TabIndex = 228
        Me.lblNull6.Text = "---"
        Me.lblNull6.UseCompatibleTextRendering = True
        '
        'dest_io_8
        '
        Me.dest_io_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_8.FormattingEnabled = True
        Me.dest_io_8.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_8.Location = New System.Drawing.Point(353, 228)
        Me.dest_io_8.Name = "dest_io_8"
        Me.dest_io_8.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_8.TabIndex = 51
        '
        'dest_io_7
        '
        Me.dest_io_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_7.FormattingEnabled = True
        Me.dest_io_7.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_7.Location = New System.Drawing.Point(353, 197)
        Me.dest_io_7.Name = "dest_io_7"
        Me.dest_io_7.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_7.TabIndex = 44
        '
        'dest_io_6
        '
        Me.dest_io_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_6.FormattingEnabled = True
        Me.dest_io_6.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_6.Location = New System.Drawing.Point(353, 165)
        Me.dest_io_6.Name = "dest_io_6"
        Me.dest_io_6.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_6.TabIndex = 37
        '
        'dest_io_5
        '
        Me.dest_io_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_5.FormattingEnabled = True
        Me.dest_io_5.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_5.Location = New System.Drawing.Point(353, 133)
        Me.dest_io_5.Name = "dest_io_5"
        Me.dest_io_5.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_5.TabIndex = 30
        '
        'dest_io_4
        '
        Me.dest_io_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_4.FormattingEnabled = True
        Me.dest_io_4.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_4.Location = New System.Drawing.Point(353, 102)
        Me.dest_io_4.Name = "dest_io_4"
        Me.dest_io_4.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_4.TabIndex = 23
        '
        'dest_io_3
        '
        Me.dest_io_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_3.FormattingEnabled = True
        Me.dest_io_3.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_3.Location = New System.Drawing.Point(353, 69)
        Me.dest_io_3.Name = "dest_io_3"
        Me.dest_io_3.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_3.TabIndex = 16
        '
        'dest_io_2
        '
        Me.dest_io_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_2.FormattingEnabled = True
        Me.dest_io_2.ItemHeight = 16
        Me.dest_io_2.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_2.Location = New System.Drawing.Point(353, 37)
        Me.dest_io_2.Name = "dest_io_2"
        Me.dest_io_2.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_2.TabIndex = 9
        '
        'df_check_box_6
        '
        Me.df_check_box_6.AutoSize = True
        Me.df_check_box_6.Location = New System.Drawing.Point(867, 202)
        Me.df_check_box_6.Name = "df_check_box_6"
        Me.df_check_box_6.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_6.TabIndex = 49
        Me.df_check_box_6.UseVisualStyleBackColor = True
        '
        'lblNull3
        '
        Me.lblNull3.AutoSize = True
        Me.lblNull3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull3.Location = New System.Drawing.Point(590, 73)
        Me.lblNull3.Name = "lblNull3"
        Me.lblNull3.Size = New System.Drawing.Size(18, 20)
        Me.lblNull3.TabIndex = 225
        Me.lblNull3.Text = "---"
        Me.lblNull3.UseCompatibleTextRendering = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.DimGray
        Me.Panel13.Controls.Add(Me.Panel22)
        Me.Panel13.Location = New System.Drawing.Point(0, 32)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(898, 1)
        Me.Panel13.TabIndex = 215
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.DimGray
        Me.Panel22.Location = New System.Drawing.Point(6, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(898, 1)
        Me.Panel22.TabIndex = 215
        '
        'lblNull5
        '
        Me.lblNull5.AutoSize = True
        Me.lblNull5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull5.Location = New System.Drawing.Point(590, 136)
        Me.lblNull5.Name = "lblNull5"
        Me.lblNull5.Size = New System.Drawing.Size(18, 20)
        Me.lblNull5.TabIndex = 227
        Me.lblNull5.Text = "---"
        Me.lblNull5.UseCompatibleTextRendering = True
        '
        'df_output_6
        '
        Me.df_output_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_6.Location = New System.Drawing.Point(749, 198)
        Me.df_output_6.Name = "df_output_6"
        Me.df_output_6.Size = New System.Drawing.Size(63, 22)
        Me.df_output_6.TabIndex = 48
        '
        'lblNull4
        '
        Me.lblNull4.AutoSize = True
        Me.lblNull4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNull4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNull4.Location = New System.Drawing.Point(590, 104)
        Me.lblNull4.Name = "lblNull4"
        Me.lblNull4.Size = New System.Drawing.Size(18, 20)
        Me.lblNull4.TabIndex = 226
        Me.lblNull4.Text = "---"
        Me.lblNull4.UseCompatibleTextRendering = True
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.DimGray
        Me.Panel20.Location = New System.Drawing.Point(0, 192)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(898, 1)
        Me.Panel20.TabIndex = 220
        '
        'lblSourceUnits8
        '
        Me.lblSourceUnits8.AutoSize = True
        Me.lblSourceUnits8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits8.Location = New System.Drawing.Point(97, 232)
        Me.lblSourceUnits8.Name = "lblSourceUnits8"
        Me.lblSourceUnits8.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits8.TabIndex = 222
        Me.lblSourceUnits8.Text = "---"
        Me.lblSourceUnits8.UseCompatibleTextRendering = True
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.DimGray
        Me.Panel19.Location = New System.Drawing.Point(0, 160)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(898, 1)
        Me.Panel19.TabIndex = 219
        '
        'df_check_box_5
        '
        Me.df_check_box_5.AutoSize = True
        Me.df_check_box_5.Location = New System.Drawing.Point(867, 170)
        Me.df_check_box_5.Name = "df_check_box_5"
        Me.df_check_box_5.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_5.TabIndex = 42
        Me.df_check_box_5.UseVisualStyleBackColor = True
        '
        'lblSourceUnits1
        '
        Me.lblSourceUnits1.AutoSize = True
        Me.lblSourceUnits1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits1.Location = New System.Drawing.Point(97, 8)
        Me.lblSourceUnits1.Name = "lblSourceUnits1"
        Me.lblSourceUnits1.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits1.TabIndex = 215
        Me.lblSourceUnits1.Text = "---"
        Me.lblSourceUnits1.UseCompatibleTextRendering = True
        '
        'df_check_box_4
        '
        Me.df_check_box_4.AutoSize = True
        Me.df_check_box_4.Location = New System.Drawing.Point(867, 138)
        Me.df_check_box_4.Name = "df_check_box_4"
        Me.df_check_box_4.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_4.TabIndex = 35
        Me.df_check_box_4.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.DimGray
        Me.Panel18.Location = New System.Drawing.Point(0, 128)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(898, 1)
        Me.Panel18.TabIndex = 218
        '
        'df_check_box_3
        '
        Me.df_check_box_3.AutoSize = True
        Me.df_check_box_3.Location = New System.Drawing.Point(867, 107)
        Me.df_check_box_3.Name = "df_check_box_3"
        Me.df_check_box_3.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_3.TabIndex = 28
        Me.df_check_box_3.UseVisualStyleBackColor = True
        '
        'lblSourceUnits7
        '
        Me.lblSourceUnits7.AutoSize = True
        Me.lblSourceUnits7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits7.Location = New System.Drawing.Point(97, 200)
        Me.lblSourceUnits7.Name = "lblSourceUnits7"
        Me.lblSourceUnits7.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits7.TabIndex = 221
        Me.lblSourceUnits7.Text = "---"
        Me.lblSourceUnits7.UseCompatibleTextRendering = True
        '
        'df_check_box_2
        '
        Me.df_check_box_2.AutoSize = True
        Me.df_check_box_2.Location = New System.Drawing.Point(867, 75)
        Me.df_check_box_2.Name = "df_check_box_2"
        Me.df_check_box_2.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_2.TabIndex = 21
        Me.df_check_box_2.UseVisualStyleBackColor = True
        '
        'df_output_5
        '
        Me.df_output_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_5.Location = New System.Drawing.Point(749, 166)
        Me.df_output_5.Name = "df_output_5"
        Me.df_output_5.Size = New System.Drawing.Size(63, 22)
        Me.df_output_5.TabIndex = 41
        '
        'df_check_box_1
        '
        Me.df_check_box_1.AutoSize = True
        Me.df_check_box_1.Location = New System.Drawing.Point(867, 42)
        Me.df_check_box_1.Name = "df_check_box_1"
        Me.df_check_box_1.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_1.TabIndex = 14
        Me.df_check_box_1.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.DimGray
        Me.Panel16.Location = New System.Drawing.Point(0, 96)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(898, 1)
        Me.Panel16.TabIndex = 217
        '
        'df_check_box_0
        '
        Me.df_check_box_0.AutoSize = True
        Me.df_check_box_0.Location = New System.Drawing.Point(867, 9)
        Me.df_check_box_0.Name = "df_check_box_0"
        Me.df_check_box_0.Size = New System.Drawing.Size(15, 14)
        Me.df_check_box_0.TabIndex = 7
        Me.df_check_box_0.UseVisualStyleBackColor = True
        '
        'df_output_4
        '
        Me.df_output_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_4.Location = New System.Drawing.Point(749, 134)
        Me.df_output_4.Name = "df_output_4"
        Me.df_output_4.Size = New System.Drawing.Size(63, 22)
        Me.df_output_4.TabIndex = 34
        '
        'lblSourceUnits2
        '
        Me.lblSourceUnits2.AutoSize = True
        Me.lblSourceUnits2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits2.Location = New System.Drawing.Point(97, 41)
        Me.lblSourceUnits2.Name = "lblSourceUnits2"
        Me.lblSourceUnits2.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits2.TabIndex = 216
        Me.lblSourceUnits2.Text = "---"
        Me.lblSourceUnits2.UseCompatibleTextRendering = True
        '
        'df_output_3
        '
        Me.df_output_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_3.Location = New System.Drawing.Point(749, 102)
        Me.df_output_3.Name = "df_output_3"
        Me.df_output_3.Size = New System.Drawing.Size(63, 22)
        Me.df_output_3.TabIndex = 27
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DimGray
        Me.Panel14.Location = New System.Drawing.Point(0, 64)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(898, 1)
        Me.Panel14.TabIndex = 216
        '
        'df_output_2
        '
        Me.df_output_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_2.Location = New System.Drawing.Point(749, 70)
        Me.df_output_2.Name = "df_output_2"
        Me.df_output_2.Size = New System.Drawing.Size(63, 22)
        Me.df_output_2.TabIndex = 20
        '
        'lblSourceUnits6
        '
        Me.lblSourceUnits6.AutoSize = True
        Me.lblSourceUnits6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits6.Location = New System.Drawing.Point(97, 168)
        Me.lblSourceUnits6.Name = "lblSourceUnits6"
        Me.lblSourceUnits6.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits6.TabIndex = 220
        Me.lblSourceUnits6.Text = "---"
        Me.lblSourceUnits6.UseCompatibleTextRendering = True
        '
        'df_output_1
        '
        Me.df_output_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_1.Location = New System.Drawing.Point(749, 38)
        Me.df_output_1.Name = "df_output_1"
        Me.df_output_1.Size = New System.Drawing.Size(63, 22)
        Me.df_output_1.TabIndex = 13
        '
        'lblSourceDevNum8
        '
        Me.lblSourceDevNum8.AutoSize = True
        Me.lblSourceDevNum8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum8.Location = New System.Drawing.Point(3, 232)
        Me.lblSourceDevNum8.Name = "lblSourceDevNum8"
        Me.lblSourceDevNum8.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum8.TabIndex = 213
        Me.lblSourceDevNum8.Text = "---"
        Me.lblSourceDevNum8.UseCompatibleTextRendering = True
        '
        'df_output_0
        '
        Me.df_output_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_output_0.Location = New System.Drawing.Point(749, 6)
        Me.df_output_0.Name = "df_output_0"
        Me.df_output_0.Size = New System.Drawing.Size(63, 22)
        Me.df_output_0.TabIndex = 6
        '
        'lblSourceUnits3
        '
        Me.lblSourceUnits3.AutoSize = True
        Me.lblSourceUnits3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits3.Location = New System.Drawing.Point(97, 73)
        Me.lblSourceUnits3.Name = "lblSourceUnits3"
        Me.lblSourceUnits3.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits3.TabIndex = 217
        Me.lblSourceUnits3.Text = "---"
        Me.lblSourceUnits3.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum7
        '
        Me.lblSourceDevNum7.AutoSize = True
        Me.lblSourceDevNum7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum7.Location = New System.Drawing.Point(3, 200)
        Me.lblSourceDevNum7.Name = "lblSourceDevNum7"
        Me.lblSourceDevNum7.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum7.TabIndex = 212
        Me.lblSourceDevNum7.Text = "---"
        Me.lblSourceDevNum7.UseCompatibleTextRendering = True
        '
        'lblSourceUnits5
        '
        Me.lblSourceUnits5.AutoSize = True
        Me.lblSourceUnits5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits5.Location = New System.Drawing.Point(97, 136)
        Me.lblSourceUnits5.Name = "lblSourceUnits5"
        Me.lblSourceUnits5.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits5.TabIndex = 219
        Me.lblSourceUnits5.Text = "---"
        Me.lblSourceUnits5.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum6
        '
        Me.lblSourceDevNum6.AutoSize = True
        Me.lblSourceDevNum6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum6.Location = New System.Drawing.Point(3, 168)
        Me.lblSourceDevNum6.Name = "lblSourceDevNum6"
        Me.lblSourceDevNum6.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum6.TabIndex = 211
        Me.lblSourceDevNum6.Text = "---"
        Me.lblSourceDevNum6.UseCompatibleTextRendering = True
        '
        'lblSourceUnits4
        '
        Me.lblSourceUnits4.AutoSize = True
        Me.lblSourceUnits4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceUnits4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceUnits4.Location = New System.Drawing.Point(97, 104)
        Me.lblSourceUnits4.Name = "lblSourceUnits4"
        Me.lblSourceUnits4.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceUnits4.TabIndex = 218
        Me.lblSourceUnits4.Text = "---"
        Me.lblSourceUnits4.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum5
        '
        Me.lblSourceDevNum5.AutoSize = True
        Me.lblSourceDevNum5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum5.Location = New System.Drawing.Point(3, 136)
        Me.lblSourceDevNum5.Name = "lblSourceDevNum5"
        Me.lblSourceDevNum5.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum5.TabIndex = 210
        Me.lblSourceDevNum5.Text = "---"
        Me.lblSourceDevNum5.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum1
        '
        Me.lblSourceDevNum1.AutoSize = True
        Me.lblSourceDevNum1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum1.Location = New System.Drawing.Point(3, 8)
        Me.lblSourceDevNum1.Name = "lblSourceDevNum1"
        Me.lblSourceDevNum1.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum1.TabIndex = 206
        Me.lblSourceDevNum1.Text = "---"
        Me.lblSourceDevNum1.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum4
        '
        Me.lblSourceDevNum4.AutoSize = True
        Me.lblSourceDevNum4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum4.Location = New System.Drawing.Point(3, 104)
        Me.lblSourceDevNum4.Name = "lblSourceDevNum4"
        Me.lblSourceDevNum4.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum4.TabIndex = 209
        Me.lblSourceDevNum4.Text = "---"
        Me.lblSourceDevNum4.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum2
        '
        Me.lblSourceDevNum2.AutoSize = True
        Me.lblSourceDevNum2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum2.Location = New System.Drawing.Point(3, 41)
        Me.lblSourceDevNum2.Name = "lblSourceDevNum2"
        Me.lblSourceDevNum2.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum2.TabIndex = 207
        Me.lblSourceDevNum2.Text = "---"
        Me.lblSourceDevNum2.UseCompatibleTextRendering = True
        '
        'lblSourceDevNum3
        '
        Me.lblSourceDevNum3.AutoSize = True
        Me.lblSourceDevNum3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSourceDevNum3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceDevNum3.Location = New System.Drawing.Point(3, 73)
        Me.lblSourceDevNum3.Name = "lblSourceDevNum3"
        Me.lblSourceDevNum3.Size = New System.Drawing.Size(18, 20)
        Me.lblSourceDevNum3.TabIndex = 208
        Me.lblSourceDevNum3.Text = "---"
        Me.lblSourceDevNum3.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(69, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 20)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "1"
        Me.Label9.UseCompatibleTextRendering = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(69, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 20)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "7"
        Me.Label10.UseCompatibleTextRendering = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(69, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 20)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "6"
        Me.Label11.UseCompatibleTextRendering = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(69, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 20)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "5"
        Me.Label12.UseCompatibleTextRendering = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(69, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 20)
        Me.Label13.TabIndex = 103
        Me.Label13.Text = "4"
        Me.Label13.UseCompatibleTextRendering = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(69, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(12, 20)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "3"
        Me.Label14.UseCompatibleTextRendering = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(69, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 20)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "2"
        Me.Label15.UseCompatibleTextRendering = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(69, 232)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(12, 20)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "8"
        Me.Label16.UseCompatibleTextRendering = True
        '
        'dest_devnum_1
        '
        Me.dest_devnum_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_1.Enabled = False
        Me.dest_devnum_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_1.FormattingEnabled = True
        Me.dest_devnum_1.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_1.Location = New System.Drawing.Point(270, 5)
        Me.dest_devnum_1.Name = "dest_devnum_1"
        Me.dest_devnum_1.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_1.TabIndex = 1
        '
        'dest_devnum_2
        '
        Me.dest_devnum_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_2.Enabled = False
        Me.dest_devnum_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_2.FormattingEnabled = True
        Me.dest_devnum_2.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_2.Location = New System.Drawing.Point(270, 37)
        Me.dest_devnum_2.Name = "dest_devnum_2"
        Me.dest_devnum_2.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_2.TabIndex = 8
        '
        'dest_devnum_3
        '
        Me.dest_devnum_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_3.Enabled = False
        Me.dest_devnum_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_3.FormattingEnabled = True
        Me.dest_devnum_3.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_3.Location = New System.Drawing.Point(270, 69)
        Me.dest_devnum_3.Name = "dest_devnum_3"
        Me.dest_devnum_3.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_3.TabIndex = 15
        '
        'dest_devnum_4
        '
        Me.dest_devnum_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_4.Enabled = False
        Me.dest_devnum_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_4.FormattingEnabled = True
        Me.dest_devnum_4.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_4.Location = New System.Drawing.Point(270, 101)
        Me.dest_devnum_4.Name = "dest_devnum_4"
        Me.dest_devnum_4.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_4.TabIndex = 22
        '
        'dest_devnum_5
        '
        Me.dest_devnum_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_5.Enabled = False
        Me.dest_devnum_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_5.FormattingEnabled = True
        Me.dest_devnum_5.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_5.Location = New System.Drawing.Point(270, 133)
        Me.dest_devnum_5.Name = "dest_devnum_5"
        Me.dest_devnum_5.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_5.TabIndex = 29
        '
        'dest_devnum_6
        '
        Me.dest_devnum_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_6.Enabled = False
        Me.dest_devnum_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_6.FormattingEnabled = True
        Me.dest_devnum_6.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_6.Location = New System.Drawing.Point(270, 165)
        Me.dest_devnum_6.Name = "dest_devnum_6"
        Me.dest_devnum_6.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_6.TabIndex = 36
        '
        'arrow_1
        '
        Me.arrow_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.arrow_1.Image = CType(resources.GetObject("arrow_1.Image"), System.Drawing.Image)
        Me.arrow_1.Location = New System.Drawing.Point(184, 7)
        Me.arrow_1.Name = "arrow_1"
        Me.arrow_1.Size = New System.Drawing.Size(78, 20)
        Me.arrow_1.TabIndex = 126
        Me.arrow_1.TabStop = False
        '
        'dest_devnum_7
        '
        Me.dest_devnum_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_7.Enabled = False
        Me.dest_devnum_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_7.FormattingEnabled = True
        Me.dest_devnum_7.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_7.Location = New System.Drawing.Point(270, 197)
        Me.dest_devnum_7.Name = "dest_devnum_7"
        Me.dest_devnum_7.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_7.TabIndex = 43
        '
        'dest_devnum_8
        '
        Me.dest_devnum_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_devnum_8.Enabled = False
        Me.dest_devnum_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_devnum_8.FormattingEnabled = True
        Me.dest_devnum_8.Items.AddRange(New Object() {"No Link", "Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dest_devnum_8.Location = New System.Drawing.Point(270, 229)
        Me.dest_devnum_8.Name = "dest_devnum_8"
        Me.dest_devnum_8.Size = New System.Drawing.Size(77, 24)
        Me.dest_devnum_8.TabIndex = 50
        '
        'dest_io_1
        '
        Me.dest_io_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_io_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_io_1.FormattingEnabled = True
        Me.dest_io_1.Items.AddRange(New Object() {"--", "9", "10", "11", "12", "13", "14"})
        Me.dest_io_1.Location = New System.Drawing.Point(353, 5)
        Me.dest_io_1.Name = "dest_io_1"
        Me.dest_io_1.Size = New System.Drawing.Size(51, 24)
        Me.dest_io_1.TabIndex = 2
        '
        'dest_span_1
        '
        Me.dest_span_1.Enabled = False
        Me.dest_span_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_1.Location = New System.Drawing.Point(637, 6)
        Me.dest_span_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_1.Name = "dest_span_1"
        Me.dest_span_1.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_1.TabIndex = 5
        '
        'dest_span_2
        '
        Me.dest_span_2.Enabled = False
        Me.dest_span_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_2.Location = New System.Drawing.Point(637, 38)
        Me.dest_span_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_2.Name = "dest_span_2"
        Me.dest_span_2.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_2.TabIndex = 12
        '
        'dest_span_3
        '
        Me.dest_span_3.Enabled = False
        Me.dest_span_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_3.Location = New System.Drawing.Point(637, 70)
        Me.dest_span_3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_3.Name = "dest_span_3"
        Me.dest_span_3.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_3.TabIndex = 19
        '
        'dest_span_4
        '
        Me.dest_span_4.Enabled = False
        Me.dest_span_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_4.Location = New System.Drawing.Point(637, 102)
        Me.dest_span_4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_4.Name = "dest_span_4"
        Me.dest_span_4.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_4.TabIndex = 26
        '
        'dest_span_5
        '
        Me.dest_span_5.Enabled = False
        Me.dest_span_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_5.Location = New System.Drawing.Point(637, 134)
        Me.dest_span_5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_5.Name = "dest_span_5"
        Me.dest_span_5.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_5.TabIndex = 33
        '
        'dest_span_6
        '
        Me.dest_span_6.Enabled = False
        Me.dest_span_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_6.Location = New System.Drawing.Point(637, 166)
        Me.dest_span_6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_6.Name = "dest_span_6"
        Me.dest_span_6.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_6.TabIndex = 40
        '
        'dest_span_7
        '
        Me.dest_span_7.Enabled = False
        Me.dest_span_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_7.Location = New System.Drawing.Point(637, 198)
        Me.dest_span_7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_7.Name = "dest_span_7"
        Me.dest_span_7.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_7.TabIndex = 47
        '
        'dest_span_8
        '
        Me.dest_span_8.Enabled = False
        Me.dest_span_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_span_8.Location = New System.Drawing.Point(638, 230)
        Me.dest_span_8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.dest_span_8.Name = "dest_span_8"
        Me.dest_span_8.Size = New System.Drawing.Size(62, 22)
        Me.dest_span_8.TabIndex = 54
        '
        'dest_units_1
        '
        Me.dest_units_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_1.FormattingEnabled = True
        Me.dest_units_1.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_1.Location = New System.Drawing.Point(410, 4)
        Me.dest_units_1.Name = "dest_units_1"
        Me.dest_units_1.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_1.TabIndex = 3
        '
        'dest_units_2
        '
        Me.dest_units_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_2.FormattingEnabled = True
        Me.dest_units_2.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_2.Location = New System.Drawing.Point(410, 36)
        Me.dest_units_2.Name = "dest_units_2"
        Me.dest_units_2.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_2.TabIndex = 10
        '
        'dest_units_3
        '
        Me.dest_units_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_3.FormattingEnabled = True
        Me.dest_units_3.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_3.Location = New System.Drawing.Point(410, 68)
        Me.dest_units_3.Name = "dest_units_3"
        Me.dest_units_3.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_3.TabIndex = 17
        '
        'dest_units_4
        '
        Me.dest_units_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_4.FormattingEnabled = True
        Me.dest_units_4.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_4.Location = New System.Drawing.Point(410, 100)
        Me.dest_units_4.Name = "dest_units_4"
        Me.dest_units_4.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_4.TabIndex = 24
        '
        'dest_units_5
        '
        Me.dest_units_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_5.FormattingEnabled = True
        Me.dest_units_5.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_5.Location = New System.Drawing.Point(410, 132)
        Me.dest_units_5.Name = "dest_units_5"
        Me.dest_units_5.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_5.TabIndex = 31
        '
        'dest_units_6
        '
        Me.dest_units_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_6.FormattingEnabled = True
        Me.dest_units_6.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_6.Location = New System.Drawing.Point(410, 164)
        Me.dest_units_6.Name = "dest_units_6"
        Me.dest_units_6.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_6.TabIndex = 38
        '
        'dest_null_8
        '
        Me.dest_null_8.Enabled = False
        Me.dest_null_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_8.Location = New System.Drawing.Point(524, 230)
        Me.dest_null_8.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_8.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_8.Name = "dest_null_8"
        Me.dest_null_8.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_8.TabIndex = 53
        '
        'dest_units_7
        '
        Me.dest_units_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_7.FormattingEnabled = True
        Me.dest_units_7.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_7.Location = New System.Drawing.Point(410, 196)
        Me.dest_units_7.Name = "dest_units_7"
        Me.dest_units_7.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_7.TabIndex = 45
        '
        'dest_null_7
        '
        Me.dest_null_7.Enabled = False
        Me.dest_null_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_7.Location = New System.Drawing.Point(524, 198)
        Me.dest_null_7.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_7.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_7.Name = "dest_null_7"
        Me.dest_null_7.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_7.TabIndex = 46
        '
        'dest_units_8
        '
        Me.dest_units_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dest_units_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_units_8.FormattingEnabled = True
        Me.dest_units_8.Items.AddRange(New Object() {"None", "Raw Value", "4-20 mA", "0-20 mA", "Discrete", "Volts", "Relative Humidity", "Temp C", "Temp F", "Double", "Analog"})
        Me.dest_units_8.Location = New System.Drawing.Point(410, 228)
        Me.dest_units_8.Name = "dest_units_8"
        Me.dest_units_8.Size = New System.Drawing.Size(108, 24)
        Me.dest_units_8.TabIndex = 52
        '
        'dest_null_6
        '
        Me.dest_null_6.Enabled = False
        Me.dest_null_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_6.Location = New System.Drawing.Point(524, 166)
        Me.dest_null_6.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_6.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_6.Name = "dest_null_6"
        Me.dest_null_6.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_6.TabIndex = 39
        '
        'dest_null_1
        '
        Me.dest_null_1.Enabled = False
        Me.dest_null_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_1.Location = New System.Drawing.Point(524, 6)
        Me.dest_null_1.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_1.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_1.Name = "dest_null_1"
        Me.dest_null_1.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_1.TabIndex = 4
        '
        'dest_null_5
        '
        Me.dest_null_5.Enabled = False
        Me.dest_null_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_5.Location = New System.Drawing.Point(524, 134)
        Me.dest_null_5.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_5.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_5.Name = "dest_null_5"
        Me.dest_null_5.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_5.TabIndex = 32
        '
        'dest_null_2
        '
        Me.dest_null_2.Enabled = False
        Me.dest_null_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_2.Location = New System.Drawing.Point(524, 38)
        Me.dest_null_2.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_2.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_2.Name = "dest_null_2"
        Me.dest_null_2.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_2.TabIndex = 11
        '
        'dest_null_4
        '
        Me.dest_null_4.Enabled = False
        Me.dest_null_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_4.Location = New System.Drawing.Point(524, 102)
        Me.dest_null_4.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_4.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_4.Name = "dest_null_4"
        Me.dest_null_4.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_4.TabIndex = 25
        '
        'dest_null_3
        '
        Me.dest_null_3.Enabled = False
        Me.dest_null_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest_null_3.Location = New System.Drawing.Point(524, 70)
        Me.dest_null_3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dest_null_3.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.dest_null_3.Name = "dest_null_3"
        Me.dest_null_3.Size = New System.Drawing.Size(63, 22)
        Me.dest_null_3.TabIndex = 18
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label58)
        Me.Panel23.Controls.Add(Me.Label60)
        Me.Panel23.Controls.Add(Me.Label8)
        Me.Panel23.Controls.Add(Me.Label59)
        Me.Panel23.Controls.Add(Me.Label4)
        Me.Panel23.Controls.Add(Me.Label5)
        Me.Panel23.Controls.Add(Me.Label56)
        Me.Panel23.Controls.Add(Me.Label7)
        Me.Panel23.Controls.Add(Me.Label52)
        Me.Panel23.Controls.Add(Me.Label21)
        Me.Panel23.Controls.Add(Me.Label46)
        Me.Panel23.Controls.Add(Me.Label20)
        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.Controls.Add(Me.Label19)
        Me.Panel23.Controls.Add(Me.Label3)
        Me.Panel23.Controls.Add(Me.Label22)
        Me.Panel23.Location = New System.Drawing.Point(12, 132)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(898, 46)
        Me.Panel23.TabIndex = 224
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(854, 28)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(36, 20)
        Me.Label58.TabIndex = 191
        Me.Label58.Text = "State"
        Me.Label58.UseCompatibleTextRendering = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(856, 14)
        Me.Label60.Margin = New System.Windows.Forms.Padding(0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 20)
        Me.Label60.TabIndex = 205
        Me.Label60.Text = "Last"
        Me.Label60.UseCompatibleTextRendering = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(5, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 20)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "Device"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(752, 27)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(45, 20)
        Me.Label59.TabIndex = 198
        Me.Label59.Text = "Output"
        Me.Label59.UseCompatibleTextRendering = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(283, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 20)
        Me.Label4.TabIndex = 113
        Me.Label4.Text = "Device"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(360, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 20)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "I/O #"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(855, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 20)
        Me.Label56.TabIndex = 184
        Me.Label56.Text = "Hold"
        Me.Label56.UseCompatibleTextRendering = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(66, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 20)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "I/O"
        Me.Label7.UseCompatibleTextRendering = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(810, 28)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 17)
        Me.Label52.TabIndex = 183
        Me.Label52.Text = "(units)"
        Me.Label52.UseCompatibleTextRendering = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(537, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 20)
        Me.Label21.TabIndex = 116
        Me.Label21.Text = "Null"
        Me.Label21.UseCompatibleTextRendering = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(752, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(47, 20)
        Me.Label46.TabIndex = 176
        Me.Label46.Text = "Default"
        Me.Label46.UseCompatibleTextRendering = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(647, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 20)
        Me.Label20.TabIndex = 118
        Me.Label20.Text = "Span"
        Me.Label20.UseCompatibleTextRendering = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(588, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 17)
        Me.Label23.TabIndex = 117
        Me.Label23.Text = "(units)"
        Me.Label23.UseCompatibleTextRendering = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(440, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 20)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Type"
        Me.Label19.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(699, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 17)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "(units)"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(97, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 20)
        Me.Label22.TabIndex = 112
        Me.Label22.Text = "Type"
        Me.Label22.UseCompatibleTextRendering = True
        '
        'btnSendIOLinking
        '
        Me.btnSendIOLinking.BackColor = System.Drawing.Color.DimGray
        Me.btnSendIOLinking.ButtonText = "Send"
        Me.btnSendIOLinking.Location = New System.Drawing.Point(797, 32)
        Me.btnSendIOLinking.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendIOLinking.Name = "btnSendIOLinking"
        Me.btnSendIOLinking.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSendIOLinking.Size = New System.Drawing.Size(113, 28)
        Me.btnSendIOLinking.TabIndex = 57
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(279, 94)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 84)
        Me.Panel1.TabIndex = 227
        '
        'PgIOMapping
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnSendIOLinking)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel23)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgIOMapping"
        Me.Size = New System.Drawing.Size(913, 433)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.arrow_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.df_output_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df_output_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_span_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dest_null_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
