<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgHelp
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnUserConfigHelp = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(20, 20)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(400, 20)
        Me.lblHelp.TabIndex = 0
        Me.lblHelp.Text = "Help and documentation"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(20, 50)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(220, 28)
        Me.btnHelp.TabIndex = 1
        Me.btnHelp.Text = "Help"
        '
        'btnUserConfigHelp
        '
        Me.btnUserConfigHelp.Location = New System.Drawing.Point(20, 86)
        Me.btnUserConfigHelp.Name = "btnUserConfigHelp"
        Me.btnUserConfigHelp.Size = New System.Drawing.Size(220, 28)
        Me.btnUserConfigHelp.TabIndex = 2
        Me.btnUserConfigHelp.Text = "User Configuration Help"
        '
        'PgHelp
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnUserConfigHelp)
        Me.Name = "PgHelp"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnUserConfigHelp As System.Windows.Forms.Button
End Class
