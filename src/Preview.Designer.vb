<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(preview))
        Me.screenpic = New System.Windows.Forms.PictureBox
        Me.savebutt = New System.Windows.Forms.PictureBox
        Me.cropbutt = New System.Windows.Forms.PictureBox
        Me.hinter = New System.Windows.Forms.ToolTip(Me.components)
        Me.rotatebutt = New System.Windows.Forms.PictureBox
        Me.flipHbutt = New System.Windows.Forms.PictureBox
        Me.flipVbutt = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.area = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        CType(Me.screenpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.savebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cropbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rotatebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flipHbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flipVbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.area.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screenpic
        '
        Me.screenpic.BackColor = System.Drawing.Color.White
        Me.screenpic.Cursor = System.Windows.Forms.Cursors.Cross
        Me.screenpic.Location = New System.Drawing.Point(0, 0)
        Me.screenpic.Name = "screenpic"
        Me.screenpic.Size = New System.Drawing.Size(500, 300)
        Me.screenpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.screenpic.TabIndex = 0
        Me.screenpic.TabStop = False
        '
        'savebutt
        '
        Me.savebutt.BackColor = System.Drawing.Color.Transparent
        Me.savebutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.savebutt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.savebutt.Image = My.Resources.Resources.SaveIcon
        Me.savebutt.Location = New System.Drawing.Point(13, 5)
        Me.savebutt.Name = "savebutt"
        Me.savebutt.Size = New System.Drawing.Size(40, 40)
        Me.savebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.savebutt.TabIndex = 7
        Me.savebutt.TabStop = False
        Me.hinter.SetToolTip(Me.savebutt, "Save ( Ctrl+S )")
        '
        'cropbutt
        '
        Me.cropbutt.BackColor = System.Drawing.Color.Transparent
        Me.cropbutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cropbutt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cropbutt.Image = My.Resources.Resources.CropIcon
        Me.cropbutt.Location = New System.Drawing.Point(67, 5)
        Me.cropbutt.Name = "cropbutt"
        Me.cropbutt.Size = New System.Drawing.Size(40, 40)
        Me.cropbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.cropbutt.TabIndex = 8
        Me.cropbutt.TabStop = False
        Me.hinter.SetToolTip(Me.cropbutt, "Crop ( Shift+C )")
        '
        'rotatebutt
        '
        Me.rotatebutt.BackColor = System.Drawing.Color.Transparent
        Me.rotatebutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rotatebutt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rotatebutt.Image = My.Resources.Resources.RotateIcon
        Me.rotatebutt.Location = New System.Drawing.Point(121, 5)
        Me.rotatebutt.Name = "rotatebutt"
        Me.rotatebutt.Size = New System.Drawing.Size(40, 40)
        Me.rotatebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.rotatebutt.TabIndex = 10
        Me.rotatebutt.TabStop = False
        Me.hinter.SetToolTip(Me.rotatebutt, "Rotate ( Shift+R )")
        '
        'flipHbutt
        '
        Me.flipHbutt.BackColor = System.Drawing.Color.Transparent
        Me.flipHbutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flipHbutt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.flipHbutt.Image = My.Resources.Resources.FlipIcon
        Me.flipHbutt.Location = New System.Drawing.Point(167, 5)
        Me.flipHbutt.Name = "flipHbutt"
        Me.flipHbutt.Size = New System.Drawing.Size(40, 40)
        Me.flipHbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.flipHbutt.TabIndex = 11
        Me.flipHbutt.TabStop = False
        Me.hinter.SetToolTip(Me.flipHbutt, "Flip Horizontal ( Shift+H )")
        '
        'flipVbutt
        '
        Me.flipVbutt.BackColor = System.Drawing.Color.Transparent
        Me.flipVbutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flipVbutt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.flipVbutt.Image = My.Resources.Resources.FlipVertical48
        Me.flipVbutt.Location = New System.Drawing.Point(213, 5)
        Me.flipVbutt.Name = "flipVbutt"
        Me.flipVbutt.Size = New System.Drawing.Size(40, 40)
        Me.flipVbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.flipVbutt.TabIndex = 16
        Me.flipVbutt.TabStop = False
        Me.hinter.SetToolTip(Me.flipVbutt, "Flip Vertical ( Shift+V )")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.Location = New System.Drawing.Point(59, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 36)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'area
        '
        Me.area.AutoScroll = True
        Me.area.AutoSize = True
        Me.area.BackColor = System.Drawing.Color.Transparent
        Me.area.Controls.Add(Me.screenpic)
        Me.area.Dock = System.Windows.Forms.DockStyle.Fill
        Me.area.Location = New System.Drawing.Point(0, 50)
        Me.area.Name = "area"
        Me.area.Size = New System.Drawing.Size(784, 511)
        Me.area.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.flipVbutt)
        Me.Panel1.Controls.Add(Me.flipHbutt)
        Me.Panel1.Controls.Add(Me.savebutt)
        Me.Panel1.Controls.Add(Me.cropbutt)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.rotatebutt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 50)
        Me.Panel1.TabIndex = 16
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 1)
        Me.Panel2.TabIndex = 18
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox2.Location = New System.Drawing.Point(113, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(2, 36)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.area)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "preview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preview Screenshot"
        CType(Me.screenpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.savebutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cropbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rotatebutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flipHbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flipVbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.area.ResumeLayout(False)
        Me.area.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screenpic As System.Windows.Forms.PictureBox
    Friend WithEvents savebutt As System.Windows.Forms.PictureBox
    Friend WithEvents cropbutt As System.Windows.Forms.PictureBox
    Friend WithEvents hinter As System.Windows.Forms.ToolTip
    Friend WithEvents rotatebutt As System.Windows.Forms.PictureBox
    Friend WithEvents flipHbutt As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents area As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents flipVbutt As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
