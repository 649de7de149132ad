<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDontShow = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnIgnore = New HighlightButton()
        Me.btnDownload = New HighlightButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(31, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(489, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "A newer version of the DX80 User Configuration Tool is available. "
        Me.Label1.UseCompatibleTextRendering = True
        '
        'cbDontShow
        '
        Me.cbDontShow.AutoSize = True
        Me.cbDontShow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDontShow.Location = New System.Drawing.Point(12, 213)
        Me.cbDontShow.Name = "cbDontShow"
        Me.cbDontShow.Size = New System.Drawing.Size(177, 21)
        Me.cbDontShow.TabIndex = 1
        Me.cbDontShow.Text = "Don't show me this again."
        Me.cbDontShow.UseCompatibleTextRendering = True
        Me.cbDontShow.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(249, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "-or-"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'btnIgnore
        '
        Me.btnIgnore.BackColor = System.Drawing.Color.DimGray
        Me.btnIgnore.ButtonText = "Ignore"
        Me.btnIgnore.Location = New System.Drawing.Point(205, 155)
        Me.btnIgnore.Margin = New System.Windows.Forms.Padding(1)
        Me.btnIgnore.Name = "btnIgnore"
        Me.btnIgnore.Padding = New System.Windows.Forms.Padding(1)
        Me.btnIgnore.Size = New System.Drawing.Size(113, 28)
        Me.btnIgnore.TabIndex = 236
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.DimGray
        Me.btnDownload.ButtonText = "Download Latest Version"
        Me.btnDownload.Location = New System.Drawing.Point(160, 82)
        Me.btnDownload.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Padding = New System.Windows.Forms.Padding(1)
        Me.btnDownload.Size = New System.Drawing.Size(203, 28)
        Me.btnDownload.TabIndex = 235
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(534, 262)
        Me.Controls.Add(Me.btnIgnore)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbDontShow)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(550, 300)
        Me.MinimumSize = New System.Drawing.Size(550, 300)
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Software Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnIgnore As HighlightButton
    Friend WithEvents btnDownload As HighlightButton
End Class
