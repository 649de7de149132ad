<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgLoadSave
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
        Me.cbLoadIOOnly = New System.Windows.Forms.CheckBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.dev_load_cb = New System.Windows.Forms.ComboBox()
        Me.read_hex_textbox = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.dev_save_cb = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.hex_text_box = New System.Windows.Forms.TextBox()
        Me.btnBrowseLoad = New DX80_UCT.HighlightButton()
        Me.btnLoad = New DX80_UCT.HighlightButton()
        Me.btnBrowseSave = New DX80_UCT.HighlightButton()
        Me.btnSave = New DX80_UCT.HighlightButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel9.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbLoadIOOnly
        '
        Me.cbLoadIOOnly.AutoSize = True
        Me.cbLoadIOOnly.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLoadIOOnly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoadIOOnly.Location = New System.Drawing.Point(55, 111)
        Me.cbLoadIOOnly.Name = "cbLoadIOOnly"
        Me.cbLoadIOOnly.Size = New System.Drawing.Size(156, 21)
        Me.cbLoadIOOnly.TabIndex = 9
        Me.cbLoadIOOnly.Text = "Only Load I/O settings"
        Me.cbLoadIOOnly.UseCompatibleTextRendering = True
        Me.cbLoadIOOnly.UseVisualStyleBackColor = False
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label119.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(16, 69)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(30, 20)
        Me.Label119.TabIndex = 180
        Me.Label119.Text = "File:"
        Me.Label119.UseCompatibleTextRendering = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(19, 21)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(98, 20)
        Me.Label118.TabIndex = 179
        Me.Label118.Text = "Device to Load:"
        Me.Label118.UseCompatibleTextRendering = True
        '
        'dev_load_cb
        '
        Me.dev_load_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dev_load_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_load_cb.FormattingEnabled = True
        Me.dev_load_cb.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dev_load_cb.Location = New System.Drawing.Point(132, 18)
        Me.dev_load_cb.Name = "dev_load_cb"
        Me.dev_load_cb.Size = New System.Drawing.Size(92, 24)
        Me.dev_load_cb.TabIndex = 5
        '
        'read_hex_textbox
        '
        Me.read_hex_textbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.read_hex_textbox.BackColor = System.Drawing.Color.Ivory
        Me.read_hex_textbox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_hex_textbox.Location = New System.Drawing.Point(55, 66)
        Me.read_hex_textbox.Name = "read_hex_textbox"
        Me.read_hex_textbox.ReadOnly = True
        Me.read_hex_textbox.Size = New System.Drawing.Size(589, 22)
        Me.read_hex_textbox.TabIndex = 6
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(9, 30)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(99, 20)
        Me.Label121.TabIndex = 183
        Me.Label121.Text = "Device to Save:"
        Me.Label121.UseCompatibleTextRendering = True
        '
        'dev_save_cb
        '
        Me.dev_save_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dev_save_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_save_cb.FormattingEnabled = True
        Me.dev_save_cb.Items.AddRange(New Object() {"Gateway", "Node 1", "Node 2", "Node 3", "Node 4", "Node 5", "Node 6", "Node 7", "Node 8", "Node 9", "Node 10", "Node 11", "Node 12", "Node 13", "Node 14", "Node 15", "Node 16", "Node 17", "Node 18", "Node 19", "Node 20", "Node 21", "Node 22", "Node 23", "Node 24", "Node 25", "Node 26", "Node 27", "Node 28", "Node 29", "Node 30", "Node 31", "Node 32", "Node 33", "Node 34", "Node 35", "Node 36", "Node 37", "Node 38", "Node 39", "Node 40", "Node 41", "Node 42", "Node 43", "Node 44", "Node 45", "Node 46", "Node 47", "Node 48", "Node 49", "Node 50", "Node 51", "Node 52", "Node 53", "Node 54", "Node 55", "Node 56"})
        Me.dev_save_cb.Location = New System.Drawing.Point(122, 27)
        Me.dev_save_cb.Name = "dev_save_cb"
        Me.dev_save_cb.Size = New System.Drawing.Size(92, 24)
        Me.dev_save_cb.TabIndex = 0
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(11, 76)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(30, 20)
        Me.Label120.TabIndex = 181
        Me.Label120.Text = "File:"
        Me.Label120.UseCompatibleTextRendering = True
        '
        'hex_text_box
        '
        Me.hex_text_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hex_text_box.BackColor = System.Drawing.Color.Ivory
        Me.hex_text_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hex_text_box.Location = New System.Drawing.Point(45, 73)
        Me.hex_text_box.Name = "hex_text_box"
        Me.hex_text_box.ReadOnly = True
        Me.hex_text_box.Size = New System.Drawing.Size(599, 22)
        Me.hex_text_box.TabIndex = 1
        '
        'btnBrowseLoad
        '
        Me.btnBrowseLoad.BackColor = System.Drawing.Color.DimGray
        Me.btnBrowseLoad.ButtonText = "Browse..."
        Me.btnBrowseLoad.Location = New System.Drawing.Point(648, 64)
        Me.btnBrowseLoad.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBrowseLoad.Name = "btnBrowseLoad"
        Me.btnBrowseLoad.Padding = New System.Windows.Forms.Padding(1)
        Me.btnBrowseLoad.Size = New System.Drawing.Size(88, 26)
        Me.btnBrowseLoad.TabIndex = 7
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.Color.DimGray
        Me.btnLoad.ButtonText = "Load Device"
        Me.btnLoad.Location = New System.Drawing.Point(745, 64)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(1)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Padding = New System.Windows.Forms.Padding(1)
        Me.btnLoad.Size = New System.Drawing.Size(111, 26)
        Me.btnLoad.TabIndex = 8
        '
        'btnBrowseSave
        '
        Me.btnBrowseSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseSave.BackColor = System.Drawing.Color.DimGray
        Me.btnBrowseSave.ButtonText = "Browse..."
        Me.btnBrowseSave.Location = New System.Drawing.Point(648, 71)
        Me.btnBrowseSave.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBrowseSave.Name = "btnBrowseSave"
        Me.btnBrowseSave.Padding = New System.Windows.Forms.Padding(1)
        Me.btnBrowseSave.Size = New System.Drawing.Size(88, 26)
        Me.btnBrowseSave.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.DimGray
        Me.btnSave.ButtonText = "Save Device"
        Me.btnSave.Location = New System.Drawing.Point(745, 71)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(1)
        Me.btnSave.Size = New System.Drawing.Size(111, 26)
        Me.btnSave.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.AutoSize = True
        Me.Panel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.btnBrowseSave)
        Me.Panel9.Controls.Add(Me.Label121)
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Controls.Add(Me.hex_text_box)
        Me.Panel9.Controls.Add(Me.Label120)
        Me.Panel9.Controls.Add(Me.dev_save_cb)
        Me.Panel9.Location = New System.Drawing.Point(0, 29)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel9.Size = New System.Drawing.Size(869, 120)
        Me.Panel9.TabIndex = 232
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkGray
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label11)
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(869, 30)
        Me.Panel17.TabIndex = 231
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(1, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 23)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Save Device Data"
        Me.Label11.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnBrowseLoad)
        Me.Panel1.Controls.Add(Me.dev_load_cb)
        Me.Panel1.Controls.Add(Me.btnLoad)
        Me.Panel1.Controls.Add(Me.read_hex_textbox)
        Me.Panel1.Controls.Add(Me.cbLoadIOOnly)
        Me.Panel1.Controls.Add(Me.Label118)
        Me.Panel1.Controls.Add(Me.Label119)
        Me.Panel1.Location = New System.Drawing.Point(0, 209)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel1.Size = New System.Drawing.Size(869, 157)
        Me.Panel1.TabIndex = 234
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(0, 180)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(869, 30)
        Me.Panel2.TabIndex = 233
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 23)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Load Device Data"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel17)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Location = New System.Drawing.Point(13, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(884, 379)
        Me.Panel3.TabIndex = 235
        '
        'PgLoadSave
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgLoadSave"
        Me.Size = New System.Drawing.Size(900, 400)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbLoadIOOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents dev_load_cb As System.Windows.Forms.ComboBox
    Friend WithEvents read_hex_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents dev_save_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents hex_text_box As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseLoad As DX80_UCT.HighlightButton
    Friend WithEvents btnLoad As DX80_UCT.HighlightButton
    Friend WithEvents btnBrowseSave As DX80_UCT.HighlightButton
    Friend WithEvents btnSave As DX80_UCT.HighlightButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

End Class
