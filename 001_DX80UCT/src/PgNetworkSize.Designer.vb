<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgNetworkSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgNetworkSize))
        Me.rbLowPower = New System.Windows.Forms.RadioButton
        Me.rbStandardBeacon = New System.Windows.Forms.RadioButton
        Me.rbFullBeacon = New System.Windows.Forms.RadioButton
        Me.Label132 = New System.Windows.Forms.Label
        Me.nn_box = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSetNetworkID = New DX80_UCT.HighlightButton
        Me.btnGetNetworkID = New DX80_UCT.HighlightButton
        Me.nudNetworkSize = New System.Windows.Forms.NumericUpDown
        Me.Label145 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSendNetworkSize = New DX80_UCT.HighlightButton
        Me.btnGetNetworkSize = New DX80_UCT.HighlightButton
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.nudNetworkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbLowPower
        '
        Me.rbLowPower.AutoSize = True
        Me.rbLowPower.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLowPower.Location = New System.Drawing.Point(231, 64)
        Me.rbLowPower.Name = "rbLowPower"
        Me.rbLowPower.Size = New System.Drawing.Size(152, 21)
        Me.rbLowPower.TabIndex = 3
        Me.rbLowPower.TabStop = True
        Me.rbLowPower.Text = "Power Save Gateway"
        Me.rbLowPower.UseCompatibleTextRendering = True
        Me.rbLowPower.UseVisualStyleBackColor = True
        '
        'rbStandardBeacon
        '
        Me.rbStandardBeacon.AutoSize = True
        Me.rbStandardBeacon.Checked = True
        Me.rbStandardBeacon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStandardBeacon.Location = New System.Drawing.Point(231, 14)
        Me.rbStandardBeacon.Name = "rbStandardBeacon"
        Me.rbStandardBeacon.Size = New System.Drawing.Size(174, 21)
        Me.rbStandardBeacon.TabIndex = 1
        Me.rbStandardBeacon.TabStop = True
        Me.rbStandardBeacon.Text = "Standard Communication"
        Me.rbStandardBeacon.UseCompatibleTextRendering = True
        Me.rbStandardBeacon.UseVisualStyleBackColor = True
        '
        'rbFullBeacon
        '
        Me.rbFullBeacon.AutoSize = True
        Me.rbFullBeacon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFullBeacon.Location = New System.Drawing.Point(231, 38)
        Me.rbFullBeacon.Name = "rbFullBeacon"
        Me.rbFullBeacon.Size = New System.Drawing.Size(152, 21)
        Me.rbFullBeacon.TabIndex = 2
        Me.rbFullBeacon.TabStop = True
        Me.rbFullBeacon.Text = "High Speed Synching"
        Me.rbFullBeacon.UseCompatibleTextRendering = True
        Me.rbFullBeacon.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(74, 7)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(67, 20)
        Me.Label132.TabIndex = 128
        Me.Label132.Text = "Maximum "
        Me.Label132.UseCompatibleTextRendering = True
        Me.Label132.Visible = False
        '
        'nn_box
        '
        Me.nn_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nn_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nn_box.FormattingEnabled = True
        Me.nn_box.Items.AddRange(New Object() {"8", "16", "32", "48"})
        Me.nn_box.Location = New System.Drawing.Point(55, 63)
        Me.nn_box.Name = "nn_box"
        Me.nn_box.Size = New System.Drawing.Size(115, 24)
        Me.nn_box.TabIndex = 0
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(76, 42)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(64, 20)
        Me.Label85.TabIndex = 126
        Me.Label85.Text = "in System"
        Me.Label85.UseCompatibleTextRendering = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(53, 25)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(119, 20)
        Me.Label77.TabIndex = 122
        Me.Label77.Text = "Number of Devices"
        Me.Label77.UseCompatibleTextRendering = True
        '
        'PictureBox17
        '
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Image = My.Resources.Resources.network_comms_image
        Me.PictureBox17.Location = New System.Drawing.Point(12, 218)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(691, 137)
        Me.PictureBox17.TabIndex = 133
        Me.PictureBox17.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(12, 121)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(691, 76)
        Me.PictureBox15.TabIndex = 129
        Me.PictureBox15.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnSetNetworkID)
        Me.Panel3.Controls.Add(Me.btnGetNetworkID)
        Me.Panel3.Controls.Add(Me.nudNetworkSize)
        Me.Panel3.Controls.Add(Me.Label145)
        Me.Panel3.Location = New System.Drawing.Point(743, 40)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel3.Size = New System.Drawing.Size(169, 152)
        Me.Panel3.TabIndex = 241
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 14)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Firmware Version 2.7 and up."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 14)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Supported in Gateway RF "
        '
        'btnSetNetworkID
        '
        Me.btnSetNetworkID.BackColor = System.Drawing.Color.DimGray
        Me.btnSetNetworkID.ButtonText = "Send"
        Me.btnSetNetworkID.Location = New System.Drawing.Point(88, 59)
        Me.btnSetNetworkID.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSetNetworkID.Name = "btnSetNetworkID"
        Me.btnSetNetworkID.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSetNetworkID.Size = New System.Drawing.Size(63, 26)
        Me.btnSetNetworkID.TabIndex = 8
        '
        'btnGetNetworkID
        '
        Me.btnGetNetworkID.BackColor = System.Drawing.Color.DimGray
        Me.btnGetNetworkID.ButtonText = "Get"
        Me.btnGetNetworkID.Location = New System.Drawing.Point(15, 59)
        Me.btnGetNetworkID.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGetNetworkID.Name = "btnGetNetworkID"
        Me.btnGetNetworkID.Padding = New System.Windows.Forms.Padding(1)
        Me.btnGetNetworkID.Size = New System.Drawing.Size(63, 26)
        Me.btnGetNetworkID.TabIndex = 7
        '
        'nudNetworkSize
        '
        Me.nudNetworkSize.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNetworkSize.Location = New System.Drawing.Point(87, 22)
        Me.nudNetworkSize.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudNetworkSize.Name = "nudNetworkSize"
        Me.nudNetworkSize.Size = New System.Drawing.Size(69, 22)
        Me.nudNetworkSize.TabIndex = 6
        Me.nudNetworkSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(9, 24)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(75, 20)
        Me.Label145.TabIndex = 73
        Me.Label145.Text = "Network ID:"
        Me.Label145.UseCompatibleTextRendering = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(743, 11)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(169, 30)
        Me.Panel4.TabIndex = 242
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 23)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Network ID"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(9, 11)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(718, 30)
        Me.Panel1.TabIndex = 244
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 23)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Network Size"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rbStandardBeacon)
        Me.Panel2.Controls.Add(Me.Label77)
        Me.Panel2.Controls.Add(Me.Label85)
        Me.Panel2.Controls.Add(Me.nn_box)
        Me.Panel2.Controls.Add(Me.Label132)
        Me.Panel2.Controls.Add(Me.PictureBox15)
        Me.Panel2.Controls.Add(Me.rbFullBeacon)
        Me.Panel2.Controls.Add(Me.rbLowPower)
        Me.Panel2.Controls.Add(Me.PictureBox17)
        Me.Panel2.Controls.Add(Me.btnSendNetworkSize)
        Me.Panel2.Controls.Add(Me.btnGetNetworkSize)
        Me.Panel2.Location = New System.Drawing.Point(9, 40)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.Panel2.Size = New System.Drawing.Size(718, 370)
        Me.Panel2.TabIndex = 243
        '
        'btnSendNetworkSize
        '
        Me.btnSendNetworkSize.BackColor = System.Drawing.Color.DimGray
        Me.btnSendNetworkSize.ButtonText = "Send"
        Me.btnSendNetworkSize.Location = New System.Drawing.Point(608, 59)
        Me.btnSendNetworkSize.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendNetworkSize.Name = "btnSendNetworkSize"
        Me.btnSendNetworkSize.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSendNetworkSize.Size = New System.Drawing.Size(88, 26)
        Me.btnSendNetworkSize.TabIndex = 5
        '
        'btnGetNetworkSize
        '
        Me.btnGetNetworkSize.BackColor = System.Drawing.Color.DimGray
        Me.btnGetNetworkSize.ButtonText = "Get"
        Me.btnGetNetworkSize.Location = New System.Drawing.Point(509, 59)
        Me.btnGetNetworkSize.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGetNetworkSize.Name = "btnGetNetworkSize"
        Me.btnGetNetworkSize.Padding = New System.Windows.Forms.Padding(1)
        Me.btnGetNetworkSize.Size = New System.Drawing.Size(88, 26)
        Me.btnGetNetworkSize.TabIndex = 4
        '
        'PgNetworkSize
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgNetworkSize"
        Me.Size = New System.Drawing.Size(912, 410)
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nudNetworkSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents rbLowPower As System.Windows.Forms.RadioButton
    Friend WithEvents rbStandardBeacon As System.Windows.Forms.RadioButton
    Friend WithEvents rbFullBeacon As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents nn_box As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents btnSendNetworkSize As HighlightButton
    Friend WithEvents btnGetNetworkSize As HighlightButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSetNetworkID As HighlightButton
    Friend WithEvents btnGetNetworkID As HighlightButton
    Friend WithEvents nudNetworkSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
