<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgMasterMode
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
        Me.tblRemoteIO = New System.Windows.Forms.TableLayoutPanel()
        Me.tblRemIOHeader = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRemIOPoll = New System.Windows.Forms.Label()
        Me.lblRemIOMap = New System.Windows.Forms.Label()
        Me.lblRemIOSlaveID = New System.Windows.Forms.Label()
        Me.lblRemIOLocReg = New System.Windows.Forms.Label()
        Me.lblRemIORemReg = New System.Windows.Forms.Label()
        Me.lblRemIOAction = New System.Windows.Forms.Label()
        Me.lblRemIORemType = New System.Windows.Forms.Label()
        Me.pnlRemIOMaster = New System.Windows.Forms.Panel()
        Me.cmdRemIOChange = New DX80_UCT.HighlightButton()
        Me.nudRemIOMasterTimeout = New System.Windows.Forms.NumericUpDown()
        Me.lblRemIOMasterTimeout = New System.Windows.Forms.Label()
        Me.optRemIOSlave = New System.Windows.Forms.RadioButton()
        Me.optRemIOMaster = New System.Windows.Forms.RadioButton()
        Me.cmdRemoteIOSend = New DX80_UCT.HighlightButton()
        Me.cmdRemoteIOGet = New DX80_UCT.HighlightButton()
        Me.cmdRemIODefaults = New DX80_UCT.HighlightButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrDbgForm = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tblRemIOHeader.SuspendLayout()
        Me.pnlRemIOMaster.SuspendLayout()
        CType(Me.nudRemIOMasterTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblRemoteIO
        '
        Me.tblRemoteIO.AutoScroll = True
        Me.tblRemoteIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tblRemoteIO.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblRemoteIO.ColumnCount = 7
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemoteIO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblRemoteIO.Location = New System.Drawing.Point(6, 120)
        Me.tblRemoteIO.MinimumSize = New System.Drawing.Size(903, 336)
        Me.tblRemoteIO.Name = "tblRemoteIO"
        Me.tblRemoteIO.RowCount = 1
        Me.tblRemoteIO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 775.0!))
        Me.tblRemoteIO.Size = New System.Drawing.Size(903, 336)
        Me.tblRemoteIO.TabIndex = 93
        '
        'tblRemIOHeader
        '
        Me.tblRemIOHeader.BackColor = System.Drawing.Color.Black
        Me.tblRemIOHeader.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblRemIOHeader.ColumnCount = 7
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOPoll, 6, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOMap, 0, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOSlaveID, 5, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOLocReg, 1, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIORemReg, 4, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOAction, 2, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIORemType, 3, 0)
        Me.tblRemIOHeader.Location = New System.Drawing.Point(6, 97)
        Me.tblRemIOHeader.Name = "tblRemIOHeader"
        Me.tblRemIOHeader.RowCount = 1
        Me.tblRemIOHeader.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblRemIOHeader.Size = New System.Drawing.Size(904, 23)
        Me.tblRemIOHeader.TabIndex = 92
        '
        'lblRemIOPoll
        '
        Me.lblRemIOPoll.AutoSize = True
        Me.lblRemIOPoll.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIOPoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOPoll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOPoll.ForeColor = System.Drawing.Color.White
        Me.lblRemIOPoll.Location = New System.Drawing.Point(754, 1)
        Me.lblRemIOPoll.Name = "lblRemIOPoll"
        Me.lblRemIOPoll.Size = New System.Drawing.Size(146, 21)
        Me.lblRemIOPoll.TabIndex = 128
        Me.lblRemIOPoll.Text = "Poll Timeout ms                 "
        Me.lblRemIOPoll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOMap
        '
        Me.lblRemIOMap.AutoSize = True
        Me.lblRemIOMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIOMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOMap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOMap.ForeColor = System.Drawing.Color.White
        Me.lblRemIOMap.Location = New System.Drawing.Point(4, 1)
        Me.lblRemIOMap.Name = "lblRemIOMap"
        Me.lblRemIOMap.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIOMap.TabIndex = 122
        Me.lblRemIOMap.Text = "Map #"
        Me.lblRemIOMap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOSlaveID
        '
        Me.lblRemIOSlaveID.AutoSize = True
        Me.lblRemIOSlaveID.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIOSlaveID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOSlaveID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOSlaveID.ForeColor = System.Drawing.Color.White
        Me.lblRemIOSlaveID.Location = New System.Drawing.Point(629, 1)
        Me.lblRemIOSlaveID.Name = "lblRemIOSlaveID"
        Me.lblRemIOSlaveID.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIOSlaveID.TabIndex = 127
        Me.lblRemIOSlaveID.Text = "Slave ID"
        Me.lblRemIOSlaveID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOLocReg
        '
        Me.lblRemIOLocReg.AutoSize = True
        Me.lblRemIOLocReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIOLocReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOLocReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOLocReg.ForeColor = System.Drawing.Color.White
        Me.lblRemIOLocReg.Location = New System.Drawing.Point(129, 1)
        Me.lblRemIOLocReg.Name = "lblRemIOLocReg"
        Me.lblRemIOLocReg.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIOLocReg.TabIndex = 123
        Me.lblRemIOLocReg.Text = "Local Register"
        Me.lblRemIOLocReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIORemReg
        '
        Me.lblRemIORemReg.AutoSize = True
        Me.lblRemIORemReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIORemReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIORemReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIORemReg.ForeColor = System.Drawing.Color.White
        Me.lblRemIORemReg.Location = New System.Drawing.Point(504, 1)
        Me.lblRemIORemReg.Name = "lblRemIORemReg"
        Me.lblRemIORemReg.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIORemReg.TabIndex = 126
        Me.lblRemIORemReg.Text = "Remote Register"
        Me.lblRemIORemReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOAction
        '
        Me.lblRemIOAction.AutoSize = True
        Me.lblRemIOAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIOAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOAction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOAction.ForeColor = System.Drawing.Color.White
        Me.lblRemIOAction.Location = New System.Drawing.Point(254, 1)
        Me.lblRemIOAction.Name = "lblRemIOAction"
        Me.lblRemIOAction.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIOAction.TabIndex = 124
        Me.lblRemIOAction.Text = "Action"
        Me.lblRemIOAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIORemType
        '
        Me.lblRemIORemType.AutoSize = True
        Me.lblRemIORemType.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblRemIORemType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIORemType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIORemType.ForeColor = System.Drawing.Color.White
        Me.lblRemIORemType.Location = New System.Drawing.Point(379, 1)
        Me.lblRemIORemType.Name = "lblRemIORemType"
        Me.lblRemIORemType.Size = New System.Drawing.Size(118, 21)
        Me.lblRemIORemType.TabIndex = 125
        Me.lblRemIORemType.Text = "Remote Type"
        Me.lblRemIORemType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRemIOMaster
        '
        Me.pnlRemIOMaster.Controls.Add(Me.cmdRemIOChange)
        Me.pnlRemIOMaster.Controls.Add(Me.nudRemIOMasterTimeout)
        Me.pnlRemIOMaster.Controls.Add(Me.lblRemIOMasterTimeout)
        Me.pnlRemIOMaster.Controls.Add(Me.optRemIOSlave)
        Me.pnlRemIOMaster.Controls.Add(Me.optRemIOMaster)
        Me.pnlRemIOMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRemIOMaster.Location = New System.Drawing.Point(6, 1)
        Me.pnlRemIOMaster.Name = "pnlRemIOMaster"
        Me.pnlRemIOMaster.Size = New System.Drawing.Size(490, 94)
        Me.pnlRemIOMaster.TabIndex = 94
        '
        'cmdRemIOChange
        '
        Me.cmdRemIOChange.BackColor = System.Drawing.Color.DimGray
        Me.cmdRemIOChange.ButtonText = "Change Mode"
        Me.cmdRemIOChange.Location = New System.Drawing.Point(213, 56)
        Me.cmdRemIOChange.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdRemIOChange.Name = "cmdRemIOChange"
        Me.cmdRemIOChange.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdRemIOChange.Size = New System.Drawing.Size(120, 28)
        Me.cmdRemIOChange.TabIndex = 235
        '
        'nudRemIOMasterTimeout
        '
        Me.nudRemIOMasterTimeout.Location = New System.Drawing.Point(111, 60)
        Me.nudRemIOMasterTimeout.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRemIOMasterTimeout.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRemIOMasterTimeout.Name = "nudRemIOMasterTimeout"
        Me.nudRemIOMasterTimeout.Size = New System.Drawing.Size(88, 21)
        Me.nudRemIOMasterTimeout.TabIndex = 89
        Me.nudRemIOMasterTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRemIOMasterTimeout.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'lblRemIOMasterTimeout
        '
        Me.lblRemIOMasterTimeout.AutoSize = True
        Me.lblRemIOMasterTimeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOMasterTimeout.Location = New System.Drawing.Point(9, 62)
        Me.lblRemIOMasterTimeout.Name = "lblRemIOMasterTimeout"
        Me.lblRemIOMasterTimeout.Size = New System.Drawing.Size(98, 20)
        Me.lblRemIOMasterTimeout.TabIndex = 3
        Me.lblRemIOMasterTimeout.Text = "Master Timeout"
        Me.lblRemIOMasterTimeout.UseCompatibleTextRendering = True
        '
        'optRemIOSlave
        '
        Me.optRemIOSlave.AutoSize = True
        Me.optRemIOSlave.Checked = True
        Me.optRemIOSlave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemIOSlave.Location = New System.Drawing.Point(10, 6)
        Me.optRemIOSlave.Name = "optRemIOSlave"
        Me.optRemIOSlave.Size = New System.Drawing.Size(242, 21)
        Me.optRemIOSlave.TabIndex = 2
        Me.optRemIOSlave.TabStop = True
        Me.optRemIOSlave.Text = "DX8x is Modbus RTU Slave (default)"
        Me.optRemIOSlave.UseCompatibleTextRendering = True
        Me.optRemIOSlave.UseVisualStyleBackColor = True
        '
        'optRemIOMaster
        '
        Me.optRemIOMaster.AutoSize = True
        Me.optRemIOMaster.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemIOMaster.Location = New System.Drawing.Point(10, 31)
        Me.optRemIOMaster.Name = "optRemIOMaster"
        Me.optRemIOMaster.Size = New System.Drawing.Size(196, 21)
        Me.optRemIOMaster.TabIndex = 1
        Me.optRemIOMaster.Text = "DX8x is Modbus RTU Master"
        Me.optRemIOMaster.UseCompatibleTextRendering = True
        Me.optRemIOMaster.UseVisualStyleBackColor = True
        '
        'cmdRemoteIOSend
        '
        Me.cmdRemoteIOSend.BackColor = System.Drawing.Color.DimGray
        Me.cmdRemoteIOSend.ButtonText = "Send"
        Me.cmdRemoteIOSend.Location = New System.Drawing.Point(289, 57)
        Me.cmdRemoteIOSend.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdRemoteIOSend.Name = "cmdRemoteIOSend"
        Me.cmdRemoteIOSend.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdRemoteIOSend.Size = New System.Drawing.Size(113, 28)
        Me.cmdRemoteIOSend.TabIndex = 232
        '
        'cmdRemoteIOGet
        '
        Me.cmdRemoteIOGet.BackColor = System.Drawing.Color.DimGray
        Me.cmdRemoteIOGet.ButtonText = "Get"
        Me.cmdRemoteIOGet.Location = New System.Drawing.Point(289, 16)
        Me.cmdRemoteIOGet.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdRemoteIOGet.Name = "cmdRemoteIOGet"
        Me.cmdRemoteIOGet.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdRemoteIOGet.Size = New System.Drawing.Size(113, 28)
        Me.cmdRemoteIOGet.TabIndex = 233
        '
        'cmdRemIODefaults
        '
        Me.cmdRemIODefaults.BackColor = System.Drawing.Color.DimGray
        Me.cmdRemIODefaults.ButtonText = "Clear"
        Me.cmdRemIODefaults.Location = New System.Drawing.Point(163, 57)
        Me.cmdRemIODefaults.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdRemIODefaults.Name = "cmdRemIODefaults"
        Me.cmdRemIODefaults.Padding = New System.Windows.Forms.Padding(1)
        Me.cmdRemIODefaults.Size = New System.Drawing.Size(113, 28)
        Me.cmdRemIODefaults.TabIndex = 234
        '
        'tmrDbgForm
        '
        Me.tmrDbgForm.Interval = 1500
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdRemoteIOGet)
        Me.Panel1.Controls.Add(Me.cmdRemIODefaults)
        Me.Panel1.Controls.Add(Me.cmdRemoteIOSend)
        Me.Panel1.Location = New System.Drawing.Point(503, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(407, 95)
        Me.Panel1.TabIndex = 235
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(7, 97)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 23)
        Me.Panel2.TabIndex = 236
        '
        'PgMasterMode
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlRemIOMaster)
        Me.Controls.Add(Me.tblRemoteIO)
        Me.Controls.Add(Me.tblRemIOHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "PgMasterMode"
        Me.Size = New System.Drawing.Size(913, 459)
        Me.tblRemIOHeader.ResumeLayout(False)
        Me.tblRemIOHeader.PerformLayout()
        Me.pnlRemIOMaster.ResumeLayout(False)
        Me.pnlRemIOMaster.PerformLayout()
        CType(Me.nudRemIOMasterTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblRemoteIO As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblRemIOHeader As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRemIOPoll As System.Windows.Forms.Label
    Friend WithEvents lblRemIOMap As System.Windows.Forms.Label
    Friend WithEvents lblRemIOSlaveID As System.Windows.Forms.Label
    Friend WithEvents lblRemIOLocReg As System.Windows.Forms.Label
    Friend WithEvents lblRemIORemReg As System.Windows.Forms.Label
    Friend WithEvents lblRemIOAction As System.Windows.Forms.Label
    Friend WithEvents lblRemIORemType As System.Windows.Forms.Label
    Friend WithEvents pnlRemIOMaster As System.Windows.Forms.Panel
    Friend WithEvents nudRemIOMasterTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRemIOMasterTimeout As System.Windows.Forms.Label
    Friend WithEvents optRemIOSlave As System.Windows.Forms.RadioButton
    Friend WithEvents optRemIOMaster As System.Windows.Forms.RadioButton
    Friend WithEvents cmdRemIOChange As HighlightButton
    Friend WithEvents cmdRemoteIOSend As HighlightButton
    Friend WithEvents cmdRemoteIOGet As HighlightButton
    Friend WithEvents cmdRemIODefaults As HighlightButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tmrDbgForm As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
