<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUctTherm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlUctTherm))
        Me.pnlVal = New GradientPanel.GradientPanel
        Me.pnlTherm = New GradientPanel.GradientPanel
        Me.lblUL = New System.Windows.Forms.Label
        Me.lblVal = New System.Windows.Forms.Label
        Me.lblGaugeTop = New System.Windows.Forms.Label
        Me.lblGaugeBottom = New System.Windows.Forms.Label
        Me.lblMidUpper = New System.Windows.Forms.Label
        Me.lblMidLower = New System.Windows.Forms.Label
        Me.pnlTherm.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlVal
        '
        Me.pnlVal.BackgroundImage = CType(resources.GetObject("pnlVal.BackgroundImage"), System.Drawing.Image)
        Me.pnlVal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlVal.Location = New System.Drawing.Point(-1, 109)
        Me.pnlVal.Name = "pnlVal"
        Me.pnlVal.PageEndColor = System.Drawing.Color.Maroon
        Me.pnlVal.PageStartColor = System.Drawing.Color.DarkBlue
        Me.pnlVal.Size = New System.Drawing.Size(31, 168)
        Me.pnlVal.TabIndex = 0
        '
        'pnlTherm
        '
        Me.pnlTherm.BackgroundImage = CType(resources.GetObject("pnlTherm.BackgroundImage"), System.Drawing.Image)
        Me.pnlTherm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTherm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTherm.Controls.Add(Me.pnlVal)
        Me.pnlTherm.Location = New System.Drawing.Point(147, 3)
        Me.pnlTherm.Name = "pnlTherm"
        Me.pnlTherm.PageEndColor = System.Drawing.Color.White
        Me.pnlTherm.PageStartColor = System.Drawing.Color.White
        Me.pnlTherm.Size = New System.Drawing.Size(29, 168)
        Me.pnlTherm.TabIndex = 1
        '
        'lblUL
        '
        Me.lblUL.AutoSize = True
        Me.lblUL.ForeColor = System.Drawing.Color.Blue
        Me.lblUL.Location = New System.Drawing.Point(12, 12)
        Me.lblUL.Name = "lblUL"
        Me.lblUL.Size = New System.Drawing.Size(16, 13)
        Me.lblUL.TabIndex = 2
        Me.lblUL.Text = "..."
        '
        'lblVal
        '
        Me.lblVal.Location = New System.Drawing.Point(10, 87)
        Me.lblVal.Name = "lblVal"
        Me.lblVal.Size = New System.Drawing.Size(126, 13)
        Me.lblVal.TabIndex = 3
        Me.lblVal.Text = "..."
        Me.lblVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGaugeTop
        '
        Me.lblGaugeTop.AutoSize = True
        Me.lblGaugeTop.Location = New System.Drawing.Point(182, 3)
        Me.lblGaugeTop.Name = "lblGaugeTop"
        Me.lblGaugeTop.Size = New System.Drawing.Size(25, 13)
        Me.lblGaugeTop.TabIndex = 4
        Me.lblGaugeTop.Text = "100"
        '
        'lblGaugeBottom
        '
        Me.lblGaugeBottom.AutoSize = True
        Me.lblGaugeBottom.Location = New System.Drawing.Point(182, 158)
        Me.lblGaugeBottom.Name = "lblGaugeBottom"
        Me.lblGaugeBottom.Size = New System.Drawing.Size(22, 13)
        Me.lblGaugeBottom.TabIndex = 5
        Me.lblGaugeBottom.Text = "-50"
        '
        'lblMidUpper
        '
        Me.lblMidUpper.AutoSize = True
        Me.lblMidUpper.Location = New System.Drawing.Point(182, 54)
        Me.lblMidUpper.Name = "lblMidUpper"
        Me.lblMidUpper.Size = New System.Drawing.Size(19, 13)
        Me.lblMidUpper.TabIndex = 6
        Me.lblMidUpper.Text = "50"
        '
        'lblMidLower
        '
        Me.lblMidLower.AutoSize = True
        Me.lblMidLower.Location = New System.Drawing.Point(182, 106)
        Me.lblMidLower.Name = "lblMidLower"
        Me.lblMidLower.Size = New System.Drawing.Size(13, 13)
        Me.lblMidLower.TabIndex = 7
        Me.lblMidLower.Text = "0"
        '
        'ctlUctTherm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblMidLower)
        Me.Controls.Add(Me.lblMidUpper)
        Me.Controls.Add(Me.lblGaugeBottom)
        Me.Controls.Add(Me.lblGaugeTop)
        Me.Controls.Add(Me.lblVal)
        Me.Controls.Add(Me.lblUL)
        Me.Controls.Add(Me.pnlTherm)
        Me.Name = "ctlUctTherm"
        Me.Size = New System.Drawing.Size(217, 174)
        Me.pnlTherm.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlVal As GradientPanel.GradientPanel
    Friend WithEvents pnlTherm As GradientPanel.GradientPanel
    Friend WithEvents lblUL As Label
    Friend WithEvents lblVal As Label
    Friend WithEvents lblGaugeTop As Label
    Friend WithEvents lblGaugeBottom As Label
    Friend WithEvents lblMidUpper As System.Windows.Forms.Label
    Friend WithEvents lblMidLower As System.Windows.Forms.Label

End Class
