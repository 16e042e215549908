<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class counter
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
        Me.countbox = New System.Windows.Forms.Label()
        Me.cancellink = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'countbox
        '
        Me.countbox.AutoSize = True
        Me.countbox.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countbox.Location = New System.Drawing.Point(76, 20)
        Me.countbox.Name = "countbox"
        Me.countbox.Size = New System.Drawing.Size(41, 32)
        Me.countbox.TabIndex = 0
        Me.countbox.Text = "00"
        '
        'cancellink
        '
        Me.cancellink.ActiveLinkColor = System.Drawing.Color.Coral
        Me.cancellink.AutoSize = True
        Me.cancellink.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancellink.LinkColor = System.Drawing.Color.OrangeRed
        Me.cancellink.Location = New System.Drawing.Point(142, 50)
        Me.cancellink.Name = "cancellink"
        Me.cancellink.Size = New System.Drawing.Size(56, 21)
        Me.cancellink.TabIndex = 1
        Me.cancellink.TabStop = True
        Me.cancellink.Text = "Cancel"
        '
        'counter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(200, 75)
        Me.Controls.Add(Me.cancellink)
        Me.Controls.Add(Me.countbox)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "counter"
        Me.Opacity = 0.75R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "counter"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents countbox As System.Windows.Forms.Label
    Friend WithEvents cancellink As System.Windows.Forms.LinkLabel
End Class
