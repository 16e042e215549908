<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainpage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Me.border = New System.Windows.Forms.Panel
        Me.pinbutt = New System.Windows.Forms.PictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.minimbutt = New System.Windows.Forms.PictureBox
        Me.closebutt = New System.Windows.Forms.PictureBox
        Me.name_pic = New System.Windows.Forms.PictureBox
        Me.name_lab = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Mover = New System.Windows.Forms.Timer(Me.components)
        Me.countdown = New System.Windows.Forms.Timer(Me.components)
        Me.capbutt = New System.Windows.Forms.Panel
        Me.caplab = New System.Windows.Forms.Label
        Me.captime = New System.Windows.Forms.Timer(Me.components)
        Me.backbutt = New System.Windows.Forms.PictureBox
        Me.nextbutt = New System.Windows.Forms.PictureBox
        Me.numbox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.creditlink = New System.Windows.Forms.LinkLabel
        Me.updatelink = New System.Windows.Forms.LinkLabel
        Me.morelink = New System.Windows.Forms.LinkLabel
        Me.hinter = New System.Windows.Forms.ToolTip(Me.components)
        Me.twitterbutt = New System.Windows.Forms.PictureBox
        Me.bloggerbutt = New System.Windows.Forms.PictureBox
        Me.fbbutt = New System.Windows.Forms.PictureBox
        Me.youtubebutt = New System.Windows.Forms.PictureBox
        Me.noty = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.noty_con = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cap_con = New System.Windows.Forms.ToolStripMenuItem
        Me.Launch_con = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.Settings_con = New System.Windows.Forms.ToolStripMenuItem
        Me.Abouts_con = New System.Windows.Forms.ToolStripMenuItem
        Me.Updates_con = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.more_con = New System.Windows.Forms.ToolStripMenuItem
        Me.Close_con = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.versionlab = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.newversion = New System.Windows.Forms.Label
        Me.border.SuspendLayout()
        CType(Me.pinbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minimbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.name_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.capbutt.SuspendLayout()
        CType(Me.backbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nextbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.twitterbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bloggerbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fbbutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.youtubebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.noty_con.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'border
        '
        Me.border.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.border.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.border.Controls.Add(Me.pinbutt)
        Me.border.Controls.Add(Me.Panel5)
        Me.border.Controls.Add(Me.Panel4)
        Me.border.Controls.Add(Me.minimbutt)
        Me.border.Controls.Add(Me.closebutt)
        Me.border.Controls.Add(Me.name_pic)
        Me.border.Controls.Add(Me.name_lab)
        Me.border.Dock = System.Windows.Forms.DockStyle.Top
        Me.border.Location = New System.Drawing.Point(0, 0)
        Me.border.Name = "border"
        Me.border.Size = New System.Drawing.Size(370, 30)
        Me.border.TabIndex = 0
        '
        'pinbutt
        '
        Me.pinbutt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pinbutt.BackColor = System.Drawing.Color.Transparent
        Me.pinbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pinbutt.Image = Global.Light_Shutter.My.Resources.Resources.Pinbutt
        Me.pinbutt.Location = New System.Drawing.Point(244, 0)
        Me.pinbutt.Name = "pinbutt"
        Me.pinbutt.Size = New System.Drawing.Size(42, 30)
        Me.pinbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pinbutt.TabIndex = 30
        Me.pinbutt.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(48, 1)
        Me.Panel5.TabIndex = 28
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 30)
        Me.Panel4.TabIndex = 29
        '
        'minimbutt
        '
        Me.minimbutt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.minimbutt.BackColor = System.Drawing.Color.Transparent
        Me.minimbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minimbutt.Image = Global.Light_Shutter.My.Resources.Resources.minimizebutt
        Me.minimbutt.Location = New System.Drawing.Point(286, 0)
        Me.minimbutt.Name = "minimbutt"
        Me.minimbutt.Size = New System.Drawing.Size(42, 30)
        Me.minimbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.minimbutt.TabIndex = 4
        Me.minimbutt.TabStop = False
        '
        'closebutt
        '
        Me.closebutt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closebutt.BackColor = System.Drawing.Color.Transparent
        Me.closebutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closebutt.Image = Global.Light_Shutter.My.Resources.Resources.closebutt
        Me.closebutt.Location = New System.Drawing.Point(328, 0)
        Me.closebutt.Name = "closebutt"
        Me.closebutt.Size = New System.Drawing.Size(42, 30)
        Me.closebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.closebutt.TabIndex = 3
        Me.closebutt.TabStop = False
        '
        'name_pic
        '
        Me.name_pic.BackColor = System.Drawing.Color.WhiteSmoke
        Me.name_pic.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.name_pic.Image = Global.Light_Shutter.My.Resources.Resources.Light_Shutter_Nude24
        Me.name_pic.Location = New System.Drawing.Point(0, 0)
        Me.name_pic.Name = "name_pic"
        Me.name_pic.Size = New System.Drawing.Size(48, 30)
        Me.name_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.name_pic.TabIndex = 3
        Me.name_pic.TabStop = False
        '
        'name_lab
        '
        Me.name_lab.AutoSize = True
        Me.name_lab.BackColor = System.Drawing.Color.Transparent
        Me.name_lab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.name_lab.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.name_lab.Location = New System.Drawing.Point(53, 6)
        Me.name_lab.Name = "name_lab"
        Me.name_lab.Size = New System.Drawing.Size(81, 17)
        Me.name_lab.TabIndex = 3
        Me.name_lab.Text = "Light Shutter"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(35, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Start in"
        '
        'Mover
        '
        Me.Mover.Interval = 10
        '
        'capbutt
        '
        Me.capbutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.capbutt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.capbutt.Controls.Add(Me.caplab)
        Me.capbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.capbutt.Location = New System.Drawing.Point(82, 121)
        Me.capbutt.Name = "capbutt"
        Me.capbutt.Size = New System.Drawing.Size(210, 35)
        Me.capbutt.TabIndex = 5
        Me.hinter.SetToolTip(Me.capbutt, "Press ( Enter )")
        '
        'caplab
        '
        Me.caplab.AutoSize = True
        Me.caplab.BackColor = System.Drawing.Color.Transparent
        Me.caplab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caplab.ForeColor = System.Drawing.Color.Black
        Me.caplab.Location = New System.Drawing.Point(54, 9)
        Me.caplab.Name = "caplab"
        Me.caplab.Size = New System.Drawing.Size(102, 17)
        Me.caplab.TabIndex = 0
        Me.caplab.Text = "Take Screenshot"
        Me.hinter.SetToolTip(Me.caplab, "Press ( Enter )")
        '
        'captime
        '
        Me.captime.Interval = 80
        '
        'backbutt
        '
        Me.backbutt.BackColor = System.Drawing.Color.Transparent
        Me.backbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.backbutt.Image = Global.Light_Shutter.My.Resources.Resources.back
        Me.backbutt.Location = New System.Drawing.Point(259, 62)
        Me.backbutt.Name = "backbutt"
        Me.backbutt.Size = New System.Drawing.Size(38, 38)
        Me.backbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.backbutt.TabIndex = 6
        Me.backbutt.TabStop = False
        '
        'nextbutt
        '
        Me.nextbutt.BackColor = System.Drawing.Color.Transparent
        Me.nextbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nextbutt.Image = Global.Light_Shutter.My.Resources.Resources._next
        Me.nextbutt.Location = New System.Drawing.Point(297, 62)
        Me.nextbutt.Name = "nextbutt"
        Me.nextbutt.Size = New System.Drawing.Size(38, 38)
        Me.nextbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.nextbutt.TabIndex = 7
        Me.nextbutt.TabStop = False
        '
        'numbox
        '
        Me.numbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.numbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numbox.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numbox.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.numbox.Location = New System.Drawing.Point(95, 65)
        Me.numbox.Name = "numbox"
        Me.numbox.Size = New System.Drawing.Size(159, 32)
        Me.numbox.TabIndex = 8
        Me.numbox.Text = "0"
        Me.numbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(205, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "SEC."
        '
        'creditlink
        '
        Me.creditlink.AutoSize = True
        Me.creditlink.BackColor = System.Drawing.Color.Transparent
        Me.creditlink.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditlink.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.creditlink.Location = New System.Drawing.Point(303, 6)
        Me.creditlink.Name = "creditlink"
        Me.creditlink.Size = New System.Drawing.Size(63, 13)
        Me.creditlink.TabIndex = 14
        Me.creditlink.TabStop = True
        Me.creditlink.Text = "Contact Us"
        '
        'updatelink
        '
        Me.updatelink.AutoSize = True
        Me.updatelink.BackColor = System.Drawing.Color.Transparent
        Me.updatelink.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updatelink.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.updatelink.Location = New System.Drawing.Point(247, 6)
        Me.updatelink.Name = "updatelink"
        Me.updatelink.Size = New System.Drawing.Size(50, 13)
        Me.updatelink.TabIndex = 13
        Me.updatelink.TabStop = True
        Me.updatelink.Text = "Updates"
        '
        'morelink
        '
        Me.morelink.AutoSize = True
        Me.morelink.BackColor = System.Drawing.Color.Transparent
        Me.morelink.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.morelink.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.morelink.Location = New System.Drawing.Point(192, 6)
        Me.morelink.Name = "morelink"
        Me.morelink.Size = New System.Drawing.Size(49, 13)
        Me.morelink.TabIndex = 11
        Me.morelink.TabStop = True
        Me.morelink.Text = "Settings"
        '
        'twitterbutt
        '
        Me.twitterbutt.BackColor = System.Drawing.Color.DodgerBlue
        Me.twitterbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.twitterbutt.Image = Global.Light_Shutter.My.Resources.Resources.twitter24
        Me.twitterbutt.Location = New System.Drawing.Point(0, 0)
        Me.twitterbutt.Name = "twitterbutt"
        Me.twitterbutt.Size = New System.Drawing.Size(30, 26)
        Me.twitterbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.twitterbutt.TabIndex = 16
        Me.twitterbutt.TabStop = False
        Me.hinter.SetToolTip(Me.twitterbutt, "Our Developer on Twitter")
        '
        'bloggerbutt
        '
        Me.bloggerbutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.bloggerbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bloggerbutt.Image = Global.Light_Shutter.My.Resources.Resources.blogger24
        Me.bloggerbutt.Location = New System.Drawing.Point(60, 0)
        Me.bloggerbutt.Name = "bloggerbutt"
        Me.bloggerbutt.Size = New System.Drawing.Size(30, 26)
        Me.bloggerbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.bloggerbutt.TabIndex = 15
        Me.bloggerbutt.TabStop = False
        Me.hinter.SetToolTip(Me.bloggerbutt, "Our Websites and Blogs")
        '
        'fbbutt
        '
        Me.fbbutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.fbbutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fbbutt.Image = Global.Light_Shutter.My.Resources.Resources.facebook24
        Me.fbbutt.Location = New System.Drawing.Point(30, 0)
        Me.fbbutt.Name = "fbbutt"
        Me.fbbutt.Size = New System.Drawing.Size(30, 26)
        Me.fbbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.fbbutt.TabIndex = 10
        Me.fbbutt.TabStop = False
        Me.hinter.SetToolTip(Me.fbbutt, "Our Page on Facebook")
        '
        'youtubebutt
        '
        Me.youtubebutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.youtubebutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.youtubebutt.Image = Global.Light_Shutter.My.Resources.Resources.Youtube20
        Me.youtubebutt.Location = New System.Drawing.Point(90, 0)
        Me.youtubebutt.Name = "youtubebutt"
        Me.youtubebutt.Size = New System.Drawing.Size(30, 26)
        Me.youtubebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.youtubebutt.TabIndex = 17
        Me.youtubebutt.TabStop = False
        Me.hinter.SetToolTip(Me.youtubebutt, "Our Youtube Channel")
        '
        'noty
        '
        Me.noty.ContextMenuStrip = Me.noty_con
        Me.noty.Icon = CType(resources.GetObject("noty.Icon"), System.Drawing.Icon)
        Me.noty.Text = "Light Shutter"
        '
        'noty_con
        '
        Me.noty_con.BackColor = System.Drawing.Color.Gainsboro
        Me.noty_con.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cap_con, Me.Launch_con, Me.ToolStripMenuItem3, Me.Settings_con, Me.Abouts_con, Me.Updates_con, Me.ToolStripMenuItem2, Me.more_con, Me.Close_con})
        Me.noty_con.Name = "noty_con"
        Me.noty_con.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.noty_con.Size = New System.Drawing.Size(199, 192)
        '
        'cap_con
        '
        Me.cap_con.Name = "cap_con"
        Me.cap_con.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.cap_con.Size = New System.Drawing.Size(198, 22)
        Me.cap_con.Text = "Take Screenshot"
        '
        'Launch_con
        '
        Me.Launch_con.Name = "Launch_con"
        Me.Launch_con.Size = New System.Drawing.Size(198, 22)
        Me.Launch_con.Text = "Launch Program"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(195, 6)
        '
        'Settings_con
        '
        Me.Settings_con.Name = "Settings_con"
        Me.Settings_con.Size = New System.Drawing.Size(198, 22)
        Me.Settings_con.Text = "Settings"
        '
        'Abouts_con
        '
        Me.Abouts_con.Name = "Abouts_con"
        Me.Abouts_con.Size = New System.Drawing.Size(198, 22)
        Me.Abouts_con.Text = "Contact Us"
        '
        'Updates_con
        '
        Me.Updates_con.Name = "Updates_con"
        Me.Updates_con.Size = New System.Drawing.Size(198, 22)
        Me.Updates_con.Text = "Check for updates"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(195, 6)
        '
        'more_con
        '
        Me.more_con.Name = "more_con"
        Me.more_con.Size = New System.Drawing.Size(198, 22)
        Me.more_con.Text = "More Free Software..."
        '
        'Close_con
        '
        Me.Close_con.BackColor = System.Drawing.Color.Gainsboro
        Me.Close_con.Name = "Close_con"
        Me.Close_con.Size = New System.Drawing.Size(198, 22)
        Me.Close_con.Text = "Close Program"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.youtubebutt)
        Me.Panel1.Controls.Add(Me.twitterbutt)
        Me.Panel1.Controls.Add(Me.bloggerbutt)
        Me.Panel1.Controls.Add(Me.fbbutt)
        Me.Panel1.Controls.Add(Me.creditlink)
        Me.Panel1.Controls.Add(Me.updatelink)
        Me.Panel1.Controls.Add(Me.morelink)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(370, 26)
        Me.Panel1.TabIndex = 9
        '
        'versionlab
        '
        Me.versionlab.AutoSize = True
        Me.versionlab.BackColor = System.Drawing.Color.Transparent
        Me.versionlab.ForeColor = System.Drawing.Color.Black
        Me.versionlab.Location = New System.Drawing.Point(344, 170)
        Me.versionlab.Name = "versionlab"
        Me.versionlab.Size = New System.Drawing.Size(22, 13)
        Me.versionlab.TabIndex = 29
        Me.versionlab.Text = "2.0"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 156)
        Me.Panel2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(369, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 156)
        Me.Panel3.TabIndex = 11
        '
        'newversion
        '
        Me.newversion.AutoSize = True
        Me.newversion.Location = New System.Drawing.Point(9, 170)
        Me.newversion.Name = "newversion"
        Me.newversion.Size = New System.Drawing.Size(40, 13)
        Me.newversion.TabIndex = 30
        Me.newversion.Text = "2.0.0.0"
        Me.newversion.Visible = False
        '
        'Mainpage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = Global.Light_Shutter.My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(370, 212)
        Me.Controls.Add(Me.newversion)
        Me.Controls.Add(Me.versionlab)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.border)
        Me.Controls.Add(Me.nextbutt)
        Me.Controls.Add(Me.capbutt)
        Me.Controls.Add(Me.backbutt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numbox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Mainpage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Light Shutter"
        Me.border.ResumeLayout(False)
        Me.border.PerformLayout()
        CType(Me.pinbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minimbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closebutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.name_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.capbutt.ResumeLayout(False)
        Me.capbutt.PerformLayout()
        CType(Me.backbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nextbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.twitterbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bloggerbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fbbutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.youtubebutt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.noty_con.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents border As System.Windows.Forms.Panel
    Friend WithEvents name_lab As System.Windows.Forms.Label
    Friend WithEvents name_pic As System.Windows.Forms.PictureBox
    Friend WithEvents closebutt As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents minimbutt As System.Windows.Forms.PictureBox
    Friend WithEvents Mover As System.Windows.Forms.Timer
    Friend WithEvents countdown As System.Windows.Forms.Timer
    Friend WithEvents capbutt As System.Windows.Forms.Panel
    Friend WithEvents caplab As System.Windows.Forms.Label
    Friend WithEvents captime As System.Windows.Forms.Timer
    Friend WithEvents backbutt As System.Windows.Forms.PictureBox
    Friend WithEvents nextbutt As System.Windows.Forms.PictureBox
    Friend WithEvents numbox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents morelink As System.Windows.Forms.LinkLabel
    Friend WithEvents updatelink As System.Windows.Forms.LinkLabel
    Friend WithEvents hinter As System.Windows.Forms.ToolTip
    Friend WithEvents creditlink As System.Windows.Forms.LinkLabel
    Friend WithEvents noty As System.Windows.Forms.NotifyIcon
    Friend WithEvents noty_con As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents fbbutt As System.Windows.Forms.PictureBox
    Friend WithEvents bloggerbutt As System.Windows.Forms.PictureBox
    Friend WithEvents twitterbutt As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents youtubebutt As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents versionlab As System.Windows.Forms.Label
    Friend WithEvents pinbutt As System.Windows.Forms.PictureBox
    Friend WithEvents Close_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cap_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Launch_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Settings_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Updates_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Abouts_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents more_con As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents newversion As System.Windows.Forms.Label
End Class
