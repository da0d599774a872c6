Partial Class ui_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ui_main))
        Me.launcher_top = New System.Windows.Forms.Panel()
        Me.mbtn_howtos = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rtb = New System.Windows.Forms.RichTextBox()
        Me.mbtn_login = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tablist = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tab_updates = New System.Windows.Forms.Label()
        Me.tab_themes = New System.Windows.Forms.Label()
        Me.tab_graphics = New System.Windows.Forms.Label()
        Me.tab_switches = New System.Windows.Forms.Label()
        Me.tab_scores = New System.Windows.Forms.Label()
        Me.tab_leagues = New System.Windows.Forms.Label()
        Me.tab_home = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panelcolorind = New System.Windows.Forms.Panel()
        Me.openingweb = New System.Windows.Forms.Timer(Me.components)
        Me.fadingout = New System.Windows.Forms.Timer(Me.components)
        Me.timechange = New System.Windows.Forms.Timer(Me.components)
        Me.fadingin = New System.Windows.Forms.Timer(Me.components)
        Me.gamemenu_updates = New System.Windows.Forms.Panel()
        Me.sisahari = New System.Windows.Forms.Label()
        Me.labeldateinfo = New System.Windows.Forms.Label()
        Me.mbtn_dtwa = New System.Windows.Forms.Label()
        Me.mbtn_awaykit = New System.Windows.Forms.Label()
        Me.mbtn_requesttheme = New System.Windows.Forms.Label()
        Me.mbtn_updatenow = New System.Windows.Forms.Label()
        Me.patchversion = New System.Windows.Forms.TextBox()
        Me.linktoupdate = New System.Windows.Forms.TextBox()
        Me.mbtn_checkforupdates = New System.Windows.Forms.Label()
        Me.autocheckselected = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.panelradioautocheck = New System.Windows.Forms.Panel()
        Me.indicatorautocheck = New System.Windows.Forms.PictureBox()
        Me.labelautocheck = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Updatetextinfo = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gamemenu_switches = New System.Windows.Forms.Panel()
        Me.league_selected = New System.Windows.Forms.ListBox()
        Me.gamemode_selected = New System.Windows.Forms.ListBox()
        Me.gamever_selected = New System.Windows.Forms.ListBox()
        Me.mbtn_switchapply = New System.Windows.Forms.Label()
        Me.btnleague_brazilian = New System.Windows.Forms.Label()
        Me.btnleague_indonesian = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnmode_mlbal = New System.Windows.Forms.Label()
        Me.btnmode_default = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btngamever_103 = New System.Windows.Forms.Label()
        Me.btngamever_100 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gamemenu_themes = New System.Windows.Forms.Panel()
        Me.sbtn_downloadthemes = New System.Windows.Forms.Label()
        Me.mbtn_themeapply = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.themescb_selected = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gamemenu_graphics = New System.Windows.Forms.Panel()
        Me.skiesselected = New System.Windows.Forms.ListBox()
        Me.turfselected = New System.Windows.Forms.ListBox()
        Me.maingraphicsselected = New System.Windows.Forms.ListBox()
        Me.graphicslbl_apply = New System.Windows.Forms.Label()
        Me.graphicsskies_hd = New System.Windows.Forms.Label()
        Me.graphicsskies_default = New System.Windows.Forms.Label()
        Me.graphicsturf_hd = New System.Windows.Forms.Label()
        Me.graphicsturf_default = New System.Windows.Forms.Label()
        Me.graphicsmain_pesid = New System.Windows.Forms.Label()
        Me.graphicsmain_default = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gamemenu_scores = New System.Windows.Forms.Panel()
        Me.status169 = New System.Windows.Forms.Label()
        Me.status43 = New System.Windows.Forms.Label()
        Me.scoreslb_sblist = New System.Windows.Forms.ListBox()
        Me.scoreslbl_selectedsb = New System.Windows.Forms.Label()
        Me.scorespb_selectedsb = New System.Windows.Forms.PictureBox()
        Me.mbtn_scorenext = New System.Windows.Forms.Label()
        Me.mbtn_scoreprevious = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gamemenu_leagues = New System.Windows.Forms.Panel()
        Me.leaguelistbox_leagues = New System.Windows.Forms.ListBox()
        Me.leaguepicture_teamlist = New System.Windows.Forms.PictureBox()
        Me.leaguediv_9 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_8 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_7 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_6 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_5 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_4 = New System.Windows.Forms.PictureBox()
        Me.leaguepicture_selectedleague = New System.Windows.Forms.PictureBox()
        Me.leaguelabel_selectedleague = New System.Windows.Forms.Label()
        Me.leaguediv_3 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_2 = New System.Windows.Forms.PictureBox()
        Me.leaguediv_1 = New System.Windows.Forms.PictureBox()
        Me.mbtn_leagueapply = New System.Windows.Forms.Label()
        Me.leaguelabel_information = New System.Windows.Forms.Label()
        Me.gamemenu_home = New System.Windows.Forms.Panel()
        Me.sbtn_config = New System.Windows.Forms.Label()
        Me.sbtn_settings = New System.Windows.Forms.Label()
        Me.mbtn_playpes = New System.Windows.Forms.Label()
        Me.windmin = New System.Windows.Forms.PictureBox()
        Me.windexit = New System.Windows.Forms.PictureBox()
        Me.launcher_toplogo = New System.Windows.Forms.PictureBox()
        Me.launcher_top.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gamemenu_updates.SuspendLayout()
        Me.panelradioautocheck.SuspendLayout()
        CType(Me.indicatorautocheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gamemenu_switches.SuspendLayout()
        Me.gamemenu_themes.SuspendLayout()
        Me.gamemenu_graphics.SuspendLayout()
        Me.gamemenu_scores.SuspendLayout()
        CType(Me.scorespb_selectedsb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gamemenu_leagues.SuspendLayout()
        CType(Me.leaguepicture_teamlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguepicture_selectedleague, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leaguediv_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gamemenu_home.SuspendLayout()
        CType(Me.windmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.launcher_toplogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'launcher_top
        '
        Me.launcher_top.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.launcher_top.Controls.Add(Me.mbtn_howtos)
        Me.launcher_top.Controls.Add(Me.Label17)
        Me.launcher_top.Controls.Add(Me.rtb)
        Me.launcher_top.Controls.Add(Me.mbtn_login)
        Me.launcher_top.Controls.Add(Me.TextBox1)
        Me.launcher_top.Controls.Add(Me.Label16)
        Me.launcher_top.Controls.Add(Me.windmin)
        Me.launcher_top.Controls.Add(Me.windexit)
        Me.launcher_top.Controls.Add(Me.tablist)
        Me.launcher_top.Controls.Add(Me.launcher_toplogo)
        Me.launcher_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.launcher_top.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.launcher_top.ForeColor = System.Drawing.Color.White
        Me.launcher_top.Location = New System.Drawing.Point(0, 0)
        Me.launcher_top.Name = "launcher_top"
        Me.launcher_top.Size = New System.Drawing.Size(960, 107)
        Me.launcher_top.TabIndex = 0
        '
        'mbtn_howtos
        '
        Me.mbtn_howtos.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_howtos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_howtos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_howtos.Location = New System.Drawing.Point(545, 67)
        Me.mbtn_howtos.Name = "mbtn_howtos"
        Me.mbtn_howtos.Size = New System.Drawing.Size(265, 32)
        Me.mbtn_howtos.TabIndex = 13
        Me.mbtn_howtos.Text = "HOW TO SUBSCRIBE"
        Me.mbtn_howtos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mbtn_howtos.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(542, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(273, 24)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "This account is not a subscriber"
        Me.Label17.Visible = False
        '
        'rtb
        '
        Me.rtb.Location = New System.Drawing.Point(838, 29)
        Me.rtb.Name = "rtb"
        Me.rtb.Size = New System.Drawing.Size(10, 69)
        Me.rtb.TabIndex = 11
        Me.rtb.Text = ""
        Me.rtb.Visible = False
        '
        'mbtn_login
        '
        Me.mbtn_login.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_login.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_login.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_login.Location = New System.Drawing.Point(428, 67)
        Me.mbtn_login.Name = "mbtn_login"
        Me.mbtn_login.Size = New System.Drawing.Size(111, 32)
        Me.mbtn_login.TabIndex = 10
        Me.mbtn_login.Text = "LOGIN"
        Me.mbtn_login.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(354, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(185, 32)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.UseSystemPasswordChar = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(350, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 24)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Plus-Subscribers"
        '
        'tablist
        '
        Me.tablist.FormattingEnabled = True
        Me.tablist.ItemHeight = 24
        Me.tablist.Items.AddRange(New Object() {"home", "league", "score", "switch", "graphic", "theme", "update"})
        Me.tablist.Location = New System.Drawing.Point(12, 12)
        Me.tablist.Name = "tablist"
        Me.tablist.Size = New System.Drawing.Size(50, 52)
        Me.tablist.TabIndex = 5
        Me.tablist.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.tab_updates)
        Me.Panel1.Controls.Add(Me.tab_themes)
        Me.Panel1.Controls.Add(Me.tab_graphics)
        Me.Panel1.Controls.Add(Me.tab_switches)
        Me.Panel1.Controls.Add(Me.tab_scores)
        Me.Panel1.Controls.Add(Me.tab_leagues)
        Me.Panel1.Controls.Add(Me.tab_home)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 651)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(960, 92)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(820, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(130, 5)
        Me.Panel2.TabIndex = 8
        '
        'tab_updates
        '
        Me.tab_updates.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_updates.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_updates.ForeColor = System.Drawing.Color.Gray
        Me.tab_updates.Location = New System.Drawing.Point(820, 7)
        Me.tab_updates.Name = "tab_updates"
        Me.tab_updates.Size = New System.Drawing.Size(130, 40)
        Me.tab_updates.TabIndex = 7
        Me.tab_updates.Text = "PLUS"
        Me.tab_updates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_themes
        '
        Me.tab_themes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_themes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_themes.ForeColor = System.Drawing.Color.Gray
        Me.tab_themes.Location = New System.Drawing.Point(685, 7)
        Me.tab_themes.Name = "tab_themes"
        Me.tab_themes.Size = New System.Drawing.Size(130, 40)
        Me.tab_themes.TabIndex = 6
        Me.tab_themes.Text = "THEMES"
        Me.tab_themes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_graphics
        '
        Me.tab_graphics.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_graphics.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_graphics.ForeColor = System.Drawing.Color.Gray
        Me.tab_graphics.Location = New System.Drawing.Point(550, 7)
        Me.tab_graphics.Name = "tab_graphics"
        Me.tab_graphics.Size = New System.Drawing.Size(130, 40)
        Me.tab_graphics.TabIndex = 5
        Me.tab_graphics.Text = "GRAPHICS"
        Me.tab_graphics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_switches
        '
        Me.tab_switches.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_switches.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_switches.ForeColor = System.Drawing.Color.Gray
        Me.tab_switches.Location = New System.Drawing.Point(415, 7)
        Me.tab_switches.Name = "tab_switches"
        Me.tab_switches.Size = New System.Drawing.Size(130, 40)
        Me.tab_switches.TabIndex = 4
        Me.tab_switches.Text = "SWITCHES"
        Me.tab_switches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_scores
        '
        Me.tab_scores.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_scores.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_scores.ForeColor = System.Drawing.Color.Gray
        Me.tab_scores.Location = New System.Drawing.Point(280, 7)
        Me.tab_scores.Name = "tab_scores"
        Me.tab_scores.Size = New System.Drawing.Size(130, 40)
        Me.tab_scores.TabIndex = 3
        Me.tab_scores.Text = "SCORES"
        Me.tab_scores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_leagues
        '
        Me.tab_leagues.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tab_leagues.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_leagues.ForeColor = System.Drawing.Color.Gray
        Me.tab_leagues.Location = New System.Drawing.Point(145, 7)
        Me.tab_leagues.Name = "tab_leagues"
        Me.tab_leagues.Size = New System.Drawing.Size(130, 40)
        Me.tab_leagues.TabIndex = 2
        Me.tab_leagues.Text = "LEAGUES"
        Me.tab_leagues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab_home
        '
        Me.tab_home.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.tab_home.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_home.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tab_home.Location = New System.Drawing.Point(10, 7)
        Me.tab_home.Name = "tab_home"
        Me.tab_home.Size = New System.Drawing.Size(130, 40)
        Me.tab_home.TabIndex = 1
        Me.tab_home.Text = "HOME"
        Me.tab_home.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Location = New System.Drawing.Point(0, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(960, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Copyright @ Talraro Beltanix 2019"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelcolorind
        '
        Me.panelcolorind.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.panelcolorind.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelcolorind.Location = New System.Drawing.Point(0, 107)
        Me.panelcolorind.Name = "panelcolorind"
        Me.panelcolorind.Size = New System.Drawing.Size(960, 7)
        Me.panelcolorind.TabIndex = 2
        '
        'openingweb
        '
        Me.openingweb.Interval = 3000
        '
        'fadingout
        '
        Me.fadingout.Interval = 20
        '
        'timechange
        '
        Me.timechange.Interval = 20
        '
        'fadingin
        '
        Me.fadingin.Interval = 20
        '
        'gamemenu_updates
        '
        Me.gamemenu_updates.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_updates.BackgroundImage = My.Resources.Resources.gmenu_updates
        Me.gamemenu_updates.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_updates.Controls.Add(Me.sisahari)
        Me.gamemenu_updates.Controls.Add(Me.labeldateinfo)
        Me.gamemenu_updates.Controls.Add(Me.mbtn_dtwa)
        Me.gamemenu_updates.Controls.Add(Me.mbtn_awaykit)
        Me.gamemenu_updates.Controls.Add(Me.mbtn_requesttheme)
        Me.gamemenu_updates.Controls.Add(Me.mbtn_updatenow)
        Me.gamemenu_updates.Controls.Add(Me.patchversion)
        Me.gamemenu_updates.Controls.Add(Me.linktoupdate)
        Me.gamemenu_updates.Controls.Add(Me.mbtn_checkforupdates)
        Me.gamemenu_updates.Controls.Add(Me.autocheckselected)
        Me.gamemenu_updates.Controls.Add(Me.Label15)
        Me.gamemenu_updates.Controls.Add(Me.panelradioautocheck)
        Me.gamemenu_updates.Controls.Add(Me.Label14)
        Me.gamemenu_updates.Controls.Add(Me.Updatetextinfo)
        Me.gamemenu_updates.Controls.Add(Me.Label13)
        Me.gamemenu_updates.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_updates.ForeColor = System.Drawing.Color.White
        Me.gamemenu_updates.Location = New System.Drawing.Point(0, 413)
        Me.gamemenu_updates.Name = "gamemenu_updates"
        Me.gamemenu_updates.Size = New System.Drawing.Size(271, 152)
        Me.gamemenu_updates.TabIndex = 9
        '
        'sisahari
        '
        Me.sisahari.AutoSize = True
        Me.sisahari.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sisahari.Location = New System.Drawing.Point(810, 308)
        Me.sisahari.Name = "sisahari"
        Me.sisahari.Size = New System.Drawing.Size(34, 27)
        Me.sisahari.TabIndex = 14
        Me.sisahari.Text = "32"
        Me.sisahari.Visible = False
        '
        'labeldateinfo
        '
        Me.labeldateinfo.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeldateinfo.Location = New System.Drawing.Point(23, 458)
        Me.labeldateinfo.Name = "labeldateinfo"
        Me.labeldateinfo.Size = New System.Drawing.Size(632, 68)
        Me.labeldateinfo.TabIndex = 13
        Me.labeldateinfo.Text = "30 Day(s) Left"
        '
        'mbtn_dtwa
        '
        Me.mbtn_dtwa.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_dtwa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_dtwa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_dtwa.Location = New System.Drawing.Point(673, 125)
        Me.mbtn_dtwa.Name = "mbtn_dtwa"
        Me.mbtn_dtwa.Size = New System.Drawing.Size(244, 70)
        Me.mbtn_dtwa.TabIndex = 12
        Me.mbtn_dtwa.Text = "DOWNLOAD THEMES WITHOUT ADS"
        Me.mbtn_dtwa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_awaykit
        '
        Me.mbtn_awaykit.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_awaykit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_awaykit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_awaykit.Location = New System.Drawing.Point(673, 74)
        Me.mbtn_awaykit.Name = "mbtn_awaykit"
        Me.mbtn_awaykit.Size = New System.Drawing.Size(244, 40)
        Me.mbtn_awaykit.TabIndex = 11
        Me.mbtn_awaykit.Text = "AWAY KIT MANAGER"
        Me.mbtn_awaykit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_requesttheme
        '
        Me.mbtn_requesttheme.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_requesttheme.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_requesttheme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_requesttheme.Location = New System.Drawing.Point(673, 22)
        Me.mbtn_requesttheme.Name = "mbtn_requesttheme"
        Me.mbtn_requesttheme.Size = New System.Drawing.Size(244, 40)
        Me.mbtn_requesttheme.TabIndex = 10
        Me.mbtn_requesttheme.Text = "REQUEST THEME"
        Me.mbtn_requesttheme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_updatenow
        '
        Me.mbtn_updatenow.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_updatenow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_updatenow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_updatenow.Location = New System.Drawing.Point(673, 411)
        Me.mbtn_updatenow.Name = "mbtn_updatenow"
        Me.mbtn_updatenow.Size = New System.Drawing.Size(244, 40)
        Me.mbtn_updatenow.TabIndex = 9
        Me.mbtn_updatenow.Text = "UPDATE NOW"
        Me.mbtn_updatenow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mbtn_updatenow.Visible = False
        '
        'patchversion
        '
        Me.patchversion.Location = New System.Drawing.Point(224, 325)
        Me.patchversion.Name = "patchversion"
        Me.patchversion.Size = New System.Drawing.Size(100, 29)
        Me.patchversion.TabIndex = 8
        Me.patchversion.Visible = False
        '
        'linktoupdate
        '
        Me.linktoupdate.Location = New System.Drawing.Point(224, 360)
        Me.linktoupdate.Name = "linktoupdate"
        Me.linktoupdate.Size = New System.Drawing.Size(100, 29)
        Me.linktoupdate.TabIndex = 7
        Me.linktoupdate.Visible = False
        '
        'mbtn_checkforupdates
        '
        Me.mbtn_checkforupdates.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_checkforupdates.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_checkforupdates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_checkforupdates.Location = New System.Drawing.Point(673, 470)
        Me.mbtn_checkforupdates.Name = "mbtn_checkforupdates"
        Me.mbtn_checkforupdates.Size = New System.Drawing.Size(244, 40)
        Me.mbtn_checkforupdates.TabIndex = 6
        Me.mbtn_checkforupdates.Text = "CHECK FOR UPDATES"
        Me.mbtn_checkforupdates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'autocheckselected
        '
        Me.autocheckselected.FormattingEnabled = True
        Me.autocheckselected.ItemHeight = 22
        Me.autocheckselected.Items.AddRange(New Object() {"0", "1"})
        Me.autocheckselected.Location = New System.Drawing.Point(650, 268)
        Me.autocheckselected.Name = "autocheckselected"
        Me.autocheckselected.Size = New System.Drawing.Size(47, 48)
        Me.autocheckselected.TabIndex = 5
        Me.autocheckselected.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 227)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(147, 27)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Save Password"
        '
        'panelradioautocheck
        '
        Me.panelradioautocheck.Controls.Add(Me.indicatorautocheck)
        Me.panelradioautocheck.Controls.Add(Me.labelautocheck)
        Me.panelradioautocheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panelradioautocheck.Location = New System.Drawing.Point(50, 268)
        Me.panelradioautocheck.Name = "panelradioautocheck"
        Me.panelradioautocheck.Size = New System.Drawing.Size(594, 48)
        Me.panelradioautocheck.TabIndex = 3
        '
        'indicatorautocheck
        '
        Me.indicatorautocheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.indicatorautocheck.Location = New System.Drawing.Point(7, 6)
        Me.indicatorautocheck.Name = "indicatorautocheck"
        Me.indicatorautocheck.Size = New System.Drawing.Size(32, 32)
        Me.indicatorautocheck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.indicatorautocheck.TabIndex = 6
        Me.indicatorautocheck.TabStop = False
        '
        'labelautocheck
        '
        Me.labelautocheck.AutoSize = True
        Me.labelautocheck.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelautocheck.Location = New System.Drawing.Point(42, 9)
        Me.labelautocheck.Name = "labelautocheck"
        Me.labelautocheck.Size = New System.Drawing.Size(449, 27)
        Me.labelautocheck.TabIndex = 5
        Me.labelautocheck.Text = "Remember password every time launcher starts"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(26, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(193, 27)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Update information"
        '
        'Updatetextinfo
        '
        Me.Updatetextinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Updatetextinfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Updatetextinfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Updatetextinfo.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Updatetextinfo.ForeColor = System.Drawing.Color.Gray
        Me.Updatetextinfo.Location = New System.Drawing.Point(50, 92)
        Me.Updatetextinfo.Name = "Updatetextinfo"
        Me.Updatetextinfo.ReadOnly = True
        Me.Updatetextinfo.Size = New System.Drawing.Size(585, 103)
        Me.Updatetextinfo.TabIndex = 1
        Me.Updatetextinfo.Text = "Update log here"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(574, 27)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "You can check for PES-ID updates, switches auto-check on/off."
        '
        'gamemenu_switches
        '
        Me.gamemenu_switches.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_switches.BackgroundImage = My.Resources.Resources.gmenu_switches
        Me.gamemenu_switches.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_switches.Controls.Add(Me.league_selected)
        Me.gamemenu_switches.Controls.Add(Me.gamemode_selected)
        Me.gamemenu_switches.Controls.Add(Me.gamever_selected)
        Me.gamemenu_switches.Controls.Add(Me.mbtn_switchapply)
        Me.gamemenu_switches.Controls.Add(Me.btnleague_brazilian)
        Me.gamemenu_switches.Controls.Add(Me.btnleague_indonesian)
        Me.gamemenu_switches.Controls.Add(Me.Label11)
        Me.gamemenu_switches.Controls.Add(Me.btnmode_mlbal)
        Me.gamemenu_switches.Controls.Add(Me.btnmode_default)
        Me.gamemenu_switches.Controls.Add(Me.Label8)
        Me.gamemenu_switches.Controls.Add(Me.btngamever_103)
        Me.gamemenu_switches.Controls.Add(Me.btngamever_100)
        Me.gamemenu_switches.Controls.Add(Me.Label3)
        Me.gamemenu_switches.Controls.Add(Me.Label2)
        Me.gamemenu_switches.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_switches.ForeColor = System.Drawing.Color.White
        Me.gamemenu_switches.Location = New System.Drawing.Point(556, 114)
        Me.gamemenu_switches.Name = "gamemenu_switches"
        Me.gamemenu_switches.Size = New System.Drawing.Size(245, 151)
        Me.gamemenu_switches.TabIndex = 5
        '
        'league_selected
        '
        Me.league_selected.FormattingEnabled = True
        Me.league_selected.ItemHeight = 22
        Me.league_selected.Items.AddRange(New Object() {"indonesian", "brazilian"})
        Me.league_selected.Location = New System.Drawing.Point(445, 337)
        Me.league_selected.Name = "league_selected"
        Me.league_selected.Size = New System.Drawing.Size(98, 70)
        Me.league_selected.TabIndex = 13
        Me.league_selected.Visible = False
        '
        'gamemode_selected
        '
        Me.gamemode_selected.FormattingEnabled = True
        Me.gamemode_selected.ItemHeight = 22
        Me.gamemode_selected.Items.AddRange(New Object() {"default", "mlbal"})
        Me.gamemode_selected.Location = New System.Drawing.Point(341, 209)
        Me.gamemode_selected.Name = "gamemode_selected"
        Me.gamemode_selected.Size = New System.Drawing.Size(98, 70)
        Me.gamemode_selected.TabIndex = 12
        Me.gamemode_selected.Visible = False
        '
        'gamever_selected
        '
        Me.gamever_selected.FormattingEnabled = True
        Me.gamever_selected.ItemHeight = 22
        Me.gamever_selected.Items.AddRange(New Object() {"100", "103"})
        Me.gamever_selected.Location = New System.Drawing.Point(341, 95)
        Me.gamever_selected.Name = "gamever_selected"
        Me.gamever_selected.Size = New System.Drawing.Size(98, 70)
        Me.gamever_selected.TabIndex = 11
        Me.gamever_selected.Visible = False
        '
        'mbtn_switchapply
        '
        Me.mbtn_switchapply.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_switchapply.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_switchapply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_switchapply.Location = New System.Drawing.Point(785, 470)
        Me.mbtn_switchapply.Name = "mbtn_switchapply"
        Me.mbtn_switchapply.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_switchapply.TabIndex = 10
        Me.mbtn_switchapply.Text = "APPLY"
        Me.mbtn_switchapply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnleague_brazilian
        '
        Me.btnleague_brazilian.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnleague_brazilian.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnleague_brazilian.ForeColor = System.Drawing.Color.Gray
        Me.btnleague_brazilian.Location = New System.Drawing.Point(243, 337)
        Me.btnleague_brazilian.Name = "btnleague_brazilian"
        Me.btnleague_brazilian.Size = New System.Drawing.Size(177, 65)
        Me.btnleague_brazilian.TabIndex = 9
        Me.btnleague_brazilian.Text = "BRAZILIAN LEAGUE"
        Me.btnleague_brazilian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnleague_indonesian
        '
        Me.btnleague_indonesian.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.btnleague_indonesian.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnleague_indonesian.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnleague_indonesian.Location = New System.Drawing.Point(66, 337)
        Me.btnleague_indonesian.Name = "btnleague_indonesian"
        Me.btnleague_indonesian.Size = New System.Drawing.Size(177, 65)
        Me.btnleague_indonesian.TabIndex = 8
        Me.btnleague_indonesian.Text = "INDONESIAN LEAGUE"
        Me.btnleague_indonesian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(37, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 27)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "League"
        '
        'btnmode_mlbal
        '
        Me.btnmode_mlbal.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnmode_mlbal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmode_mlbal.ForeColor = System.Drawing.Color.Gray
        Me.btnmode_mlbal.Location = New System.Drawing.Point(196, 218)
        Me.btnmode_mlbal.Name = "btnmode_mlbal"
        Me.btnmode_mlbal.Size = New System.Drawing.Size(130, 40)
        Me.btnmode_mlbal.TabIndex = 6
        Me.btnmode_mlbal.Text = "ML / BAL"
        Me.btnmode_mlbal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnmode_default
        '
        Me.btnmode_default.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.btnmode_default.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmode_default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnmode_default.Location = New System.Drawing.Point(66, 218)
        Me.btnmode_default.Name = "btnmode_default"
        Me.btnmode_default.Size = New System.Drawing.Size(130, 40)
        Me.btnmode_default.TabIndex = 5
        Me.btnmode_default.Text = "DEFAULT"
        Me.btnmode_default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(37, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 27)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Game Mode"
        '
        'btngamever_103
        '
        Me.btngamever_103.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btngamever_103.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngamever_103.ForeColor = System.Drawing.Color.Gray
        Me.btngamever_103.Location = New System.Drawing.Point(196, 107)
        Me.btngamever_103.Name = "btngamever_103"
        Me.btngamever_103.Size = New System.Drawing.Size(130, 40)
        Me.btngamever_103.TabIndex = 3
        Me.btngamever_103.Text = "1.03"
        Me.btngamever_103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btngamever_100
        '
        Me.btngamever_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.btngamever_100.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngamever_100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btngamever_100.Location = New System.Drawing.Point(66, 107)
        Me.btngamever_100.Name = "btngamever_100"
        Me.btngamever_100.Size = New System.Drawing.Size(130, 40)
        Me.btngamever_100.TabIndex = 2
        Me.btngamever_100.Text = "1.00"
        Me.btngamever_100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(37, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 27)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Game versions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(618, 27)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "You can switches game version, game mode, and switches leagues."
        '
        'gamemenu_themes
        '
        Me.gamemenu_themes.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_themes.BackgroundImage = My.Resources.Resources.gmenu_themes
        Me.gamemenu_themes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_themes.Controls.Add(Me.sbtn_downloadthemes)
        Me.gamemenu_themes.Controls.Add(Me.mbtn_themeapply)
        Me.gamemenu_themes.Controls.Add(Me.Label12)
        Me.gamemenu_themes.Controls.Add(Me.themescb_selected)
        Me.gamemenu_themes.Controls.Add(Me.Label10)
        Me.gamemenu_themes.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_themes.ForeColor = System.Drawing.Color.White
        Me.gamemenu_themes.Location = New System.Drawing.Point(554, 264)
        Me.gamemenu_themes.Name = "gamemenu_themes"
        Me.gamemenu_themes.Size = New System.Drawing.Size(247, 153)
        Me.gamemenu_themes.TabIndex = 8
        '
        'sbtn_downloadthemes
        '
        Me.sbtn_downloadthemes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.sbtn_downloadthemes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbtn_downloadthemes.ForeColor = System.Drawing.Color.Gray
        Me.sbtn_downloadthemes.Location = New System.Drawing.Point(437, 468)
        Me.sbtn_downloadthemes.Name = "sbtn_downloadthemes"
        Me.sbtn_downloadthemes.Size = New System.Drawing.Size(341, 40)
        Me.sbtn_downloadthemes.TabIndex = 4
        Me.sbtn_downloadthemes.Text = "DOWNLOAD NEW THEMES"
        Me.sbtn_downloadthemes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_themeapply
        '
        Me.mbtn_themeapply.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_themeapply.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_themeapply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_themeapply.Location = New System.Drawing.Point(787, 468)
        Me.mbtn_themeapply.Name = "mbtn_themeapply"
        Me.mbtn_themeapply.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_themeapply.TabIndex = 3
        Me.mbtn_themeapply.Text = "APPLY"
        Me.mbtn_themeapply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(45, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 27)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Theme :"
        '
        'themescb_selected
        '
        Me.themescb_selected.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.themescb_selected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.themescb_selected.ForeColor = System.Drawing.Color.White
        Me.themescb_selected.FormattingEnabled = True
        Me.themescb_selected.Items.AddRange(New Object() {"Default"})
        Me.themescb_selected.Location = New System.Drawing.Point(133, 67)
        Me.themescb_selected.Name = "themescb_selected"
        Me.themescb_selected.Size = New System.Drawing.Size(433, 30)
        Me.themescb_selected.TabIndex = 1
        Me.themescb_selected.Text = "Default"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(613, 35)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "You can choose theme(s) that you want to apply for this launcher."
        '
        'gamemenu_graphics
        '
        Me.gamemenu_graphics.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_graphics.BackgroundImage = My.Resources.Resources.gmenu_graphics
        Me.gamemenu_graphics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_graphics.Controls.Add(Me.skiesselected)
        Me.gamemenu_graphics.Controls.Add(Me.turfselected)
        Me.gamemenu_graphics.Controls.Add(Me.maingraphicsselected)
        Me.gamemenu_graphics.Controls.Add(Me.graphicslbl_apply)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsskies_hd)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsskies_default)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsturf_hd)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsturf_default)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsmain_pesid)
        Me.gamemenu_graphics.Controls.Add(Me.graphicsmain_default)
        Me.gamemenu_graphics.Controls.Add(Me.Label9)
        Me.gamemenu_graphics.Controls.Add(Me.Label6)
        Me.gamemenu_graphics.Controls.Add(Me.Label5)
        Me.gamemenu_graphics.Controls.Add(Me.Label4)
        Me.gamemenu_graphics.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_graphics.ForeColor = System.Drawing.Color.White
        Me.gamemenu_graphics.Location = New System.Drawing.Point(271, 266)
        Me.gamemenu_graphics.Name = "gamemenu_graphics"
        Me.gamemenu_graphics.Size = New System.Drawing.Size(284, 151)
        Me.gamemenu_graphics.TabIndex = 7
        '
        'skiesselected
        '
        Me.skiesselected.FormattingEnabled = True
        Me.skiesselected.ItemHeight = 22
        Me.skiesselected.Items.AddRange(New Object() {"1", "2"})
        Me.skiesselected.Location = New System.Drawing.Point(349, 362)
        Me.skiesselected.Name = "skiesselected"
        Me.skiesselected.Size = New System.Drawing.Size(59, 48)
        Me.skiesselected.TabIndex = 13
        Me.skiesselected.Visible = False
        '
        'turfselected
        '
        Me.turfselected.FormattingEnabled = True
        Me.turfselected.ItemHeight = 22
        Me.turfselected.Items.AddRange(New Object() {"1", "2"})
        Me.turfselected.Location = New System.Drawing.Point(361, 251)
        Me.turfselected.Name = "turfselected"
        Me.turfselected.Size = New System.Drawing.Size(59, 48)
        Me.turfselected.TabIndex = 12
        Me.turfselected.Visible = False
        '
        'maingraphicsselected
        '
        Me.maingraphicsselected.FormattingEnabled = True
        Me.maingraphicsselected.ItemHeight = 22
        Me.maingraphicsselected.Items.AddRange(New Object() {"1", "2"})
        Me.maingraphicsselected.Location = New System.Drawing.Point(361, 135)
        Me.maingraphicsselected.Name = "maingraphicsselected"
        Me.maingraphicsselected.Size = New System.Drawing.Size(59, 48)
        Me.maingraphicsselected.TabIndex = 11
        Me.maingraphicsselected.Visible = False
        '
        'graphicslbl_apply
        '
        Me.graphicslbl_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.graphicslbl_apply.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicslbl_apply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.graphicslbl_apply.Location = New System.Drawing.Point(784, 470)
        Me.graphicslbl_apply.Name = "graphicslbl_apply"
        Me.graphicslbl_apply.Size = New System.Drawing.Size(130, 40)
        Me.graphicslbl_apply.TabIndex = 10
        Me.graphicslbl_apply.Text = "APPLY"
        Me.graphicslbl_apply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsskies_hd
        '
        Me.graphicsskies_hd.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.graphicsskies_hd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsskies_hd.ForeColor = System.Drawing.Color.Gray
        Me.graphicsskies_hd.Location = New System.Drawing.Point(203, 370)
        Me.graphicsskies_hd.Name = "graphicsskies_hd"
        Me.graphicsskies_hd.Size = New System.Drawing.Size(130, 40)
        Me.graphicsskies_hd.TabIndex = 9
        Me.graphicsskies_hd.Text = "HD"
        Me.graphicsskies_hd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsskies_default
        '
        Me.graphicsskies_default.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.graphicsskies_default.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsskies_default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.graphicsskies_default.Location = New System.Drawing.Point(73, 370)
        Me.graphicsskies_default.Name = "graphicsskies_default"
        Me.graphicsskies_default.Size = New System.Drawing.Size(130, 40)
        Me.graphicsskies_default.TabIndex = 8
        Me.graphicsskies_default.Text = "DEFAULT"
        Me.graphicsskies_default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsturf_hd
        '
        Me.graphicsturf_hd.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.graphicsturf_hd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsturf_hd.ForeColor = System.Drawing.Color.Gray
        Me.graphicsturf_hd.Location = New System.Drawing.Point(203, 251)
        Me.graphicsturf_hd.Name = "graphicsturf_hd"
        Me.graphicsturf_hd.Size = New System.Drawing.Size(130, 40)
        Me.graphicsturf_hd.TabIndex = 7
        Me.graphicsturf_hd.Text = "HD"
        Me.graphicsturf_hd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsturf_default
        '
        Me.graphicsturf_default.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.graphicsturf_default.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsturf_default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.graphicsturf_default.Location = New System.Drawing.Point(73, 251)
        Me.graphicsturf_default.Name = "graphicsturf_default"
        Me.graphicsturf_default.Size = New System.Drawing.Size(130, 40)
        Me.graphicsturf_default.TabIndex = 6
        Me.graphicsturf_default.Text = "DEFAULT"
        Me.graphicsturf_default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsmain_pesid
        '
        Me.graphicsmain_pesid.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.graphicsmain_pesid.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsmain_pesid.ForeColor = System.Drawing.Color.Gray
        Me.graphicsmain_pesid.Location = New System.Drawing.Point(203, 135)
        Me.graphicsmain_pesid.Name = "graphicsmain_pesid"
        Me.graphicsmain_pesid.Size = New System.Drawing.Size(130, 40)
        Me.graphicsmain_pesid.TabIndex = 5
        Me.graphicsmain_pesid.Text = "PES-ID"
        Me.graphicsmain_pesid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'graphicsmain_default
        '
        Me.graphicsmain_default.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.graphicsmain_default.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphicsmain_default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.graphicsmain_default.Location = New System.Drawing.Point(73, 135)
        Me.graphicsmain_default.Name = "graphicsmain_default"
        Me.graphicsmain_default.Size = New System.Drawing.Size(130, 40)
        Me.graphicsmain_default.TabIndex = 4
        Me.graphicsmain_default.Text = "DEFAULT"
        Me.graphicsmain_default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 323)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 27)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Skies"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 27)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Turfs"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(39, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 27)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Main Graphics"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(665, 75)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "You can choose to use PES-ID graphics or default PES 2013 graphics. You can switch" & _
    "es between HD turfs and HD Skies."
        '
        'gamemenu_scores
        '
        Me.gamemenu_scores.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_scores.BackgroundImage = My.Resources.Resources.gmenu_scores
        Me.gamemenu_scores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_scores.Controls.Add(Me.status169)
        Me.gamemenu_scores.Controls.Add(Me.status43)
        Me.gamemenu_scores.Controls.Add(Me.scoreslb_sblist)
        Me.gamemenu_scores.Controls.Add(Me.scoreslbl_selectedsb)
        Me.gamemenu_scores.Controls.Add(Me.scorespb_selectedsb)
        Me.gamemenu_scores.Controls.Add(Me.mbtn_scorenext)
        Me.gamemenu_scores.Controls.Add(Me.mbtn_scoreprevious)
        Me.gamemenu_scores.Controls.Add(Me.Label7)
        Me.gamemenu_scores.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_scores.ForeColor = System.Drawing.Color.White
        Me.gamemenu_scores.Location = New System.Drawing.Point(1, 266)
        Me.gamemenu_scores.Name = "gamemenu_scores"
        Me.gamemenu_scores.Size = New System.Drawing.Size(270, 151)
        Me.gamemenu_scores.TabIndex = 6
        '
        'status169
        '
        Me.status169.AutoSize = True
        Me.status169.Location = New System.Drawing.Point(24, 169)
        Me.status169.Name = "status169"
        Me.status169.Size = New System.Drawing.Size(37, 22)
        Me.status169.TabIndex = 9
        Me.status169.Text = "169"
        Me.status169.Visible = False
        '
        'status43
        '
        Me.status43.AutoSize = True
        Me.status43.Location = New System.Drawing.Point(26, 147)
        Me.status43.Name = "status43"
        Me.status43.Size = New System.Drawing.Size(28, 22)
        Me.status43.TabIndex = 8
        Me.status43.Text = "43"
        Me.status43.Visible = False
        '
        'scoreslb_sblist
        '
        Me.scoreslb_sblist.FormattingEnabled = True
        Me.scoreslb_sblist.ItemHeight = 22
        Me.scoreslb_sblist.Location = New System.Drawing.Point(18, 268)
        Me.scoreslb_sblist.Name = "scoreslb_sblist"
        Me.scoreslb_sblist.Size = New System.Drawing.Size(120, 92)
        Me.scoreslb_sblist.TabIndex = 7
        Me.scoreslb_sblist.Visible = False
        '
        'scoreslbl_selectedsb
        '
        Me.scoreslbl_selectedsb.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scoreslbl_selectedsb.Location = New System.Drawing.Point(175, 474)
        Me.scoreslbl_selectedsb.Name = "scoreslbl_selectedsb"
        Me.scoreslbl_selectedsb.Size = New System.Drawing.Size(608, 40)
        Me.scoreslbl_selectedsb.TabIndex = 5
        Me.scoreslbl_selectedsb.Text = "SCOREBOARD NAME"
        Me.scoreslbl_selectedsb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'scorespb_selectedsb
        '
        Me.scorespb_selectedsb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.scorespb_selectedsb.Location = New System.Drawing.Point(90, 53)
        Me.scorespb_selectedsb.Name = "scorespb_selectedsb"
        Me.scorespb_selectedsb.Size = New System.Drawing.Size(781, 411)
        Me.scorespb_selectedsb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.scorespb_selectedsb.TabIndex = 4
        Me.scorespb_selectedsb.TabStop = False
        '
        'mbtn_scorenext
        '
        Me.mbtn_scorenext.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_scorenext.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_scorenext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_scorenext.Location = New System.Drawing.Point(786, 474)
        Me.mbtn_scorenext.Name = "mbtn_scorenext"
        Me.mbtn_scorenext.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_scorenext.TabIndex = 3
        Me.mbtn_scorenext.Text = "NEXT"
        Me.mbtn_scorenext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_scoreprevious
        '
        Me.mbtn_scoreprevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_scoreprevious.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_scoreprevious.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_scoreprevious.Location = New System.Drawing.Point(45, 474)
        Me.mbtn_scoreprevious.Name = "mbtn_scoreprevious"
        Me.mbtn_scoreprevious.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_scoreprevious.TabIndex = 2
        Me.mbtn_scoreprevious.Text = "PREVIOUS"
        Me.mbtn_scoreprevious.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(728, 27)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Select the scoreboard that you want to apply in the game. Click image to apply."
        '
        'gamemenu_leagues
        '
        Me.gamemenu_leagues.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_leagues.BackgroundImage = My.Resources.Resources.gmenu_leagues
        Me.gamemenu_leagues.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_leagues.Controls.Add(Me.leaguelistbox_leagues)
        Me.gamemenu_leagues.Controls.Add(Me.leaguepicture_teamlist)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_9)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_8)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_7)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_6)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_5)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_4)
        Me.gamemenu_leagues.Controls.Add(Me.leaguepicture_selectedleague)
        Me.gamemenu_leagues.Controls.Add(Me.leaguelabel_selectedleague)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_3)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_2)
        Me.gamemenu_leagues.Controls.Add(Me.leaguediv_1)
        Me.gamemenu_leagues.Controls.Add(Me.mbtn_leagueapply)
        Me.gamemenu_leagues.Controls.Add(Me.leaguelabel_information)
        Me.gamemenu_leagues.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_leagues.ForeColor = System.Drawing.Color.White
        Me.gamemenu_leagues.Location = New System.Drawing.Point(271, 114)
        Me.gamemenu_leagues.Name = "gamemenu_leagues"
        Me.gamemenu_leagues.Size = New System.Drawing.Size(284, 151)
        Me.gamemenu_leagues.TabIndex = 4
        '
        'leaguelistbox_leagues
        '
        Me.leaguelistbox_leagues.FormattingEnabled = True
        Me.leaguelistbox_leagues.ItemHeight = 22
        Me.leaguelistbox_leagues.Location = New System.Drawing.Point(429, 147)
        Me.leaguelistbox_leagues.Name = "leaguelistbox_leagues"
        Me.leaguelistbox_leagues.Size = New System.Drawing.Size(120, 92)
        Me.leaguelistbox_leagues.TabIndex = 16
        Me.leaguelistbox_leagues.Visible = False
        '
        'leaguepicture_teamlist
        '
        Me.leaguepicture_teamlist.Location = New System.Drawing.Point(-15, 449)
        Me.leaguepicture_teamlist.Name = "leaguepicture_teamlist"
        Me.leaguepicture_teamlist.Size = New System.Drawing.Size(522, 108)
        Me.leaguepicture_teamlist.TabIndex = 15
        Me.leaguepicture_teamlist.TabStop = False
        '
        'leaguediv_9
        '
        Me.leaguediv_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_9.Location = New System.Drawing.Point(297, 323)
        Me.leaguediv_9.Name = "leaguediv_9"
        Me.leaguediv_9.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_9.TabIndex = 14
        Me.leaguediv_9.TabStop = False
        Me.leaguediv_9.Visible = False
        '
        'leaguediv_8
        '
        Me.leaguediv_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_8.Location = New System.Drawing.Point(166, 323)
        Me.leaguediv_8.Name = "leaguediv_8"
        Me.leaguediv_8.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_8.TabIndex = 13
        Me.leaguediv_8.TabStop = False
        Me.leaguediv_8.Visible = False
        '
        'leaguediv_7
        '
        Me.leaguediv_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_7.Location = New System.Drawing.Point(35, 323)
        Me.leaguediv_7.Name = "leaguediv_7"
        Me.leaguediv_7.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_7.TabIndex = 12
        Me.leaguediv_7.TabStop = False
        Me.leaguediv_7.Visible = False
        '
        'leaguediv_6
        '
        Me.leaguediv_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_6.Location = New System.Drawing.Point(297, 198)
        Me.leaguediv_6.Name = "leaguediv_6"
        Me.leaguediv_6.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_6.TabIndex = 11
        Me.leaguediv_6.TabStop = False
        Me.leaguediv_6.Visible = False
        '
        'leaguediv_5
        '
        Me.leaguediv_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_5.Location = New System.Drawing.Point(166, 198)
        Me.leaguediv_5.Name = "leaguediv_5"
        Me.leaguediv_5.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_5.TabIndex = 10
        Me.leaguediv_5.TabStop = False
        Me.leaguediv_5.Visible = False
        '
        'leaguediv_4
        '
        Me.leaguediv_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_4.Location = New System.Drawing.Point(35, 198)
        Me.leaguediv_4.Name = "leaguediv_4"
        Me.leaguediv_4.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_4.TabIndex = 9
        Me.leaguediv_4.TabStop = False
        Me.leaguediv_4.Visible = False
        '
        'leaguepicture_selectedleague
        '
        Me.leaguepicture_selectedleague.Location = New System.Drawing.Point(561, 81)
        Me.leaguepicture_selectedleague.Name = "leaguepicture_selectedleague"
        Me.leaguepicture_selectedleague.Size = New System.Drawing.Size(355, 355)
        Me.leaguepicture_selectedleague.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguepicture_selectedleague.TabIndex = 8
        Me.leaguepicture_selectedleague.TabStop = False
        '
        'leaguelabel_selectedleague
        '
        Me.leaguelabel_selectedleague.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leaguelabel_selectedleague.Location = New System.Drawing.Point(561, 3)
        Me.leaguelabel_selectedleague.Name = "leaguelabel_selectedleague"
        Me.leaguelabel_selectedleague.Size = New System.Drawing.Size(355, 75)
        Me.leaguelabel_selectedleague.TabIndex = 7
        Me.leaguelabel_selectedleague.Text = "EFL Championship"
        Me.leaguelabel_selectedleague.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'leaguediv_3
        '
        Me.leaguediv_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_3.Location = New System.Drawing.Point(297, 74)
        Me.leaguediv_3.Name = "leaguediv_3"
        Me.leaguediv_3.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_3.TabIndex = 5
        Me.leaguediv_3.TabStop = False
        Me.leaguediv_3.Visible = False
        '
        'leaguediv_2
        '
        Me.leaguediv_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_2.Location = New System.Drawing.Point(166, 74)
        Me.leaguediv_2.Name = "leaguediv_2"
        Me.leaguediv_2.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_2.TabIndex = 4
        Me.leaguediv_2.TabStop = False
        Me.leaguediv_2.Visible = False
        '
        'leaguediv_1
        '
        Me.leaguediv_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.leaguediv_1.Location = New System.Drawing.Point(35, 74)
        Me.leaguediv_1.Name = "leaguediv_1"
        Me.leaguediv_1.Size = New System.Drawing.Size(100, 100)
        Me.leaguediv_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.leaguediv_1.TabIndex = 3
        Me.leaguediv_1.TabStop = False
        Me.leaguediv_1.Visible = False
        '
        'mbtn_leagueapply
        '
        Me.mbtn_leagueapply.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_leagueapply.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_leagueapply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_leagueapply.Location = New System.Drawing.Point(786, 470)
        Me.mbtn_leagueapply.Name = "mbtn_leagueapply"
        Me.mbtn_leagueapply.Size = New System.Drawing.Size(130, 40)
        Me.mbtn_leagueapply.TabIndex = 2
        Me.mbtn_leagueapply.Text = "APPLY"
        Me.mbtn_leagueapply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'leaguelabel_information
        '
        Me.leaguelabel_information.AutoSize = True
        Me.leaguelabel_information.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leaguelabel_information.Location = New System.Drawing.Point(12, 13)
        Me.leaguelabel_information.Name = "leaguelabel_information"
        Me.leaguelabel_information.Size = New System.Drawing.Size(428, 27)
        Me.leaguelabel_information.TabIndex = 0
        Me.leaguelabel_information.Text = "Select the desire 2nd league you want to play."
        '
        'gamemenu_home
        '
        Me.gamemenu_home.BackColor = System.Drawing.Color.Transparent
        Me.gamemenu_home.BackgroundImage = My.Resources.Resources.gmenu_home
        Me.gamemenu_home.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gamemenu_home.Controls.Add(Me.sbtn_config)
        Me.gamemenu_home.Controls.Add(Me.sbtn_settings)
        Me.gamemenu_home.Controls.Add(Me.mbtn_playpes)
        Me.gamemenu_home.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gamemenu_home.ForeColor = System.Drawing.Color.White
        Me.gamemenu_home.Location = New System.Drawing.Point(0, 114)
        Me.gamemenu_home.Name = "gamemenu_home"
        Me.gamemenu_home.Size = New System.Drawing.Size(273, 151)
        Me.gamemenu_home.TabIndex = 3
        '
        'sbtn_config
        '
        Me.sbtn_config.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.sbtn_config.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbtn_config.ForeColor = System.Drawing.Color.Gray
        Me.sbtn_config.Location = New System.Drawing.Point(195, 238)
        Me.sbtn_config.Name = "sbtn_config"
        Me.sbtn_config.Size = New System.Drawing.Size(160, 51)
        Me.sbtn_config.TabIndex = 4
        Me.sbtn_config.Text = "CONFIG"
        Me.sbtn_config.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sbtn_settings
        '
        Me.sbtn_settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.sbtn_settings.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbtn_settings.ForeColor = System.Drawing.Color.Gray
        Me.sbtn_settings.Location = New System.Drawing.Point(24, 238)
        Me.sbtn_settings.Name = "sbtn_settings"
        Me.sbtn_settings.Size = New System.Drawing.Size(160, 51)
        Me.sbtn_settings.TabIndex = 3
        Me.sbtn_settings.Text = "SETTINGS"
        Me.sbtn_settings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mbtn_playpes
        '
        Me.mbtn_playpes.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.mbtn_playpes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbtn_playpes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mbtn_playpes.Location = New System.Drawing.Point(26, 163)
        Me.mbtn_playpes.Name = "mbtn_playpes"
        Me.mbtn_playpes.Size = New System.Drawing.Size(329, 64)
        Me.mbtn_playpes.TabIndex = 2
        Me.mbtn_playpes.Text = "PLAY PES-ID UI 2013 PATCH"
        Me.mbtn_playpes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'windmin
        '
        Me.windmin.BackColor = System.Drawing.Color.Transparent
        Me.windmin.Image = My.Resources.Resources.wind_minimize
        Me.windmin.Location = New System.Drawing.Point(876, 12)
        Me.windmin.Name = "windmin"
        Me.windmin.Size = New System.Drawing.Size(32, 32)
        Me.windmin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.windmin.TabIndex = 8
        Me.windmin.TabStop = False
        '
        'windexit
        '
        Me.windexit.BackColor = System.Drawing.Color.Transparent
        Me.windexit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.windexit.Image = My.Resources.Resources.wind_close
        Me.windexit.Location = New System.Drawing.Point(914, 12)
        Me.windexit.Name = "windexit"
        Me.windexit.Size = New System.Drawing.Size(32, 32)
        Me.windexit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.windexit.TabIndex = 7
        Me.windexit.TabStop = False
        '
        'launcher_toplogo
        '
        Me.launcher_toplogo.BackColor = System.Drawing.Color.Transparent
        Me.launcher_toplogo.Image = My.Resources.Resources.uilogo
        Me.launcher_toplogo.Location = New System.Drawing.Point(-30, 0)
        Me.launcher_toplogo.Name = "launcher_toplogo"
        Me.launcher_toplogo.Size = New System.Drawing.Size(380, 104)
        Me.launcher_toplogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.launcher_toplogo.TabIndex = 3
        Me.launcher_toplogo.TabStop = False
        '
        'ui_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 743)
        Me.Controls.Add(Me.gamemenu_updates)
        Me.Controls.Add(Me.gamemenu_switches)
        Me.Controls.Add(Me.gamemenu_themes)
        Me.Controls.Add(Me.gamemenu_graphics)
        Me.Controls.Add(Me.gamemenu_scores)
        Me.Controls.Add(Me.gamemenu_leagues)
        Me.Controls.Add(Me.gamemenu_home)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelcolorind)
        Me.Controls.Add(Me.launcher_top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ui_main"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES-ID Ultimate Immortal - Launcher"
        Me.launcher_top.ResumeLayout(False)
        Me.launcher_top.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gamemenu_updates.ResumeLayout(False)
        Me.gamemenu_updates.PerformLayout()
        Me.panelradioautocheck.ResumeLayout(False)
        Me.panelradioautocheck.PerformLayout()
        CType(Me.indicatorautocheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gamemenu_switches.ResumeLayout(False)
        Me.gamemenu_switches.PerformLayout()
        Me.gamemenu_themes.ResumeLayout(False)
        Me.gamemenu_themes.PerformLayout()
        Me.gamemenu_graphics.ResumeLayout(False)
        Me.gamemenu_graphics.PerformLayout()
        Me.gamemenu_scores.ResumeLayout(False)
        Me.gamemenu_scores.PerformLayout()
        CType(Me.scorespb_selectedsb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gamemenu_leagues.ResumeLayout(False)
        Me.gamemenu_leagues.PerformLayout()
        CType(Me.leaguepicture_teamlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguepicture_selectedleague, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leaguediv_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gamemenu_home.ResumeLayout(False)
        CType(Me.windmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.windexit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.launcher_toplogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
