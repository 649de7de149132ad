<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgNetworkFormation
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
        Dim TreeListViewItemCollectionComparer1 As System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer = New System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgNetworkFormation))
        Me.tlvNetwork = New System.Windows.Forms.TreeListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetSignalQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblNumDevsInNetwork = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.c0 = New System.Windows.Forms.ColumnHeader()
        Me.c1 = New System.Windows.Forms.ColumnHeader()
        Me.c2 = New System.Windows.Forms.ColumnHeader()
        Me.c3 = New System.Windows.Forms.ColumnHeader()
        Me.c4 = New System.Windows.Forms.ColumnHeader()
        Me.c5 = New System.Windows.Forms.ColumnHeader()
        Me.c6 = New System.Windows.Forms.ColumnHeader()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnQueryNetwork = New DX80_UCT.HighlightButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlvNetwork
        '
        Me.tlvNetwork.BackColor = System.Drawing.Color.White
        Me.tlvNetwork.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvNetwork.Columns.AddRange(New System.Windows.forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        TreeListViewItemCollectionComparer1.Column = 0
        TreeListViewItemCollectionComparer1.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tlvNetwork.Comparer = TreeListViewItemCollectionComparer1
        Me.tlvNetwork.ContextMenuStrip = Me.ContextMenuStrip1
         me.tlvNetwork.Font = new System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlvNetwork.Location = New System.Drawing.Point(11, 47)
        Me.tlvNetwork.MultiSelect = false
        Me.tlvNetwork.Name = "tlvNetwork"
        Me.tlvNetwork.PlusMinusLineColor = System.Drawing.Color.Black
        Me.tlvNetwork.Size = New System.Drawing.Size(785, 266)
        Me.tlvNetwork.SmallImageList = Me.ImageList1
        Me.tlvNetwork.Sorting = System.Windows.Forms.SortOrder.None
        Me.tlvNetwork.TabIndex = 192
        Me.tlvNetwork.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Device"
        Me.ColumnHeader1.Width = 279
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Node Number"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 129
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Signal Strength"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 64
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Green"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Yellow"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 64
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Red"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Missed"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.forms.ToolStripItem() {Me.GetSignalQualityToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 26)
        Me.ContextMenuStrip1.Text = "Get Signal Quality"
        '
        'GetSignalQualityToolStripMenuItem
        '
        Me.GetSignalQualityToolStripMenuItem.Name = "GetSignalQualityToolStripMenuItem"
        Me.GetSignalQualityToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GetSignalQualityToolStripMenuItem.Text = "Get Signal Quality..."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icon_sureCross_GW_black.png")
        Me.ImageList1.Images.SetKeyName(1, "icon_sureCross_N_black.png")
        '
        'lblNumDevsInNetwork
        '
        Me.lblNumDevsInNetwork.AutoSize = True
         me.lblNumDevsInNetwork.Font = new System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDevsInNetwork.Location = New System.Drawing.Point(244, 23)
        Me.lblNumDevsInNetwork.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNumDevsInNetwork.Name = "lblNumDevsInNetwork"
        Me.lblNumDevsInNetwork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumDevsInNetwork.Size = New System.Drawing.Size(18, 20)
        Me.lblNumDevsInNetwork.TabIndex = 191
        Me.lblNumDevsInNetwork.Text = "---"
        Me.lblNumDevsInNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNumDevsInNetwork.UseCompatibleTextRendering = true
        '
        'Label143
        '
        Me.Label143.AutoSize = True
         me.Label143.Font = new System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(16, 23)
        Me.Label143.Margin = New System.Windows.Forms.Padding(0)
        Me.Label143.Name = "Label143"
        Me.Label143.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label143.Size = New System.Drawing.Size(207, 20)
        Me.Label143.TabIndex = 190
        Me.Label143.Text = "Number of devices in the network:"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label143.UseCompatibleTextRendering = true
        '
        'c0
        '
        Me.c0.Text = "Device"
        Me.c0.Width = 279
        '
        'c1
        '
        Me.c1.Text = "Node Number"
        Me.c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c1.Width = 129
        '
        'c2
        '
        Me.c2.Text = "Signal Strength"
        Me.c2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c2.Width = 64
        '
        'c3
        '
        Me.c3.Text = "Green"
        Me.c3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c4
        '
        Me.c4.Text = "Yellow"
        Me.c4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c4.Width = 64
        '
        'c5
        '
        Me.c5.Text = "Red"
        Me.c5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c6
        '
        Me.c6.Text = "Missed"
        Me.c6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.tlvNetwork)
        Me.Panel3.Controls.Add(Me.Label143)
        Me.Panel3.Controls.Add(Me.lblNumDevsInNetwork)
        Me.Panel3.Location = New System.Drawing.Point(20, 80)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.Panel3.Size = New System.Drawing.Size(801, 338)
        Me.Panel3.TabIndex = 240
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(20, 51)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(801, 30)
        Me.Panel4.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
         me.Label2.Font = new System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 23)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "My Network"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'btnQueryNetwork
        '
        Me.btnQueryNetwork.BackColor = System.Drawing.Color.DimGray
        Me.btnQueryNetwork.ButtonText = "Get Network"
        Me.btnQueryNetwork.Location = New System.Drawing.Point(702, 14)
        Me.btnQueryNetwork.Margin = New System.Windows.Forms.Padding(1)
        Me.btnQueryNetwork.Name = "btnQueryNetwork"
        Me.btnQueryNetwork.Padding = New System.Windows.Forms.Padding(1)
        Me.btnQueryNetwork.Size = New System.Drawing.Size(117, 26)
        Me.btnQueryNetwork.TabIndex = 0
        '
        'PgNetworkFormation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnQueryNetwork)
        me.Font = new System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PgNetworkFormation"
        Me.Size = New System.Drawing.Size(821, 418)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNumDevsInNetwork As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents c0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tlvNetwork As System.Windows.Forms.TreeListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnQueryNetwork As DX80_UCT.HighlightButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetSignalQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
