<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuDeviceConfig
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
        Me.rwMapsMenuTbl = New System.Windows.Forms.TableLayoutPanel()
        Me.rwTable = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rwMapsMenuTbl
        '
        Me.rwMapsMenuTbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.rwMapsMenuTbl.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.rwMapsMenuTbl.ColumnCount = 7
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwMapsMenuTbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rwMapsMenuTbl.Location = New System.Drawing.Point(0, 0)
        Me.rwMapsMenuTbl.Margin = New System.Windows.Forms.Padding(0)
        Me.rwMapsMenuTbl.Name = "rwMapsMenuTbl"
        Me.rwMapsMenuTbl.RowCount = 1
        Me.rwMapsMenuTbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.rwMapsMenuTbl.Size = New System.Drawing.Size(930, 40)
        Me.rwMapsMenuTbl.TabIndex = 31
        '
        'rwTable
        '
        Me.rwTable.AutoSize = True
        Me.rwTable.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rwTable.ColumnCount = 1
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rwTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rwTable.Location = New System.Drawing.Point(0, 0)
        Me.rwTable.Margin = New System.Windows.Forms.Padding(0)
        Me.rwTable.Name = "rwTable"
        Me.rwTable.RowCount = 2
        Me.rwTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rwTable.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rwTable.Size = New System.Drawing.Size(0, 0)
        Me.rwTable.TabIndex = 32
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Panel1.Controls.Add(Me.rwMapsMenuTbl)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(930, 40)
        Me.Panel1.TabIndex = 33
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Panel2.Controls.Add(Me.rwTable)
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 0)
        Me.Panel2.TabIndex = 34
        '
        'MenuDeviceConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "MenuDeviceConfig"
        Me.Size = New System.Drawing.Size(930, 42)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents rwMapsMenuTbl As System.Windows.Forms.TableLayoutPanel
    Public WithEvents rwTable As System.Windows.Forms.TableLayoutPanel

End Class
