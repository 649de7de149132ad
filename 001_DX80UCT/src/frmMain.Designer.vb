<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewDX80TemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMultiHopTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToggleTraficWatcherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.c_start_up = New System.Windows.Forms.LinkLabel()
        Me.r_start_up = New System.Windows.Forms.LinkLabel()
        Me.o_study = New System.Windows.Forms.LinkLabel()
        Me.r_phase = New System.Windows.Forms.LinkLabel()
        Me.s_closeout = New System.Windows.Forms.LinkLabel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.saLinkList = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabel27 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel26 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.subMenuTbl = New System.Windows.Forms.TableLayoutPanel()
        Me.mainTable = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.controlTbl = New System.Windows.Forms.TableLayoutPanel()
        Me.progressPanel = New System.Windows.Forms.Panel()
        Me.progBar = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RWMapsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.status_com_2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.status_sending_2 = New System.Windows.Forms.ToolStripLabel()
        Me.status_success_2 = New System.Windows.Forms.ToolStripLabel()
        Me.status_init_2 = New System.Windows.Forms.ToolStripLabel()
        Me.status_getting_2 = New System.Windows.Forms.ToolStripLabel()
        Me.status_error_2 = New System.Windows.Forms.ToolStripLabel()
        Me.progress_bar = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblVName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.COMport = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ttSubMenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.mouseEnterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblConnected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNotConnected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTalking = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblError = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlErr = New System.Windows.Forms.Panel()
        Me.lblCommsErr = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblErrHeader = New System.Windows.Forms.Label()
        Me.btnErr = New DX80_UCT.HighlightButton()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.saLinkList.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.mainTable.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.progressPanel.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlErr.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1098, 24)
        Me.mnuMain.TabIndex = 15
        Me.mnuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.mnuFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileLoad, Me.mnuFileSave, Me.mnuFileSaveAs, Me.ToolStripSeparator3, Me.ExportToolStripMenuItem, Me.ToolStripSeparator1, Me.TemplatesToolStripMenuItem, Me.ToolStripMenuItem3, Me.mnuFileExit})
        Me.mnuFile.ForeColor = System.Drawing.Color.Black
        Me.mnuFile.ImageTransparentColor = System.Drawing.SystemColors.ControlDark
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.BackColor = System.Drawing.SystemColors.Control
        Me.mnuFileNew.ForeColor = System.Drawing.Color.Black
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeyDisplayString = "Ctrl-N"
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(215, 22)
        Me.mnuFileNew.Text = "&New"
        '
        'mnuFileLoad
        '
        Me.mnuFileLoad.BackColor = System.Drawing.SystemColors.Control
        Me.mnuFileLoad.ForeColor = System.Drawing.Color.Black
        Me.mnuFileLoad.Name = "mnuFileLoad"
        Me.mnuFileLoad.ShortcutKeyDisplayString = "Ctrl-L"
        Me.mnuFileLoad.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuFileLoad.Size = New System.Drawing.Size(215, 22)
        Me.mnuFileLoad.Text = "&Load"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.BackColor = System.Drawing.SystemColors.Control
        Me.mnuFileSave.ForeColor = System.Drawing.Color.Black
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeyDisplayString = "Ctrl-S"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(215, 22)
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.BackColor = System.Drawing.SystemColors.Control
        Me.mnuFileSaveAs.ForeColor = System.Drawing.Color.Black
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.ShortcutKeyDisplayString = "Ctrl-A"
        Me.mnuFileSaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(215, 22)
        Me.mnuFileSaveAs.Text = "Save &As"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(212, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ExportToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ExportToolStripMenuItem.Text = "Save As DX83 Compatable "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'TemplatesToolStripMenuItem
        '
        Me.TemplatesToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.TemplatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewDX80TemplateToolStripMenuItem, Me.NewMultiHopTemplateToolStripMenuItem})
        Me.TemplatesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TemplatesToolStripMenuItem.Name = "TemplatesToolStripMenuItem"
        Me.TemplatesToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.TemplatesToolStripMenuItem.Text = "Templates"
        '
        'NewDX80TemplateToolStripMenuItem
        '
        Me.NewDX80TemplateToolStripMenuItem.Name = "NewDX80TemplateToolStripMenuItem"
        Me.NewDX80TemplateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.NewDX80TemplateToolStripMenuItem.Text = "New DX80 Template"
        '
        'NewMultiHopTemplateToolStripMenuItem
        '
        Me.NewMultiHopTemplateToolStripMenuItem.Name = "NewMultiHopTemplateToolStripMenuItem"
        Me.NewMultiHopTemplateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.NewMultiHopTemplateToolStripMenuItem.Text = "New MultiHop Template"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(212, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.BackColor = System.Drawing.SystemColors.Control
        Me.mnuFileExit.ForeColor = System.Drawing.Color.Black
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(215, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'DeviceToolStripMenuItem
        '
        Me.DeviceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileUpload, Me.mnuFileDownload, Me.ToolStripSeparator2, Me.ToolStripMenuItem1, Me.ToolStripSeparator5, Me.ConnectionToolStripMenuItem, Me.ToggleTraficWatcherToolStripMenuItem})
        Me.DeviceToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DeviceToolStripMenuItem.Name = "DeviceToolStripMenuItem"
        Me.DeviceToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.DeviceToolStripMenuItem.Text = "Device"
        '
        'mnuFileUpload
        '
        Me.mnuFileUpload.Name = "mnuFileUpload"
        Me.mnuFileUpload.Size = New System.Drawing.Size(272, 22)
        Me.mnuFileUpload.Text = "Upload Configuration to Device"
        '
        'mnuFileDownload
        '
        Me.mnuFileDownload.Name = "mnuFileDownload"
        Me.mnuFileDownload.Size = New System.Drawing.Size(272, 22)
        Me.mnuFileDownload.Text = "Download Configuration from Device"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(269, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem1.Text = "Reboot Device"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(269, 6)
        '
        'ConnectionToolStripMenuItem
        '
        Me.ConnectionToolStripMenuItem.Name = "ConnectionToolStripMenuItem"
        Me.ConnectionToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ConnectionToolStripMenuItem.Text = "Connection Settings"
        '
        'ToggleTraficWatcherToolStripMenuItem
        '
        Me.ToggleTraficWatcherToolStripMenuItem.Name = "ToggleTraficWatcherToolStripMenuItem"
        Me.ToggleTraficWatcherToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ToggleTraficWatcherToolStripMenuItem.Text = "toggleTraficWatcher"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.mnuHelp.ForeColor = System.Drawing.Color.Black
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(107, 22)
        Me.mnuHelpAbout.Text = "&About"
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "XML Files|*.xml"
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "XML Files|*.xml"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.Label73, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label72, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Firebrick
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(0, 80)
        Me.Label73.Margin = New System.Windows.Forms.Padding(0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(621, 20)
        Me.Label73.TabIndex = 201
        Me.Label73.Text = "Tasks"
        Me.Label73.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.c_start_up, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.r_start_up, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.o_study, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.r_phase, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.s_closeout, 4, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(611, 10)
        Me.TableLayoutPanel4.TabIndex = 197
        '
        'c_start_up
        '
        Me.c_start_up.ActiveLinkColor = System.Drawing.Color.Black
        Me.c_start_up.AutoSize = True
        Me.c_start_up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c_start_up.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_start_up.LinkColor = System.Drawing.Color.Firebrick
        Me.c_start_up.Location = New System.Drawing.Point(147, 5)
        Me.c_start_up.Margin = New System.Windows.Forms.Padding(5)
        Me.c_start_up.Name = "c_start_up"
        Me.c_start_up.Size = New System.Drawing.Size(111, 16)
        Me.c_start_up.TabIndex = 1
        Me.c_start_up.TabStop = True
        Me.c_start_up.Text = "Clinical Start Up"
        Me.c_start_up.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'r_start_up
        '
        Me.r_start_up.ActiveLinkColor = System.Drawing.Color.Black
        Me.r_start_up.AutoSize = True
        Me.r_start_up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.r_start_up.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_start_up.LinkColor = System.Drawing.Color.Firebrick
        Me.r_start_up.Location = New System.Drawing.Point(5, 5)
        Me.r_start_up.Margin = New System.Windows.Forms.Padding(5)
        Me.r_start_up.Name = "r_start_up"
        Me.r_start_up.Size = New System.Drawing.Size(132, 16)
        Me.r_start_up.TabIndex = 0
        Me.r_start_up.TabStop = True
        Me.r_start_up.Text = "Regulatory Start Up"
        Me.r_start_up.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'o_study
        '
        Me.o_study.ActiveLinkColor = System.Drawing.Color.Black
        Me.o_study.AutoSize = True
        Me.o_study.Dock = System.Windows.Forms.DockStyle.Fill
        Me.o_study.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o_study.LinkColor = System.Drawing.Color.Firebrick
        Me.o_study.Location = New System.Drawing.Point(268, 5)
        Me.o_study.Margin = New System.Windows.Forms.Padding(5)
        Me.o_study.Name = "o_study"
        Me.o_study.Size = New System.Drawing.Size(102, 16)
        Me.o_study.TabIndex = 3
        Me.o_study.TabStop = True
        Me.o_study.Text = "Ongoing Study"
        Me.o_study.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'r_phase
        '
        Me.r_phase.ActiveLinkColor = System.Drawing.Color.Black
        Me.r_phase.AutoSize = True
        Me.r_phase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.r_phase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_phase.LinkColor = System.Drawing.Color.Firebrick
        Me.r_phase.Location = New System.Drawing.Point(380, 5)
        Me.r_phase.Margin = New System.Windows.Forms.Padding(5)
        Me.r_phase.Name = "r_phase"
        Me.r_phase.Size = New System.Drawing.Size(113, 16)
        Me.r_phase.TabIndex = 5
        Me.r_phase.TabStop = True
        Me.r_phase.Text = "Reporting Phase"
        Me.r_phase.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        's_closeout
        '
        Me.s_closeout.ActiveLinkColor = System.Drawing.Color.Black
        Me.s_closeout.AutoSize = True
        Me.s_closeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s_closeout.LinkColor = System.Drawing.Color.Firebrick
        Me.s_closeout.Location = New System.Drawing.Point(503, 5)
        Me.s_closeout.Margin = New System.Windows.Forms.Padding(5)
        Me.s_closeout.Name = "s_closeout"
        Me.s_closeout.Size = New System.Drawing.Size(103, 16)
        Me.s_closeout.TabIndex = 4
        Me.s_closeout.TabStop = True
        Me.s_closeout.Text = "Study Closeout"
        Me.s_closeout.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Firebrick
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Margin = New System.Windows.Forms.Padding(0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(621, 20)
        Me.Label72.TabIndex = 200
        Me.Label72.Text = "Activities"
        '
        'saLinkList
        '
        Me.saLinkList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saLinkList.AutoSize = True
        Me.saLinkList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.saLinkList.ColumnCount = 5
        Me.saLinkList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.saLinkList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.saLinkList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.saLinkList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.saLinkList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.saLinkList.Controls.Add(Me.LinkLabel27, 4, 4)
        Me.saLinkList.Controls.Add(Me.LinkLabel26, 3, 4)
        Me.saLinkList.Location = New System.Drawing.Point(0, 0)
        Me.saLinkList.Name = "saLinkList"
        Me.saLinkList.RowCount = 5
        Me.saLinkList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.saLinkList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.saLinkList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.saLinkList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.saLinkList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.saLinkList.Size = New System.Drawing.Size(200, 100)
        Me.saLinkList.TabIndex = 0
        '
        'LinkLabel27
        '
        Me.LinkLabel27.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel27.AutoSize = True
        Me.LinkLabel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel27.LinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel27.Location = New System.Drawing.Point(165, 85)
        Me.LinkLabel27.Margin = New System.Windows.Forms.Padding(5)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(30, 10)
        Me.LinkLabel27.TabIndex = 31
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = " "
        Me.LinkLabel27.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'LinkLabel26
        '
        Me.LinkLabel26.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel26.AutoSize = True
        Me.LinkLabel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel26.LinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel26.Location = New System.Drawing.Point(125, 85)
        Me.LinkLabel26.Margin = New System.Windows.Forms.Padding(5)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(30, 10)
        Me.LinkLabel26.TabIndex = 30
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = " "
        Me.LinkLabel26.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'LinkLabel25
        '
        Me.LinkLabel25.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel25.LinkColor = System.Drawing.Color.Firebrick
        Me.LinkLabel25.Location = New System.Drawing.Point(341, 109)
        Me.LinkLabel25.Margin = New System.Windows.Forms.Padding(5)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(158, 16)
        Me.LinkLabel25.TabIndex = 29
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = " "
        Me.LinkLabel25.VisitedLinkColor = System.Drawing.Color.DarkOrange
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lblVer)
        Me.Panel2.Controls.Add(Me.subMenuTbl)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 53)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(165, 476)
        Me.Panel2.TabIndex = 32
        '
        'lblVer
        '
        Me.lblVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVer.AutoSize = True
        Me.lblVer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVer.ForeColor = System.Drawing.Color.Gold
        Me.lblVer.Location = New System.Drawing.Point(60, 455)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(45, 15)
        Me.lblVer.TabIndex = 229
        Me.lblVer.Text = "Label1"
        '
        'subMenuTbl
        '
        Me.subMenuTbl.AutoSize = True
        Me.subMenuTbl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.subMenuTbl.BackColor = System.Drawing.Color.DimGray
        Me.subMenuTbl.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.subMenuTbl.ColumnCount = 1
        Me.subMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.subMenuTbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subMenuTbl.Location = New System.Drawing.Point(0, 0)
        Me.subMenuTbl.Margin = New System.Windows.Forms.Padding(0)
        Me.subMenuTbl.Name = "subMenuTbl"
        Me.subMenuTbl.RowCount = 7
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.subMenuTbl.Size = New System.Drawing.Size(169, 358)
        Me.subMenuTbl.TabIndex = 30
        '
        'mainTable
        '
        Me.mainTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.mainTable.ColumnCount = 1
        Me.mainTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.mainTable.Controls.Add(Me.Panel3, 0, 2)
        Me.mainTable.Location = New System.Drawing.Point(168, 53)
        Me.mainTable.Margin = New System.Windows.Forms.Padding(0)
        Me.mainTable.Name = "mainTable"
        Me.mainTable.RowCount = 3
        Me.mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.mainTable.Size = New System.Drawing.Size(930, 470)
        Me.mainTable.TabIndex = 225
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Controls.Add(Me.controlTbl)
        Me.Panel3.Controls.Add(Me.progressPanel)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(930, 477)
        Me.Panel3.TabIndex = 198
        '
        'controlTbl
        '
        Me.controlTbl.AutoSize = True
        Me.controlTbl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.controlTbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.controlTbl.ColumnCount = 1
        Me.controlTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.controlTbl.Location = New System.Drawing.Point(0, 0)
        Me.controlTbl.Margin = New System.Windows.Forms.Padding(0)
        Me.controlTbl.Name = "controlTbl"
        Me.controlTbl.RowCount = 2
        Me.controlTbl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.controlTbl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.controlTbl.Size = New System.Drawing.Size(0, 0)
        Me.controlTbl.TabIndex = 197
        '
        'progressPanel
        '
        Me.progressPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.progressPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progressPanel.Controls.Add(Me.progBar)
        Me.progressPanel.Controls.Add(Me.Label1)
        Me.progressPanel.Location = New System.Drawing.Point(160, 65)
        Me.progressPanel.Name = "progressPanel"
        Me.progressPanel.Size = New System.Drawing.Size(609, 139)
        Me.progressPanel.TabIndex = 200
        Me.progressPanel.Visible = False
        '
        'progBar
        '
        Me.progBar.Location = New System.Drawing.Point(17, 79)
        Me.progBar.Maximum = 101
        Me.progBar.Name = "progBar"
        Me.progBar.Size = New System.Drawing.Size(574, 23)
        Me.progBar.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Loading: Please Wait..."
        '
        'RWMapsMenu
        '
        Me.RWMapsMenu.Name = "RWMapsMenu"
        Me.RWMapsMenu.Size = New System.Drawing.Size(61, 4)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status_com_2, Me.ToolStripSeparator7, Me.ToolStripLabel12, Me.status_sending_2, Me.status_success_2, Me.status_init_2, Me.status_getting_2, Me.status_error_2, Me.progress_bar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 532)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1098, 23)
        Me.StatusStrip1.TabIndex = 226
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'status_com_2
        '
        Me.status_com_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_com_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_com_2.Name = "status_com_2"
        Me.status_com_2.Size = New System.Drawing.Size(23, 21)
        Me.status_com_2.Text = "----"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(139, 21)
        Me.ToolStripLabel12.Text = "Communication Status: "
        '
        'status_sending_2
        '
        Me.status_sending_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_sending_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_sending_2.Image = CType(resources.GetObject("status_sending_2.Image"), System.Drawing.Image)
        Me.status_sending_2.Name = "status_sending_2"
        Me.status_sending_2.Size = New System.Drawing.Size(59, 21)
        Me.status_sending_2.Text = "Busy..."
        '
        'status_success_2
        '
        Me.status_success_2.ActiveLinkColor = System.Drawing.Color.Red
        Me.status_success_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_success_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_success_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.status_success_2.Image = My.Resources.Resources.small_green_dot
        Me.status_success_2.Name = "status_success_2"
        Me.status_success_2.Size = New System.Drawing.Size(70, 21)
        Me.status_success_2.Text = "  Ready  "
        '
        'status_init_2
        '
        Me.status_init_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_init_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_init_2.Image = CType(resources.GetObject("status_init_2.Image"), System.Drawing.Image)
        Me.status_init_2.Name = "status_init_2"
        Me.status_init_2.Size = New System.Drawing.Size(86, 21)
        Me.status_init_2.Text = "Initializing..."
        '
        'status_getting_2
        '
        Me.status_getting_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_getting_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_getting_2.Image = CType(resources.GetObject("status_getting_2.Image"), System.Drawing.Image)
        Me.status_getting_2.Name = "status_getting_2"
        Me.status_getting_2.Size = New System.Drawing.Size(59, 21)
        Me.status_getting_2.Text = "Busy..."
        '
        'status_error_2
        '
        Me.status_error_2.ActiveLinkColor = System.Drawing.Color.Red
        Me.status_error_2.BackColor = System.Drawing.SystemColors.Control
        Me.status_error_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_error_2.Image = My.Resources.Resources.small_red_dot
        Me.status_error_2.Name = "status_error_2"
        Me.status_error_2.Size = New System.Drawing.Size(67, 21)
        Me.status_error_2.Text = "ERROR"
        '
        'progress_bar
        '
        Me.progress_bar.BackColor = System.Drawing.SystemColors.Control
        Me.progress_bar.Name = "progress_bar"
        Me.progress_bar.Size = New System.Drawing.Size(200, 17)
        '
        'lblVName
        '
        Me.lblVName.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblVName.Name = "lblVName"
        Me.lblVName.Size = New System.Drawing.Size(56, 18)
        Me.lblVName.Text = "Version:"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(20, 18)
        Me.lblVersion.Text = "---"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 18)
        Me.ToolStripStatusLabel1.Text = "Connection Status:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1129, 3)
        Me.Panel1.TabIndex = 31
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(165, 52)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(2, 479)
        Me.Panel4.TabIndex = 32
        '
        'COMport
        '
        Me.COMport.BaudRate = 19200
        Me.COMport.ReadBufferSize = 8096
        Me.COMport.WriteBufferSize = 8096
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ttSubMenu
        '
        Me.ttSubMenu.AutomaticDelay = 1000
        Me.ttSubMenu.AutoPopDelay = 10000
        Me.ttSubMenu.BackColor = System.Drawing.Color.Black
        Me.ttSubMenu.ForeColor = System.Drawing.Color.Gainsboro
        Me.ttSubMenu.InitialDelay = 1000
        Me.ttSubMenu.OwnerDraw = True
        Me.ttSubMenu.ReshowDelay = 500
        '
        'mouseEnterTimer
        '
        Me.mouseEnterTimer.Interval = 1000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 10
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(0, 529)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1129, 2)
        Me.Panel5.TabIndex = 227
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.RF_by_Pelvelin_Logo_200pxls
        Me.PictureBox2.Location = New System.Drawing.Point(897, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 15)
        Me.PictureBox2.TabIndex = 228
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.banner_gradient
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.SureCross_Header_wo_CenterText_770_a_px
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1113, 48)
        Me.PictureBox1.TabIndex = 224
        Me.PictureBox1.TabStop = False
        '
        'lblConnected
        '
        Me.lblConnected.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblConnected.Image = My.Resources.Resources.small_green_dot
        Me.lblConnected.Name = "lblConnected"
        Me.lblConnected.Size = New System.Drawing.Size(86, 18)
        Me.lblConnected.Text = "Connected"
        Me.lblConnected.Visible = False
        '
        'lblNotConnected
        '
        Me.lblNotConnected.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblNotConnected.Image = My.Resources.Resources.small_grey_dot
        Me.lblNotConnected.Name = "lblNotConnected"
        Me.lblNotConnected.Size = New System.Drawing.Size(110, 18)
        Me.lblNotConnected.Text = "Not Connected"
        '
        'lblTalking
        '
        Me.lblTalking.Image = My.Resources.Resources.small_yellow_dot
        Me.lblTalking.Name = "lblTalking"
        Me.lblTalking.Size = New System.Drawing.Size(195, 18)
        Me.lblTalking.Text = "Communicating with Device..."
        Me.lblTalking.Visible = False
        '
        'lblError
        '
        Me.lblError.Image = My.Resources.Resources.small_red_dot
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(70, 18)
        Me.lblError.Text = "ERROR"
        Me.lblError.Visible = False
        '
        'pnlErr
        '
        Me.pnlErr.AutoSize = True
        Me.pnlErr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlErr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlErr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlErr.Controls.Add(Me.lblCommsErr)
        Me.pnlErr.Controls.Add(Me.Panel7)
        Me.pnlErr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlErr.Location = New System.Drawing.Point(395, 282)
        Me.pnlErr.Name = "pnlErr"
        Me.pnlErr.Size = New System.Drawing.Size(439, 101)
        Me.pnlErr.TabIndex = 201
        Me.pnlErr.Visible = False
        '
        'lblCommsErr
        '
        Me.lblCommsErr.AutoSize = True
        Me.lblCommsErr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommsErr.Location = New System.Drawing.Point(8, 54)
        Me.lblCommsErr.Margin = New System.Windows.Forms.Padding(3, 0, 3, 25)
        Me.lblCommsErr.Name = "lblCommsErr"
        Me.lblCommsErr.Size = New System.Drawing.Size(143, 20)
        Me.lblCommsErr.TabIndex = 4
        Me.lblCommsErr.Text = "Loading: Please Wait..."
        Me.lblCommsErr.UseCompatibleTextRendering = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.lblErrHeader)
        Me.Panel7.Controls.Add(Me.btnErr)
        Me.Panel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(437, 31)
        Me.Panel7.TabIndex = 0
        '
        'lblErrHeader
        '
        Me.lblErrHeader.AutoSize = True
        Me.lblErrHeader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrHeader.ForeColor = System.Drawing.Color.White
        Me.lblErrHeader.Location = New System.Drawing.Point(6, 7)
        Me.lblErrHeader.Name = "lblErrHeader"
        Me.lblErrHeader.Size = New System.Drawing.Size(122, 20)
        Me.lblErrHeader.TabIndex = 1
        Me.lblErrHeader.Text = "DX80 UCT ERROR"
        Me.lblErrHeader.UseCompatibleTextRendering = True
        '
        'btnErr
        '
        Me.btnErr.BackColor = System.Drawing.Color.DimGray
        Me.btnErr.ButtonText = "close"
        Me.btnErr.Location = New System.Drawing.Point(369, 0)
        Me.btnErr.Margin = New System.Windows.Forms.Padding(1)
        Me.btnErr.Name = "btnErr"
        Me.btnErr.Padding = New System.Windows.Forms.Padding(1)
        Me.btnErr.Size = New System.Drawing.Size(68, 31)
        Me.btnErr.TabIndex = 1
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1098, 555)
        Me.Controls.Add(Me.pnlErr)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.mainTable)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximumSize = New System.Drawing.Size(9460, 10000)
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DX80 User Configuration Tool"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.saLinkList.ResumeLayout(False)
        Me.saLinkList.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.mainTable.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.progressPanel.ResumeLayout(False)
        Me.progressPanel.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlErr.ResumeLayout(False)
        Me.pnlErr.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents c_start_up As System.Windows.Forms.LinkLabel
    Friend WithEvents r_start_up As System.Windows.Forms.LinkLabel
    Friend WithEvents o_study As System.Windows.Forms.LinkLabel
    Friend WithEvents r_phase As System.Windows.Forms.LinkLabel
    Friend WithEvents s_closeout As System.Windows.Forms.LinkLabel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents saLinkList As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkLabel27 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel26 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel25 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents subMenuTbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents controlTbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents mainTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RWMapsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileUpload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TemplatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewDX80TemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMultiHopTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileDownload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblVName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblConnected As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblNotConnected As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTalking As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents COMport As System.IO.Ports.SerialPort
    Friend WithEvents lblError As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents progressPanel As System.Windows.Forms.Panel
    Friend WithEvents progBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToggleTraficWatcherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttSubMenu As System.Windows.Forms.ToolTip
    Friend WithEvents mouseEnterTimer As System.Windows.Forms.Timer
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents status_sending_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents status_success_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents status_init_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents status_getting_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents status_error_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents progress_bar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents status_com_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlErr As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblErrHeader As System.Windows.Forms.Label
    Friend WithEvents lblCommsErr As System.Windows.Forms.Label
    Friend WithEvents btnErr As DX80_UCT.HighlightButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
