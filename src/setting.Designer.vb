<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setting))
        Me.controller = New System.Windows.Forms.TabControl()
        Me.settingpage = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.version_lab4 = New System.Windows.Forms.Label()
        Me.version_lab3 = New System.Windows.Forms.Label()
        Me.version_lab2 = New System.Windows.Forms.Label()
        Me.version_lab1 = New System.Windows.Forms.Label()
        Me.update_lab = New System.Windows.Forms.Label()
        Me.update_des = New System.Windows.Forms.Label()
        Me.update_butt = New System.Windows.Forms.Button()
        Me.close_tray = New System.Windows.Forms.CheckBox()
        Me.minim_tray = New System.Windows.Forms.CheckBox()
        Me.winstartup_check = New System.Windows.Forms.CheckBox()
        Me.autoupdate_check = New System.Windows.Forms.CheckBox()
        Me.creditpage = New System.Windows.Forms.TabPage()
        Me.bloglink = New System.Windows.Forms.LinkLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dev_fb_butt = New System.Windows.Forms.Panel()
        Me.dev_fb_lab = New System.Windows.Forms.Label()
        Me.dev_fb_pic = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.blogger_butt = New System.Windows.Forms.Panel()
        Me.blogger_lab = New System.Windows.Forms.Label()
        Me.blogger_pic = New System.Windows.Forms.PictureBox()
        Me.dev_twitter_butt = New System.Windows.Forms.Panel()
        Me.dev_twitter_lab = New System.Windows.Forms.Label()
        Me.dev_twitter_pic = New System.Windows.Forms.PictureBox()
        Me.youtube_butt = New System.Windows.Forms.Panel()
        Me.youtube_lab = New System.Windows.Forms.Label()
        Me.youtube_pic = New System.Windows.Forms.PictureBox()
        Me.fb_butt = New System.Windows.Forms.Panel()
        Me.fb_lab = New System.Windows.Forms.Label()
        Me.fb_pic = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.melrolin_logo = New System.Windows.Forms.PictureBox()
        Me.controller.SuspendLayout()
        Me.settingpage.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.creditpage.SuspendLayout()
        Me.dev_fb_butt.SuspendLayout()
        CType(Me.dev_fb_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.blogger_butt.SuspendLayout()
        CType(Me.blogger_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dev_twitter_butt.SuspendLayout()
        CType(Me.dev_twitter_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.youtube_butt.SuspendLayout()
        CType(Me.youtube_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fb_butt.SuspendLayout()
        CType(Me.fb_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.melrolin_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'controller
        '
        Me.controller.Controls.Add(Me.settingpage)
        Me.controller.Controls.Add(Me.creditpage)
        Me.controller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.controller.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.controller.ItemSize = New System.Drawing.Size(75, 24)
        Me.controller.Location = New System.Drawing.Point(0, 0)
        Me.controller.Name = "controller"
        Me.controller.SelectedIndex = 0
        Me.controller.Size = New System.Drawing.Size(624, 441)
        Me.controller.TabIndex = 1
        '
        'settingpage
        '
        Me.settingpage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.settingpage.Controls.Add(Me.PictureBox4)
        Me.settingpage.Controls.Add(Me.version_lab4)
        Me.settingpage.Controls.Add(Me.version_lab3)
        Me.settingpage.Controls.Add(Me.version_lab2)
        Me.settingpage.Controls.Add(Me.version_lab1)
        Me.settingpage.Controls.Add(Me.update_lab)
        Me.settingpage.Controls.Add(Me.update_des)
        Me.settingpage.Controls.Add(Me.update_butt)
        Me.settingpage.Controls.Add(Me.close_tray)
        Me.settingpage.Controls.Add(Me.minim_tray)
        Me.settingpage.Controls.Add(Me.winstartup_check)
        Me.settingpage.Controls.Add(Me.autoupdate_check)
        Me.settingpage.Location = New System.Drawing.Point(4, 28)
        Me.settingpage.Name = "settingpage"
        Me.settingpage.Size = New System.Drawing.Size(616, 409)
        Me.settingpage.TabIndex = 3
        Me.settingpage.Text = "Settings"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.updater_icon64
        Me.PictureBox4.Location = New System.Drawing.Point(48, 240)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(66, 111)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 34
        Me.PictureBox4.TabStop = False
        '
        'version_lab4
        '
        Me.version_lab4.AutoSize = True
        Me.version_lab4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_lab4.ForeColor = System.Drawing.Color.ForestGreen
        Me.version_lab4.Location = New System.Drawing.Point(475, 330)
        Me.version_lab4.Name = "version_lab4"
        Me.version_lab4.Size = New System.Drawing.Size(55, 21)
        Me.version_lab4.TabIndex = 33
        Me.version_lab4.Text = "2.0.0.0"
        '
        'version_lab3
        '
        Me.version_lab3.AutoSize = True
        Me.version_lab3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_lab3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.version_lab3.Location = New System.Drawing.Point(347, 330)
        Me.version_lab3.Name = "version_lab3"
        Me.version_lab3.Size = New System.Drawing.Size(125, 21)
        Me.version_lab3.TabIndex = 32
        Me.version_lab3.Text = "Current version :"
        '
        'version_lab2
        '
        Me.version_lab2.AutoSize = True
        Me.version_lab2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_lab2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.version_lab2.Location = New System.Drawing.Point(466, 302)
        Me.version_lab2.Name = "version_lab2"
        Me.version_lab2.Size = New System.Drawing.Size(55, 21)
        Me.version_lab2.TabIndex = 31
        Me.version_lab2.Text = "2.0.0.0"
        '
        'version_lab1
        '
        Me.version_lab1.AutoSize = True
        Me.version_lab1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_lab1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.version_lab1.Location = New System.Drawing.Point(347, 302)
        Me.version_lab1.Name = "version_lab1"
        Me.version_lab1.Size = New System.Drawing.Size(113, 21)
        Me.version_lab1.TabIndex = 30
        Me.version_lab1.Text = "Latest version :"
        '
        'update_lab
        '
        Me.update_lab.AutoSize = True
        Me.update_lab.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.update_lab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.update_lab.Location = New System.Drawing.Point(126, 240)
        Me.update_lab.Name = "update_lab"
        Me.update_lab.Size = New System.Drawing.Size(66, 21)
        Me.update_lab.TabIndex = 29
        Me.update_lab.Text = "Updater"
        '
        'update_des
        '
        Me.update_des.AutoSize = True
        Me.update_des.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.update_des.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.update_des.Location = New System.Drawing.Point(126, 271)
        Me.update_des.Name = "update_des"
        Me.update_des.Size = New System.Drawing.Size(403, 21)
        Me.update_des.TabIndex = 28
        Me.update_des.Text = "Get more new features and offers by keeping up-to-date."
        '
        'update_butt
        '
        Me.update_butt.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.update_butt.Location = New System.Drawing.Point(130, 302)
        Me.update_butt.Name = "update_butt"
        Me.update_butt.Size = New System.Drawing.Size(200, 49)
        Me.update_butt.TabIndex = 4
        Me.update_butt.Text = "Check for updates"
        Me.update_butt.UseVisualStyleBackColor = True
        '
        'close_tray
        '
        Me.close_tray.AutoSize = True
        Me.close_tray.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.close_tray.Location = New System.Drawing.Point(48, 166)
        Me.close_tray.Name = "close_tray"
        Me.close_tray.Size = New System.Drawing.Size(169, 25)
        Me.close_tray.TabIndex = 3
        Me.close_tray.Text = "Close to system tray"
        Me.close_tray.UseVisualStyleBackColor = True
        '
        'minim_tray
        '
        Me.minim_tray.AutoSize = True
        Me.minim_tray.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minim_tray.Location = New System.Drawing.Point(48, 125)
        Me.minim_tray.Name = "minim_tray"
        Me.minim_tray.Size = New System.Drawing.Size(195, 25)
        Me.minim_tray.TabIndex = 2
        Me.minim_tray.Text = "Minimize to system tray"
        Me.minim_tray.UseVisualStyleBackColor = True
        '
        'winstartup_check
        '
        Me.winstartup_check.AutoSize = True
        Me.winstartup_check.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.winstartup_check.Location = New System.Drawing.Point(48, 84)
        Me.winstartup_check.Name = "winstartup_check"
        Me.winstartup_check.Size = New System.Drawing.Size(344, 25)
        Me.winstartup_check.TabIndex = 1
        Me.winstartup_check.Text = "Run ""Light Shutter"" when the computer starts"
        Me.winstartup_check.UseVisualStyleBackColor = True
        '
        'autoupdate_check
        '
        Me.autoupdate_check.AutoSize = True
        Me.autoupdate_check.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoupdate_check.Location = New System.Drawing.Point(48, 43)
        Me.autoupdate_check.Name = "autoupdate_check"
        Me.autoupdate_check.Size = New System.Drawing.Size(250, 25)
        Me.autoupdate_check.TabIndex = 0
        Me.autoupdate_check.Text = "Automatically check for updates"
        Me.autoupdate_check.UseVisualStyleBackColor = True
        '
        'creditpage
        '
        Me.creditpage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.creditpage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.creditpage.Controls.Add(Me.bloglink)
        Me.creditpage.Controls.Add(Me.Label10)
        Me.creditpage.Controls.Add(Me.dev_fb_butt)
        Me.creditpage.Controls.Add(Me.Label8)
        Me.creditpage.Controls.Add(Me.Label7)
        Me.creditpage.Controls.Add(Me.blogger_butt)
        Me.creditpage.Controls.Add(Me.dev_twitter_butt)
        Me.creditpage.Controls.Add(Me.youtube_butt)
        Me.creditpage.Controls.Add(Me.fb_butt)
        Me.creditpage.Controls.Add(Me.Label6)
        Me.creditpage.Controls.Add(Me.Label5)
        Me.creditpage.Controls.Add(Me.Label4)
        Me.creditpage.Controls.Add(Me.TextBox1)
        Me.creditpage.Controls.Add(Me.Label3)
        Me.creditpage.Controls.Add(Me.Panel1)
        Me.creditpage.Controls.Add(Me.melrolin_logo)
        Me.creditpage.Location = New System.Drawing.Point(4, 28)
        Me.creditpage.Name = "creditpage"
        Me.creditpage.Size = New System.Drawing.Size(616, 409)
        Me.creditpage.TabIndex = 2
        Me.creditpage.Text = "Contact Info"
        '
        'bloglink
        '
        Me.bloglink.AutoSize = True
        Me.bloglink.LinkColor = System.Drawing.Color.Teal
        Me.bloglink.Location = New System.Drawing.Point(79, 172)
        Me.bloglink.Name = "bloglink"
        Me.bloglink.Size = New System.Drawing.Size(143, 17)
        Me.bloglink.TabIndex = 33
        Me.bloglink.TabStop = True
        Me.bloglink.Text = "devstudio.example"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Website:"
        '
        'dev_fb_butt
        '
        Me.dev_fb_butt.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.dev_fb_butt.Controls.Add(Me.dev_fb_lab)
        Me.dev_fb_butt.Controls.Add(Me.dev_fb_pic)
        Me.dev_fb_butt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dev_fb_butt.Location = New System.Drawing.Point(347, 211)
        Me.dev_fb_butt.Name = "dev_fb_butt"
        Me.dev_fb_butt.Size = New System.Drawing.Size(210, 36)
        Me.dev_fb_butt.TabIndex = 28
        '
        'dev_fb_lab
        '
        Me.dev_fb_lab.AutoSize = True
        Me.dev_fb_lab.BackColor = System.Drawing.Color.Transparent
        Me.dev_fb_lab.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_fb_lab.ForeColor = System.Drawing.Color.White
        Me.dev_fb_lab.Location = New System.Drawing.Point(13, 7)
        Me.dev_fb_lab.Name = "dev_fb_lab"
        Me.dev_fb_lab.Size = New System.Drawing.Size(141, 20)
        Me.dev_fb_lab.TabIndex = 23
        Me.dev_fb_lab.Text = "Follow on Facebook"
        '
        'dev_fb_pic
        '
        Me.dev_fb_pic.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.dev_fb_pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dev_fb_pic.Image = My.Resources.Resources.facebook24
        Me.dev_fb_pic.Location = New System.Drawing.Point(174, 0)
        Me.dev_fb_pic.Name = "dev_fb_pic"
        Me.dev_fb_pic.Size = New System.Drawing.Size(36, 36)
        Me.dev_fb_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.dev_fb_pic.TabIndex = 18
        Me.dev_fb_pic.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(344, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(252, 17)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Jordan Sample"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 362)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(299, 34)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "123 Example Road, Example District, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example City, Example Country 00000"
        '
        'blogger_butt
        '
        Me.blogger_butt.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.blogger_butt.Controls.Add(Me.blogger_lab)
        Me.blogger_butt.Controls.Add(Me.blogger_pic)
        Me.blogger_butt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.blogger_butt.Location = New System.Drawing.Point(21, 295)
        Me.blogger_butt.Name = "blogger_butt"
        Me.blogger_butt.Size = New System.Drawing.Size(210, 36)
        Me.blogger_butt.TabIndex = 30
        '
        'blogger_lab
        '
        Me.blogger_lab.AutoSize = True
        Me.blogger_lab.BackColor = System.Drawing.Color.Transparent
        Me.blogger_lab.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.blogger_lab.ForeColor = System.Drawing.Color.White
        Me.blogger_lab.Location = New System.Drawing.Point(13, 7)
        Me.blogger_lab.Name = "blogger_lab"
        Me.blogger_lab.Size = New System.Drawing.Size(135, 20)
        Me.blogger_lab.TabIndex = 23
        Me.blogger_lab.Text = "More free software"
        '
        'blogger_pic
        '
        Me.blogger_pic.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.blogger_pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.blogger_pic.Image = My.Resources.Resources.blogger24
        Me.blogger_pic.Location = New System.Drawing.Point(174, 0)
        Me.blogger_pic.Name = "blogger_pic"
        Me.blogger_pic.Size = New System.Drawing.Size(36, 36)
        Me.blogger_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.blogger_pic.TabIndex = 19
        Me.blogger_pic.TabStop = False
        '
        'dev_twitter_butt
        '
        Me.dev_twitter_butt.BackColor = System.Drawing.Color.DodgerBlue
        Me.dev_twitter_butt.Controls.Add(Me.dev_twitter_lab)
        Me.dev_twitter_butt.Controls.Add(Me.dev_twitter_pic)
        Me.dev_twitter_butt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dev_twitter_butt.Location = New System.Drawing.Point(347, 253)
        Me.dev_twitter_butt.Name = "dev_twitter_butt"
        Me.dev_twitter_butt.Size = New System.Drawing.Size(210, 36)
        Me.dev_twitter_butt.TabIndex = 29
        '
        'dev_twitter_lab
        '
        Me.dev_twitter_lab.AutoSize = True
        Me.dev_twitter_lab.BackColor = System.Drawing.Color.Transparent
        Me.dev_twitter_lab.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_twitter_lab.ForeColor = System.Drawing.Color.White
        Me.dev_twitter_lab.Location = New System.Drawing.Point(13, 7)
        Me.dev_twitter_lab.Name = "dev_twitter_lab"
        Me.dev_twitter_lab.Size = New System.Drawing.Size(123, 20)
        Me.dev_twitter_lab.TabIndex = 23
        Me.dev_twitter_lab.Text = "Follow on Twitter"
        '
        'dev_twitter_pic
        '
        Me.dev_twitter_pic.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.dev_twitter_pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dev_twitter_pic.Image = My.Resources.Resources.twitter24
        Me.dev_twitter_pic.Location = New System.Drawing.Point(174, 0)
        Me.dev_twitter_pic.Name = "dev_twitter_pic"
        Me.dev_twitter_pic.Size = New System.Drawing.Size(36, 36)
        Me.dev_twitter_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.dev_twitter_pic.TabIndex = 20
        Me.dev_twitter_pic.TabStop = False
        '
        'youtube_butt
        '
        Me.youtube_butt.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.youtube_butt.Controls.Add(Me.youtube_lab)
        Me.youtube_butt.Controls.Add(Me.youtube_pic)
        Me.youtube_butt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.youtube_butt.Location = New System.Drawing.Point(21, 253)
        Me.youtube_butt.Name = "youtube_butt"
        Me.youtube_butt.Size = New System.Drawing.Size(210, 36)
        Me.youtube_butt.TabIndex = 28
        '
        'youtube_lab
        '
        Me.youtube_lab.AutoSize = True
        Me.youtube_lab.BackColor = System.Drawing.Color.Transparent
        Me.youtube_lab.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.youtube_lab.ForeColor = System.Drawing.Color.White
        Me.youtube_lab.Location = New System.Drawing.Point(13, 7)
        Me.youtube_lab.Name = "youtube_lab"
        Me.youtube_lab.Size = New System.Drawing.Size(148, 20)
        Me.youtube_lab.TabIndex = 23
        Me.youtube_lab.Text = "Our Youtube Channel"
        '
        'youtube_pic
        '
        Me.youtube_pic.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.youtube_pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.youtube_pic.Image = My.Resources.Resources.Youtube20
        Me.youtube_pic.Location = New System.Drawing.Point(174, 0)
        Me.youtube_pic.Name = "youtube_pic"
        Me.youtube_pic.Size = New System.Drawing.Size(36, 36)
        Me.youtube_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.youtube_pic.TabIndex = 21
        Me.youtube_pic.TabStop = False
        '
        'fb_butt
        '
        Me.fb_butt.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fb_butt.Controls.Add(Me.fb_lab)
        Me.fb_butt.Controls.Add(Me.fb_pic)
        Me.fb_butt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fb_butt.Location = New System.Drawing.Point(21, 211)
        Me.fb_butt.Name = "fb_butt"
        Me.fb_butt.Size = New System.Drawing.Size(210, 36)
        Me.fb_butt.TabIndex = 27
        '
        'fb_lab
        '
        Me.fb_lab.AutoSize = True
        Me.fb_lab.BackColor = System.Drawing.Color.Transparent
        Me.fb_lab.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fb_lab.ForeColor = System.Drawing.Color.White
        Me.fb_lab.Location = New System.Drawing.Point(13, 7)
        Me.fb_lab.Name = "fb_lab"
        Me.fb_lab.Size = New System.Drawing.Size(136, 20)
        Me.fb_lab.TabIndex = 23
        Me.fb_lab.Text = "Our Facebook Page"
        '
        'fb_pic
        '
        Me.fb_pic.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.fb_pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fb_pic.Image = My.Resources.Resources.facebook24
        Me.fb_pic.Location = New System.Drawing.Point(174, 0)
        Me.fb_pic.Name = "fb_pic"
        Me.fb_pic.Size = New System.Drawing.Size(36, 36)
        Me.fb_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.fb_pic.TabIndex = 18
        Me.fb_pic.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(343, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 21)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Contact Developer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(344, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 17)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Call Developer : +00 000 000 000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "E-mail :"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TextBox1.Location = New System.Drawing.Point(75, 136)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(220, 25)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Text = "contact@devstudio.example"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 21)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Contact Us"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 84)
        Me.Panel1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(78, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 37)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Light Shutter"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(435, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 68)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Light Shutter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Version 2.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Copyright © 2016 Sample Studio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Rights Reserve" & _
    "d."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Light_Shutter_64
        Me.PictureBox1.Location = New System.Drawing.Point(8, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'melrolin_logo
        '
        Me.melrolin_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.melrolin_logo.Image = My.Resources.Resources.melrolin_longlogo_black
        Me.melrolin_logo.Location = New System.Drawing.Point(375, 355)
        Me.melrolin_logo.Name = "melrolin_logo"
        Me.melrolin_logo.Size = New System.Drawing.Size(238, 48)
        Me.melrolin_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.melrolin_logo.TabIndex = 14
        Me.melrolin_logo.TabStop = False
        '
        'setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(624, 441)
        Me.Controls.Add(Me.controller)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "setting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Light Shutter: Customization"
        Me.controller.ResumeLayout(False)
        Me.settingpage.ResumeLayout(False)
        Me.settingpage.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.creditpage.ResumeLayout(False)
        Me.creditpage.PerformLayout()
        Me.dev_fb_butt.ResumeLayout(False)
        Me.dev_fb_butt.PerformLayout()
        CType(Me.dev_fb_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.blogger_butt.ResumeLayout(False)
        Me.blogger_butt.PerformLayout()
        CType(Me.blogger_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dev_twitter_butt.ResumeLayout(False)
        Me.dev_twitter_butt.PerformLayout()
        CType(Me.dev_twitter_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.youtube_butt.ResumeLayout(False)
        Me.youtube_butt.PerformLayout()
        CType(Me.youtube_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fb_butt.ResumeLayout(False)
        Me.fb_butt.PerformLayout()
        CType(Me.fb_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.melrolin_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents controller As System.Windows.Forms.TabControl
    Friend WithEvents creditpage As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents settingpage As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents version_lab4 As System.Windows.Forms.Label
    Friend WithEvents version_lab3 As System.Windows.Forms.Label
    Friend WithEvents version_lab2 As System.Windows.Forms.Label
    Friend WithEvents version_lab1 As System.Windows.Forms.Label
    Friend WithEvents update_lab As System.Windows.Forms.Label
    Friend WithEvents update_des As System.Windows.Forms.Label
    Friend WithEvents update_butt As System.Windows.Forms.Button
    Friend WithEvents close_tray As System.Windows.Forms.CheckBox
    Friend WithEvents minim_tray As System.Windows.Forms.CheckBox
    Friend WithEvents winstartup_check As System.Windows.Forms.CheckBox
    Friend WithEvents autoupdate_check As System.Windows.Forms.CheckBox
    Friend WithEvents melrolin_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents blogger_butt As System.Windows.Forms.Panel
    Friend WithEvents blogger_lab As System.Windows.Forms.Label
    Friend WithEvents blogger_pic As System.Windows.Forms.PictureBox
    Friend WithEvents dev_twitter_butt As System.Windows.Forms.Panel
    Friend WithEvents dev_twitter_lab As System.Windows.Forms.Label
    Friend WithEvents dev_twitter_pic As System.Windows.Forms.PictureBox
    Friend WithEvents youtube_butt As System.Windows.Forms.Panel
    Friend WithEvents youtube_lab As System.Windows.Forms.Label
    Friend WithEvents youtube_pic As System.Windows.Forms.PictureBox
    Friend WithEvents fb_butt As System.Windows.Forms.Panel
    Friend WithEvents fb_lab As System.Windows.Forms.Label
    Friend WithEvents fb_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents bloglink As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dev_fb_butt As System.Windows.Forms.Panel
    Friend WithEvents dev_fb_lab As System.Windows.Forms.Label
    Friend WithEvents dev_fb_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
