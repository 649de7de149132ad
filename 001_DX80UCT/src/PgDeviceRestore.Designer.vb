<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgDeviceRestore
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
        Me.btnDeviceRestore = New DX80_UCT.HighlightButton()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.dr_dev_box = New System.Windows.Forms.ComboBox()
        Me.reset_device = New System.Windows.Forms.RadioButton()
        Me.restore_factory = New System.Windows.Forms.RadioButton()
        Me.reset_io = New System.Windows.Forms.RadioButton()
        Me.df_link_error = New System.Windows.Forms.CheckBox()
        Me.df_power_up = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnBaselineMgage = New DX80_UCT.HighlightButton()
        Me.df_mgage_dev_box = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDeviceRestore
        '
        Me.btnDeviceRestore.BackColor = System.Drawing.Color.DimGray
        Me.btnDeviceRestore.ButtonText = "Send"
        Me.btnDeviceRestore.Location = New System.Drawing.Point(389, 16)
        Me.btnDeviceRestore.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDeviceRestore.Name = "btnDeviceRestore"
        Me.btnDeviceRestore.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDeviceRestore.Size = New System.Drawing.Size(125, 26)
        Me.btnDeviceRestore.TabIndex = 4
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(132, 22)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(49, 20)
        Me.Label57.TabIndex = 197
        Me.Label57.Text = "Device:"
        Me.Label57.UseCompatibleTextRendering = True
        '
        'dr_dev_box
        '
        Me.dr_dev_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dr_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dr_dev_box.FormattingEnabled = True
        Me.dr_dev_box.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dr_dev_box.Location = New System.Drawing.Point(186, 18)
        Me.dr_dev_box.Name = "dr_dev_box"
        Me.dr_dev_box.Size = New System.Drawing.Size(118, 24)
        Me.dr_dev_box.TabIndex = 0
        '
        'reset_device
        '
        Me.reset_device.AutoSize = True
        Me.reset_device.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reset_device.Location = New System.Drawing.Point(17, 79)
        Me.reset_device.Name = "reset_device"
        Me.reset_device.Size = New System.Drawing.Size(102, 21)
        Me.reset_device.TabIndex = 1
        Me.reset_device.TabStop = True
        Me.reset_device.Text = "Reset Device"
        Me.reset_device.UseCompatibleTextRendering = True
        Me.reset_device.UseVisualStyleBackColor = True
        '
        'restore_factory
        '
        Me.restore_factory.AutoSize = True
        Me.restore_factory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restore_factory.Location = New System.Drawing.Point(138, 79)
        Me.restore_factory.Name = "restore_factory"
        Me.restore_factory.Size = New System.Drawing.Size(252, 21)
        Me.restore_factory.TabIndex = 2
        Me.restore_factory.TabStop = True
        Me.restore_factory.Text = "Restore Device I/O to Factory Defaults"
        Me.restore_factory.UseCompatibleTextRendering = True
        Me.restore_factory.UseVisualStyleBackColor = True
        '
        'reset_io
        '
        Me.reset_io.AutoSize = True
        Me.reset_io.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reset_io.Location = New System.Drawing.Point(405, 79)
        Me.reset_io.Name = "reset_io"
        Me.reset_io.Size = New System.Drawing.Size(131, 21)
        Me.reset_io.TabIndex = 3
        Me.reset_io.TabStop = True
        Me.reset_io.Text = "Clear I/O mapping"
        Me.reset_io.UseCompatibleTextRendering = True
        Me.reset_io.UseVisualStyleBackColor = True
        '
        'df_link_error
        '
        Me.df_link_error.AutoSize = True
        Me.df_link_error.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_link_error.Location = New System.Drawing.Point(324, 34)
        Me.df_link_error.Name = "df_link_error"
        Me.df_link_error.Size = New System.Drawing.Size(89, 20)
        Me.df_link_error.TabIndex = 201
        Me.df_link_error.Text = "Link Error"
        Me.df_link_error.UseVisualStyleBackColor = True
        Me.df_link_error.Visible = False
        '
        'df_power_up
        '
        Me.df_power_up.AutoSize = True
        Me.df_power_up.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_power_up.Location = New System.Drawing.Point(230, 34)
        Me.df_power_up.Name = "df_power_up"
        Me.df_power_up.Size = New System.Drawing.Size(88, 20)
        Me.df_power_up.TabIndex = 200
        Me.df_power_up.Text = "Power up"
        Me.df_power_up.UseVisualStyleBackColor = True
        Me.df_power_up.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDeviceRestore)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.reset_io)
        Me.Panel1.Controls.Add(Me.dr_dev_box)
        Me.Panel1.Controls.Add(Me.restore_factory)
        Me.Panel1.Controls.Add(Me.reset_device)
        Me.Panel1.Location = New System.Drawing.Point(28, 56)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel1.Size = New System.Drawing.Size(541, 125)
        Me.Panel1.TabIndex = 236
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(28, 27)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(541, 30)
        Me.Panel2.TabIndex = 235
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 23)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Device Restore"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Panel5
        '
        Me.Panel5.AutoSize = True
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnBaselineMgage)
        Me.Panel5.Controls.Add(Me.df_mgage_dev_box)
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Location = New System.Drawing.Point(28, 259)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel5.Size = New System.Drawing.Size(533, 73)
        Me.Panel5.TabIndex = 240
        '
        'btnBaselineMgage
        '
        Me.btnBaselineMgage.BackColor = System.Drawing.Color.DimGray
        Me.btnBaselineMgage.ButtonText = "Baseline M-GAGE"
        Me.btnBaselineMgage.Location = New System.Drawing.Point(389, 24)
        Me.btnBaselineMgage.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBaselineMgage.Name = "btnBaselineMgage"
        Me.btnBaselineMgage.Padding = New System.Windows.Forms.Padding(1)
        Me.btnBaselineMgage.Size = New System.Drawing.Size(125, 26)
        Me.btnBaselineMgage.TabIndex = 6
        '
        'df_mgage_dev_box
        '
        Me.df_mgage_dev_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.df_mgage_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_mgage_dev_box.FormattingEnabled = True
        Me.df_mgage_dev_box.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.df_mgage_dev_box.Location = New System.Drawing.Point(186, 23)
        Me.df_mgage_dev_box.Name = "df_mgage_dev_box"
        Me.df_mgage_dev_box.Size = New System.Drawing.Size(118, 24)
        Me.df_mgage_dev_box.TabIndex = 5
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(75, 27)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(108, 20)
        Me.Label63.TabIndex = 197
        Me.Label63.Text = "M-GAGE Device:"
        Me.Label63.UseCompatibleTextRendering = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.DarkGray
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Location = New System.Drawing.Point(28, 230)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(533, 30)
        Me.Panel6.TabIndex = 239
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 23)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Baseline M-GAGE"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'PgDeviceRestore
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.df_link_error)
        Me.Controls.Add(Me.df_power_up)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgDeviceRestore"
        Me.Size = New System.Drawing.Size(569, 332)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents dr_dev_box As System.Windows.Forms.ComboBox
    Friend WithEvents reset_device As System.Windows.Forms.RadioButton
    Friend WithEvents restore_factory As System.Windows.Forms.RadioButton
    Friend WithEvents reset_io As System.Windows.Forms.RadioButton
    Friend WithEvents df_link_error As System.Windows.Forms.CheckBox
    Friend WithEvents df_power_up As System.Windows.Forms.CheckBox
    Friend WithEvents btnDeviceRestore As HighlightButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnBaselineMgage As DX80_UCT.HighlightButton
    Friend WithEvents df_mgage_dev_box As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
