Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
		Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
		Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
		Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.tmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.siamnu = New System.Windows.Forms.ToolStripMenuItem
		Me.bestchanmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.sicmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.oncmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.rbtmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.xxmnu = New System.Windows.Forms.ToolStripSeparator
		Me.tfmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.awmmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.mojemenu = New System.Windows.Forms.ToolStripMenuItem
		Me.xtlmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.siatmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.bestchantmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.onctmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.rbttmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.xxxxmnu = New System.Windows.Forms.ToolStripSeparator
		Me.awmtmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.xntwmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.anwtmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.xoptmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.settmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.pftmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.swftmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.cfutmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.abtmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.srchmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.tnmmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.rtstmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.emnu = New System.Windows.Forms.ToolStripMenuItem
		Me.xsgmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.anwmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.unpmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.optmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.setmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.pfmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.swfmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.cfumnu = New System.Windows.Forms.ToolStripMenuItem
		Me.abmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.setmnu11 = New System.Windows.Forms.ToolStripSeparator
		Me.rstmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.exmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.donmnu = New System.Windows.Forms.ToolStripMenuItem
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.localsrch = New System.Windows.Forms.CheckBox
		Me.googletxt = New System.Windows.Forms.TextBox
		Me.bannertmr = New System.Windows.Forms.Timer(Me.components)
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.firstupd = New System.Windows.Forms.Timer(Me.components)
		Me.blicktmr = New System.Windows.Forms.Timer(Me.components)
		Me.chkupd = New System.Windows.Forms.Button
		Me.tmrAutoping = New System.Windows.Forms.Timer(Me.components)
		Me.tmrEasterEgg = New System.Windows.Forms.Timer(Me.components)
		Me.tmrMaxRun = New System.Windows.Forms.Timer(Me.components)
		Me.tmrPing = New System.Windows.Forms.Timer(Me.components)
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.ShapeHelper1 = New Artinsoft.VB6.Gui.ShapeHelper
		Me.bestchan = New System.Windows.Forms.Label
		Me.Shape4 = New Artinsoft.VB6.Gui.ShapeHelper
		Me.bandtest = New System.Windows.Forms.Label
		Me.Shape6 = New Artinsoft.VB6.Gui.ShapeHelper
		Me.Shape2 = New Artinsoft.VB6.Gui.ShapeHelper
		Me.aimLbl = New System.Windows.Forms.Label
		Me.netinfoLbl = New System.Windows.Forms.Label
		Me.testfixlbl = New System.Windows.Forms.Label
		Me.Shape1 = New Artinsoft.VB6.Gui.ShapeHelper
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.grTimeFrame = New System.Windows.Forms.Label
		Me.grAdvanced = New System.Windows.Forms.Label
		Me.grSave = New System.Windows.Forms.Label
		Me.grReset = New System.Windows.Forms.Label
		Me.grMute = New System.Windows.Forms.Label
		Me.teststart = New System.Windows.Forms.PictureBox
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.lblRank = New System.Windows.Forms.Label
		Me.PingChart = New System.Windows.Forms.DataVisualization.Charting.Chart
		Me.signinbutt = New System.Windows.Forms.PictureBox
		Me.signinmbutt = New System.Windows.Forms.PictureBox
		Me.tstnow = New System.Windows.Forms.PictureBox
		Me.tstnowm = New System.Windows.Forms.PictureBox
		Me.Tadresa = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.netranktest = New System.Windows.Forms.Label
		Me.netranklbl = New System.Windows.Forms.Label
		Me.wtypelbl = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.AddedBy = New System.Windows.Forms.Label
		Me.netnameLbl = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Provider = New System.Windows.Forms.Label
		Me.Citylbl = New System.Windows.Forms.Label
		Me.wrdstat = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.updLbl = New System.Windows.Forms.Label
		Me.nstatus = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
		Me.stat = New System.Windows.Forms.Label
		Me.stat2 = New System.Windows.Forms.Label
		Me.srchbutthot = New System.Windows.Forms.PictureBox
		Me.lblSecret = New System.Windows.Forms.PictureBox
		Me.srchbutt = New System.Windows.Forms.PictureBox
		Me.Picture5 = New System.Windows.Forms.PictureBox
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.offbanner1 = New System.Windows.Forms.PictureBox
		Me.offbanner2 = New System.Windows.Forms.PictureBox
		Me.srchhotpic = New System.Windows.Forms.PictureBox
		Me.srchpic = New System.Windows.Forms.PictureBox
		Me.buscarbutthot = New System.Windows.Forms.PictureBox
		Me.buscarbutt = New System.Windows.Forms.PictureBox
		Me.pichook = New System.Windows.Forms.PictureBox
		Me.offbanner = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.greenyellow = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.termpic = New System.Windows.Forms.PictureBox
		Me.termhotpic = New System.Windows.Forms.PictureBox
		Me.tsthotpic = New System.Windows.Forms.PictureBox
		Me.tstpic = New System.Windows.Forms.PictureBox
		Me.sinpic = New System.Windows.Forms.PictureBox
		Me.sinhotpic = New System.Windows.Forms.PictureBox
		Me.probarhotpic = New System.Windows.Forms.PictureBox
		Me.probarpic = New System.Windows.Forms.PictureBox
		Me.entrarhotpic = New System.Windows.Forms.PictureBox
		Me.entrarpic = New System.Windows.Forms.PictureBox
		Me.yellowicon = New System.Windows.Forms.PictureBox
		Me.greenicon = New System.Windows.Forms.PictureBox
		Me.redicon = New System.Windows.Forms.PictureBox
		Me.AdImg = New System.Windows.Forms.PictureBox
		Me.tray = New System.Windows.Forms.NotifyIcon(Me.components)
		Me.Ctx_tray = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.SpeedtestLink = New System.Windows.Forms.LinkLabel
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.PingTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.MainMenu1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.teststart, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PingChart, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.signinbutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.signinmbutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tstnow, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tstnowm, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.srchbutthot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblSecret, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.srchbutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.offbanner1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.offbanner2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.srchhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.srchpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.buscarbutthot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.buscarbutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pichook, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.offbanner, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.greenyellow, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.termpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.termhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tsthotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tstpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sinpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.sinhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.probarhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.probarpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.entrarhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.entrarpic, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.yellowicon, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.greenicon, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.redicon, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.AdImg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmnu, Me.mojemenu, Me.xsgmnu, Me.optmnu, Me.donmnu})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(473, 24)
		Me.MainMenu1.TabIndex = 68
		'
		'tmnu
		'
		Me.tmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.siamnu, Me.bestchanmnu, Me.sicmnu, Me.oncmnu, Me.rbtmnu, Me.xxmnu, Me.tfmnu, Me.awmmnu})
		Me.tmnu.Name = "tmnu"
		Me.tmnu.Size = New System.Drawing.Size(47, 20)
		Me.tmnu.Text = "&Tools"
		'
		'siamnu
		'
		Me.siamnu.Name = "siamnu"
		Me.siamnu.Size = New System.Drawing.Size(258, 22)
		Me.siamnu.Text = "Show Network Detail"
		'
		'bestchanmnu
		'
		Me.bestchanmnu.Name = "bestchanmnu"
		Me.bestchanmnu.Size = New System.Drawing.Size(258, 22)
		Me.bestchanmnu.Text = "Spectrum Analyzer / Channel-Scan"
		'
		'sicmnu
		'
		Me.sicmnu.Name = "sicmnu"
		Me.sicmnu.Size = New System.Drawing.Size(258, 22)
		Me.sicmnu.Text = "Show IP Config"
		'
		'oncmnu
		'
		Me.oncmnu.Name = "oncmnu"
		Me.oncmnu.Size = New System.Drawing.Size(258, 22)
		Me.oncmnu.Text = "Open Network Connections"
		'
		'rbtmnu
		'
		Me.rbtmnu.Name = "rbtmnu"
		Me.rbtmnu.Size = New System.Drawing.Size(258, 22)
		Me.rbtmnu.Text = "Run Bandwidth Test"
		'
		'xxmnu
		'
		Me.xxmnu.Name = "xxmnu"
		Me.xxmnu.Size = New System.Drawing.Size(255, 6)
		'
		'tfmnu
		'
		Me.tfmnu.Name = "tfmnu"
		Me.tfmnu.Size = New System.Drawing.Size(258, 22)
		Me.tfmnu.Text = "Test && Fix"
		'
		'awmmnu
		'
		Me.awmmnu.Name = "awmmnu"
		Me.awmmnu.Size = New System.Drawing.Size(258, 22)
		Me.awmmnu.Text = "Aim Wireless Modem"
		'
		'mojemenu
		'
		Me.mojemenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xtlmnu, Me.xntwmnu, Me.xoptmnu, Me.srchmnu, Me.tnmmnu, Me.PingTestToolStripMenuItem, Me.rtstmnu, Me.emnu})
		Me.mojemenu.Name = "mojemenu"
		Me.mojemenu.Size = New System.Drawing.Size(37, 20)
		Me.mojemenu.Text = "File"
		Me.mojemenu.Visible = False
		'
		'xtlmnu
		'
		Me.xtlmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.siatmnu, Me.bestchantmnu, Me.onctmnu, Me.rbttmnu, Me.xxxxmnu, Me.awmtmnu})
		Me.xtlmnu.Name = "xtlmnu"
		Me.xtlmnu.Size = New System.Drawing.Size(140, 22)
		Me.xtlmnu.Text = "&Tools"
		'
		'siatmnu
		'
		Me.siatmnu.Name = "siatmnu"
		Me.siatmnu.Size = New System.Drawing.Size(258, 22)
		Me.siatmnu.Text = "Show Network Detail"
		'
		'bestchantmnu
		'
		Me.bestchantmnu.Name = "bestchantmnu"
		Me.bestchantmnu.Size = New System.Drawing.Size(258, 22)
		Me.bestchantmnu.Text = "Spectrum Analyzer / Channel-Scan"
		'
		'onctmnu
		'
		Me.onctmnu.Name = "onctmnu"
		Me.onctmnu.Size = New System.Drawing.Size(258, 22)
		Me.onctmnu.Text = "Open Network Connections"
		'
		'rbttmnu
		'
		Me.rbttmnu.Name = "rbttmnu"
		Me.rbttmnu.Size = New System.Drawing.Size(258, 22)
		Me.rbttmnu.Text = "Run Bandwidth Test"
		'
		'xxxxmnu
		'
		Me.xxxxmnu.Name = "xxxxmnu"
		Me.xxxxmnu.Size = New System.Drawing.Size(255, 6)
		'
		'awmtmnu
		'
		Me.awmtmnu.Name = "awmtmnu"
		Me.awmtmnu.Size = New System.Drawing.Size(258, 22)
		Me.awmtmnu.Text = "Aim wireless modem"
		'
		'xntwmnu
		'
		Me.xntwmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.anwtmnu})
		Me.xntwmnu.Name = "xntwmnu"
		Me.xntwmnu.Size = New System.Drawing.Size(140, 22)
		Me.xntwmnu.Text = "&Networks"
		'
		'anwtmnu
		'
		Me.anwtmnu.Name = "anwtmnu"
		Me.anwtmnu.Size = New System.Drawing.Size(174, 22)
		Me.anwtmnu.Text = "Edit Current Profile"
		'
		'xoptmnu
		'
		Me.xoptmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.settmnu, Me.pftmnu, Me.swftmnu, Me.cfutmnu, Me.abtmnu})
		Me.xoptmnu.Name = "xoptmnu"
		Me.xoptmnu.Size = New System.Drawing.Size(140, 22)
		Me.xoptmnu.Text = "&Options"
		'
		'settmnu
		'
		Me.settmnu.Name = "settmnu"
		Me.settmnu.Size = New System.Drawing.Size(196, 22)
		Me.settmnu.Text = "Settings"
		'
		'pftmnu
		'
		Me.pftmnu.Name = "pftmnu"
		Me.pftmnu.Size = New System.Drawing.Size(196, 22)
		Me.pftmnu.Text = "Provide feedback"
		'
		'swftmnu
		'
		Me.swftmnu.Name = "swftmnu"
		Me.swftmnu.Size = New System.Drawing.Size(196, 22)
		Me.swftmnu.Text = "Send Wizard to a friend"
		'
		'cfutmnu
		'
		Me.cfutmnu.Name = "cfutmnu"
		Me.cfutmnu.Size = New System.Drawing.Size(196, 22)
		Me.cfutmnu.Text = "Check for Update"
		'
		'abtmnu
		'
		Me.abtmnu.Name = "abtmnu"
		Me.abtmnu.Size = New System.Drawing.Size(196, 22)
		Me.abtmnu.Text = "About"
		'
		'srchmnu
		'
		Me.srchmnu.Name = "srchmnu"
		Me.srchmnu.Size = New System.Drawing.Size(140, 22)
		Me.srchmnu.Text = "Local Search"
		'
		'tnmmnu
		'
		Me.tnmmnu.Name = "tnmmnu"
		Me.tnmmnu.Size = New System.Drawing.Size(140, 22)
		Me.tnmmnu.Text = "Test && Fix"
		'
		'rtstmnu
		'
		Me.rtstmnu.Name = "rtstmnu"
		Me.rtstmnu.Size = New System.Drawing.Size(140, 22)
		Me.rtstmnu.Text = "Refresh"
		'
		'emnu
		'
		Me.emnu.Name = "emnu"
		Me.emnu.Size = New System.Drawing.Size(140, 22)
		Me.emnu.Text = "Exit"
		'
		'xsgmnu
		'
		Me.xsgmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.anwmnu, Me.unpmnu})
		Me.xsgmnu.Name = "xsgmnu"
		Me.xsgmnu.Size = New System.Drawing.Size(69, 20)
		Me.xsgmnu.Text = "&Networks"
		'
		'anwmnu
		'
		Me.anwmnu.Name = "anwmnu"
		Me.anwmnu.Size = New System.Drawing.Size(202, 22)
		Me.anwmnu.Text = "Edit Current Profile"
		'
		'unpmnu
		'
		Me.unpmnu.Name = "unpmnu"
		Me.unpmnu.Size = New System.Drawing.Size(202, 22)
		Me.unpmnu.Text = "Update Network Profiles"
		'
		'optmnu
		'
		Me.optmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.setmnu, Me.pfmnu, Me.swfmnu, Me.cfumnu, Me.abmnu, Me.setmnu11, Me.rstmnu, Me.exmnu})
		Me.optmnu.Name = "optmnu"
		Me.optmnu.Size = New System.Drawing.Size(61, 20)
		Me.optmnu.Text = "&Options"
		'
		'setmnu
		'
		Me.setmnu.Name = "setmnu"
		Me.setmnu.Size = New System.Drawing.Size(196, 22)
		Me.setmnu.Text = "Settings"
		'
		'pfmnu
		'
		Me.pfmnu.Name = "pfmnu"
		Me.pfmnu.Size = New System.Drawing.Size(196, 22)
		Me.pfmnu.Text = "Provide feedback"
		'
		'swfmnu
		'
		Me.swfmnu.Name = "swfmnu"
		Me.swfmnu.Size = New System.Drawing.Size(196, 22)
		Me.swfmnu.Text = "Send Wizard to a friend"
		'
		'cfumnu
		'
		Me.cfumnu.Name = "cfumnu"
		Me.cfumnu.Size = New System.Drawing.Size(196, 22)
		Me.cfumnu.Text = "Check for Update"
		'
		'abmnu
		'
		Me.abmnu.Name = "abmnu"
		Me.abmnu.Size = New System.Drawing.Size(196, 22)
		Me.abmnu.Text = "About"
		'
		'setmnu11
		'
		Me.setmnu11.Name = "setmnu11"
		Me.setmnu11.Size = New System.Drawing.Size(193, 6)
		'
		'rstmnu
		'
		Me.rstmnu.Name = "rstmnu"
		Me.rstmnu.Size = New System.Drawing.Size(196, 22)
		Me.rstmnu.Text = "Restart"
		'
		'exmnu
		'
		Me.exmnu.Name = "exmnu"
		Me.exmnu.Size = New System.Drawing.Size(196, 22)
		Me.exmnu.Text = "Exit"
		'
		'donmnu
		'
		Me.donmnu.Name = "donmnu"
		Me.donmnu.Size = New System.Drawing.Size(57, 20)
		Me.donmnu.Text = "Donate"
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(627, 72)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(100, 20)
		Me.Text2.TabIndex = 49
		Me.Text2.Text = "wifitestwifitestwifitestwifitestwifitestwifitestwifitestwifitest"
		'
		'localsrch
		'
		Me.localsrch.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.localsrch.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.localsrch.Checked = True
		Me.localsrch.CheckState = System.Windows.Forms.CheckState.Checked
		Me.localsrch.Cursor = System.Windows.Forms.Cursors.Default
		Me.localsrch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.localsrch.ForeColor = System.Drawing.Color.White
		Me.localsrch.Location = New System.Drawing.Point(349, 527)
		Me.localsrch.Name = "localsrch"
		Me.localsrch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.localsrch.Size = New System.Drawing.Size(110, 17)
		Me.localsrch.TabIndex = 38
		Me.localsrch.Text = "Local Search"
		Me.localsrch.UseVisualStyleBackColor = False
		'
		'googletxt
		'
		Me.googletxt.AcceptsReturn = True
		Me.googletxt.BackColor = System.Drawing.SystemColors.Window
		Me.googletxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.googletxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.googletxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.googletxt.Location = New System.Drawing.Point(81, 499)
		Me.googletxt.MaxLength = 0
		Me.googletxt.Name = "googletxt"
		Me.googletxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.googletxt.Size = New System.Drawing.Size(312, 20)
		Me.googletxt.TabIndex = 19
		'
		'bannertmr
		'
		Me.bannertmr.Interval = 25000
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(-40, 411)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(550, 1)
		Me.Frame4.TabIndex = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Frame4"
		'
		'firstupd
		'
		Me.firstupd.Enabled = True
		Me.firstupd.Interval = 30000
		'
		'blicktmr
		'
		Me.blicktmr.Interval = 1111
		'
		'chkupd
		'
		Me.chkupd.BackColor = System.Drawing.SystemColors.Control
		Me.chkupd.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkupd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkupd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkupd.Location = New System.Drawing.Point(627, 104)
		Me.chkupd.Name = "chkupd"
		Me.chkupd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkupd.Size = New System.Drawing.Size(67, 25)
		Me.chkupd.TabIndex = 12
		Me.chkupd.Text = "Command3"
		Me.chkupd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.chkupd.UseVisualStyleBackColor = False
		'
		'tmrAutoping
		'
		Me.tmrAutoping.Interval = 7111
		'
		'tmrEasterEgg
		'
		Me.tmrEasterEgg.Interval = 5000
		'
		'tmrMaxRun
		'
		Me.tmrMaxRun.Enabled = True
		Me.tmrMaxRun.Interval = 1000
		'
		'tmrPing
		'
		Me.tmrPing.Interval = 50
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(627, 40)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(100, 20)
		Me.Text1.TabIndex = 0
		Me.Text1.Text = "10.10.0.1"
		Me.Text1.Visible = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame2.Controls.Add(Me.ShapeHelper1)
		Me.Frame2.Controls.Add(Me.bestchan)
		Me.Frame2.Controls.Add(Me.Shape4)
		Me.Frame2.Controls.Add(Me.bandtest)
		Me.Frame2.Controls.Add(Me.Shape6)
		Me.Frame2.Controls.Add(Me.Shape2)
		Me.Frame2.Controls.Add(Me.aimLbl)
		Me.Frame2.Controls.Add(Me.netinfoLbl)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Frame2.ForeColor = System.Drawing.Color.Yellow
		Me.Frame2.Location = New System.Drawing.Point(13, 136)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(220, 130)
		Me.Frame2.TabIndex = 4
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Tools:"
		'
		'ShapeHelper1
		'
		Me.ShapeHelper1.BackColor = System.Drawing.SystemColors.Window
		Me.ShapeHelper1.BackStyle = Artinsoft.VB6.FillType.Filled
		Me.ShapeHelper1.BorderColor = System.Drawing.Color.White
		Me.ShapeHelper1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
		Me.ShapeHelper1.BorderWidth = 1
		Me.ShapeHelper1.Enabled = False
		Me.ShapeHelper1.FillColor = System.Drawing.Color.Black
		Me.ShapeHelper1.FillStyle = Artinsoft.VB6.FillStyleEnum.FillSolid
		Me.ShapeHelper1.Location = New System.Drawing.Point(10, 80)
		Me.ShapeHelper1.Name = "ShapeHelper1"
		Me.ShapeHelper1.RoundPercent = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.ShapeHelper1.Shape = Artinsoft.VB6.Gui.ShapeHelper.Shapes.RoundedRectangle
		Me.ShapeHelper1.Size = New System.Drawing.Size(7, 9)
		Me.ShapeHelper1.TabIndex = 50
		'
		'bestchan
		'
		Me.bestchan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.bestchan.Cursor = System.Windows.Forms.Cursors.Default
		Me.bestchan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.bestchan.ForeColor = System.Drawing.Color.White
		Me.bestchan.Location = New System.Drawing.Point(20, 47)
		Me.bestchan.Name = "bestchan"
		Me.bestchan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bestchan.Size = New System.Drawing.Size(178, 17)
		Me.bestchan.TabIndex = 44
		Me.bestchan.Text = "Spectrum Analyzer/Channel Scan"
		'
		'Shape4
		'
		Me.Shape4.BackColor = System.Drawing.SystemColors.Window
		Me.Shape4.BackStyle = Artinsoft.VB6.FillType.Filled
		Me.Shape4.BorderColor = System.Drawing.Color.White
		Me.Shape4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
		Me.Shape4.BorderWidth = 1
		Me.Shape4.Enabled = False
		Me.Shape4.FillColor = System.Drawing.Color.Black
		Me.Shape4.FillStyle = Artinsoft.VB6.FillStyleEnum.FillSolid
		Me.Shape4.Location = New System.Drawing.Point(10, 65)
		Me.Shape4.Name = "Shape4"
		Me.Shape4.RoundPercent = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.Shape4.Shape = Artinsoft.VB6.Gui.ShapeHelper.Shapes.RoundedRectangle
		Me.Shape4.Size = New System.Drawing.Size(7, 9)
		Me.Shape4.TabIndex = 45
		'
		'bandtest
		'
		Me.bandtest.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.bandtest.Cursor = System.Windows.Forms.Cursors.Default
		Me.bandtest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.bandtest.ForeColor = System.Drawing.Color.White
		Me.bandtest.Location = New System.Drawing.Point(20, 77)
		Me.bandtest.Name = "bandtest"
		Me.bandtest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bandtest.Size = New System.Drawing.Size(154, 17)
		Me.bandtest.TabIndex = 35
		Me.bandtest.Text = "Run Bandwidth Test"
		'
		'Shape6
		'
		Me.Shape6.BackColor = System.Drawing.SystemColors.Window
		Me.Shape6.BackStyle = Artinsoft.VB6.FillType.Filled
		Me.Shape6.BorderColor = System.Drawing.Color.White
		Me.Shape6.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
		Me.Shape6.BorderWidth = 1
		Me.Shape6.Enabled = False
		Me.Shape6.FillColor = System.Drawing.Color.Black
		Me.Shape6.FillStyle = Artinsoft.VB6.FillStyleEnum.FillSolid
		Me.Shape6.Location = New System.Drawing.Point(10, 50)
		Me.Shape6.Name = "Shape6"
		Me.Shape6.RoundPercent = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.Shape6.Shape = Artinsoft.VB6.Gui.ShapeHelper.Shapes.RoundedRectangle
		Me.Shape6.Size = New System.Drawing.Size(7, 9)
		Me.Shape6.TabIndex = 46
		'
		'Shape2
		'
		Me.Shape2.BackColor = System.Drawing.SystemColors.Window
		Me.Shape2.BackStyle = Artinsoft.VB6.FillType.Filled
		Me.Shape2.BorderColor = System.Drawing.Color.White
		Me.Shape2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
		Me.Shape2.BorderWidth = 1
		Me.Shape2.Enabled = False
		Me.Shape2.FillColor = System.Drawing.Color.Black
		Me.Shape2.FillStyle = Artinsoft.VB6.FillStyleEnum.FillSolid
		Me.Shape2.Location = New System.Drawing.Point(10, 35)
		Me.Shape2.Name = "Shape2"
		Me.Shape2.RoundPercent = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.Shape2.Shape = Artinsoft.VB6.Gui.ShapeHelper.Shapes.RoundedRectangle
		Me.Shape2.Size = New System.Drawing.Size(7, 9)
		Me.Shape2.TabIndex = 47
		'
		'aimLbl
		'
		Me.aimLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.aimLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.aimLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.aimLbl.ForeColor = System.Drawing.Color.White
		Me.aimLbl.Location = New System.Drawing.Point(20, 62)
		Me.aimLbl.Name = "aimLbl"
		Me.aimLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.aimLbl.Size = New System.Drawing.Size(154, 17)
		Me.aimLbl.TabIndex = 24
		Me.aimLbl.Text = "Wireless Adaptor Aim"
		'
		'netinfoLbl
		'
		Me.netinfoLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.netinfoLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.netinfoLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.netinfoLbl.ForeColor = System.Drawing.Color.White
		Me.netinfoLbl.Location = New System.Drawing.Point(20, 32)
		Me.netinfoLbl.Name = "netinfoLbl"
		Me.netinfoLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.netinfoLbl.Size = New System.Drawing.Size(140, 17)
		Me.netinfoLbl.TabIndex = 5
		Me.netinfoLbl.Text = "Show Network Detail"
		'
		'testfixlbl
		'
		Me.testfixlbl.BackColor = System.Drawing.Color.Transparent
		Me.testfixlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.testfixlbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.testfixlbl.ForeColor = System.Drawing.Color.White
		Me.testfixlbl.Location = New System.Drawing.Point(975, 455)
		Me.testfixlbl.Name = "testfixlbl"
		Me.testfixlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.testfixlbl.Size = New System.Drawing.Size(140, 17)
		Me.testfixlbl.TabIndex = 49
		Me.testfixlbl.Text = "Test && Fix Wizard"
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.SystemColors.Window
		Me.Shape1.BackStyle = Artinsoft.VB6.FillType.Filled
		Me.Shape1.BorderColor = System.Drawing.Color.White
		Me.Shape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
		Me.Shape1.BorderWidth = 1
		Me.Shape1.Enabled = False
		Me.Shape1.FillColor = System.Drawing.Color.Black
		Me.Shape1.FillStyle = Artinsoft.VB6.FillStyleEnum.FillSolid
		Me.Shape1.Location = New System.Drawing.Point(962, 455)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.RoundPercent = Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE
		Me.Shape1.Shape = Artinsoft.VB6.Gui.ShapeHelper.Shapes.RoundedRectangle
		Me.Shape1.Size = New System.Drawing.Size(7, 9)
		Me.Shape1.TabIndex = 48
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame3.Controls.Add(Me.grTimeFrame)
		Me.Frame3.Controls.Add(Me.grAdvanced)
		Me.Frame3.Controls.Add(Me.grSave)
		Me.Frame3.Controls.Add(Me.grReset)
		Me.Frame3.Controls.Add(Me.grMute)
		Me.Frame3.Controls.Add(Me.teststart)
		Me.Frame3.Controls.Add(Me.Combo1)
		Me.Frame3.Controls.Add(Me.lblRank)
		Me.Frame3.Controls.Add(Me.PingChart)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Frame3.ForeColor = System.Drawing.Color.Yellow
		Me.Frame3.Location = New System.Drawing.Point(250, 136)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(210, 130)
		Me.Frame3.TabIndex = 6
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Quick Links:"
		'
		'grTimeFrame
		'
		Me.grTimeFrame.AutoSize = True
		Me.grTimeFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.grTimeFrame.Location = New System.Drawing.Point(181, 111)
		Me.grTimeFrame.Name = "grTimeFrame"
		Me.grTimeFrame.Size = New System.Drawing.Size(19, 14)
		Me.grTimeFrame.TabIndex = 103
		Me.grTimeFrame.Text = "1h"
		'
		'grAdvanced
		'
		Me.grAdvanced.AutoSize = True
		Me.grAdvanced.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.grAdvanced.Location = New System.Drawing.Point(114, 111)
		Me.grAdvanced.Name = "grAdvanced"
		Me.grAdvanced.Size = New System.Drawing.Size(57, 14)
		Me.grAdvanced.TabIndex = 102
		Me.grAdvanced.Text = "Advanced"
		'
		'grSave
		'
		Me.grSave.AutoSize = True
		Me.grSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.grSave.Location = New System.Drawing.Point(80, 111)
		Me.grSave.Name = "grSave"
		Me.grSave.Size = New System.Drawing.Size(32, 14)
		Me.grSave.TabIndex = 101
		Me.grSave.Text = "Save"
		'
		'grReset
		'
		Me.grReset.AutoSize = True
		Me.grReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.grReset.Location = New System.Drawing.Point(40, 111)
		Me.grReset.Name = "grReset"
		Me.grReset.Size = New System.Drawing.Size(35, 14)
		Me.grReset.TabIndex = 100
		Me.grReset.Text = "Reset"
		'
		'grMute
		'
		Me.grMute.AutoSize = True
		Me.grMute.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.grMute.Location = New System.Drawing.Point(2, 111)
		Me.grMute.Name = "grMute"
		Me.grMute.Size = New System.Drawing.Size(30, 14)
		Me.grMute.TabIndex = 99
		Me.grMute.Text = "Mute"
		'
		'teststart
		'
		Me.teststart.Image = CType(resources.GetObject("teststart.Image"), System.Drawing.Image)
		Me.teststart.Location = New System.Drawing.Point(10, 20)
		Me.teststart.Name = "teststart"
		Me.teststart.Size = New System.Drawing.Size(73, 25)
		Me.teststart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.teststart.TabIndex = 98
		Me.teststart.TabStop = False
		'
		'Combo1
		'
		Me.Combo1.BackColor = System.Drawing.SystemColors.Window
		Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.Location = New System.Drawing.Point(99, 20)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo1.Size = New System.Drawing.Size(105, 22)
		Me.Combo1.TabIndex = 73
		'
		'lblRank
		'
		Me.lblRank.BackColor = System.Drawing.Color.Transparent
		Me.lblRank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblRank.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblRank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRank.Location = New System.Drawing.Point(10, 20)
		Me.lblRank.Name = "lblRank"
		Me.lblRank.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRank.Size = New System.Drawing.Size(73, 25)
		Me.lblRank.TabIndex = 34
		Me.lblRank.Text = "0%"
		Me.lblRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PingChart
		'
		Me.PingChart.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
		ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.False
		ChartArea1.AxisX.LabelAutoFitMaxFontSize = 6
		ChartArea1.AxisX.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
		ChartArea1.AxisX.LabelStyle.Enabled = False
		ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
		ChartArea1.AxisX.MaximumAutoSize = 90.0!
		ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.False
		ChartArea1.AxisY.LabelAutoFitMaxFontSize = 6
		ChartArea1.AxisY.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
		ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
		ChartArea1.AxisY.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
		ChartArea1.AxisY.LineColor = System.Drawing.Color.White
		ChartArea1.AxisY.MajorGrid.Interval = 100.0R
		ChartArea1.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
		ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.White
		ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
		ChartArea1.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
		ChartArea1.AxisY.MaximumAutoSize = 90.0!
		ChartArea1.AxisY.MinorGrid.Interval = 100.0R
		ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.False
		ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		ChartArea1.Name = "ChartArea1"
		Me.PingChart.ChartAreas.Add(ChartArea1)
		Legend1.Enabled = False
		Legend1.Name = "Legend1"
		Me.PingChart.Legends.Add(Legend1)
		Me.PingChart.Location = New System.Drawing.Point(2, 47)
		Me.PingChart.Name = "PingChart"
		Me.PingChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
		Me.PingChart.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Yellow}
		Series1.ChartArea = "ChartArea1"
		Series1.Legend = "Legend1"
		Series1.Name = "Series1"
		Me.PingChart.Series.Add(Series1)
		Me.PingChart.Size = New System.Drawing.Size(200, 67)
		Me.PingChart.TabIndex = 97
		Me.PingChart.Text = "Chart1"
		'
		'signinbutt
		'
		Me.signinbutt.BackColor = System.Drawing.SystemColors.Window
		Me.signinbutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.signinbutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.signinbutt.Image = CType(resources.GetObject("signinbutt.Image"), System.Drawing.Image)
		Me.signinbutt.Location = New System.Drawing.Point(815, 94)
		Me.signinbutt.Name = "signinbutt"
		Me.signinbutt.Size = New System.Drawing.Size(111, 27)
		Me.signinbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.signinbutt.TabIndex = 10
		Me.signinbutt.TabStop = False
		'
		'signinmbutt
		'
		Me.signinmbutt.BackColor = System.Drawing.SystemColors.Window
		Me.signinmbutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.signinmbutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.signinmbutt.Image = CType(resources.GetObject("signinmbutt.Image"), System.Drawing.Image)
		Me.signinmbutt.Location = New System.Drawing.Point(815, 94)
		Me.signinmbutt.Name = "signinmbutt"
		Me.signinmbutt.Size = New System.Drawing.Size(111, 27)
		Me.signinmbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.signinmbutt.TabIndex = 9
		Me.signinmbutt.TabStop = False
		'
		'tstnow
		'
		Me.tstnow.BackColor = System.Drawing.SystemColors.Window
		Me.tstnow.Cursor = System.Windows.Forms.Cursors.Default
		Me.tstnow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.tstnow.Image = CType(resources.GetObject("tstnow.Image"), System.Drawing.Image)
		Me.tstnow.Location = New System.Drawing.Point(815, 52)
		Me.tstnow.Name = "tstnow"
		Me.tstnow.Size = New System.Drawing.Size(111, 27)
		Me.tstnow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.tstnow.TabIndex = 8
		Me.tstnow.TabStop = False
		'
		'tstnowm
		'
		Me.tstnowm.BackColor = System.Drawing.SystemColors.Window
		Me.tstnowm.Cursor = System.Windows.Forms.Cursors.Default
		Me.tstnowm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.tstnowm.Image = CType(resources.GetObject("tstnowm.Image"), System.Drawing.Image)
		Me.tstnowm.Location = New System.Drawing.Point(815, 52)
		Me.tstnowm.Name = "tstnowm"
		Me.tstnowm.Size = New System.Drawing.Size(111, 27)
		Me.tstnowm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.tstnowm.TabIndex = 3
		Me.tstnowm.TabStop = False
		'
		'Tadresa
		'
		Me.Tadresa.Location = New System.Drawing.Point(749, 340)
		Me.Tadresa.Name = "Tadresa"
		Me.Tadresa.Size = New System.Drawing.Size(90, 20)
		Me.Tadresa.TabIndex = 76
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.White
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Green
		Me.Label11.Location = New System.Drawing.Point(785, 438)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(80, 17)
		Me.Label11.TabIndex = 48
		Me.Label11.Text = "Connect"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label11.Visible = False
		'
		'netranktest
		'
		Me.netranktest.BackColor = System.Drawing.Color.White
		Me.netranktest.Cursor = System.Windows.Forms.Cursors.Default
		Me.netranktest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.netranktest.ForeColor = System.Drawing.SystemColors.ControlText
		Me.netranktest.Location = New System.Drawing.Point(78, 283)
		Me.netranktest.Name = "netranktest"
		Me.netranktest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.netranktest.Size = New System.Drawing.Size(75, 17)
		Me.netranktest.TabIndex = 46
		Me.netranktest.Text = "Test Now "
		Me.netranktest.Visible = False
		'
		'netranklbl
		'
		Me.netranklbl.BackColor = System.Drawing.Color.White
		Me.netranklbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.netranklbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.netranklbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.netranklbl.Location = New System.Drawing.Point(20, 283)
		Me.netranklbl.Name = "netranklbl"
		Me.netranklbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.netranklbl.Size = New System.Drawing.Size(119, 17)
		Me.netranklbl.TabIndex = 45
		Me.netranklbl.Text = "NetRank: "
		'
		'wtypelbl
		'
		Me.wtypelbl.BackColor = System.Drawing.Color.White
		Me.wtypelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.wtypelbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.wtypelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.wtypelbl.Location = New System.Drawing.Point(349, 281)
		Me.wtypelbl.Name = "wtypelbl"
		Me.wtypelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.wtypelbl.Size = New System.Drawing.Size(96, 17)
		Me.wtypelbl.TabIndex = 39
		Me.wtypelbl.Text = "W Type"
		Me.wtypelbl.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.White
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label10.Location = New System.Drawing.Point(359, 387)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(86, 17)
		Me.Label10.TabIndex = 37
		Me.Label10.Text = "(refresh status)"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label10.Visible = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.White
		Me.Label9.Location = New System.Drawing.Point(13, 109)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(94, 12)
		Me.Label9.TabIndex = 36
		Me.Label9.Text = "Change Picture"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label9.Visible = False
		'
		'AddedBy
		'
		Me.AddedBy.BackColor = System.Drawing.Color.Transparent
		Me.AddedBy.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddedBy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.AddedBy.ForeColor = System.Drawing.Color.White
		Me.AddedBy.Location = New System.Drawing.Point(256, 118)
		Me.AddedBy.Name = "AddedBy"
		Me.AddedBy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddedBy.Size = New System.Drawing.Size(203, 17)
		Me.AddedBy.TabIndex = 34
		Me.AddedBy.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.AddedBy.Visible = False
		'
		'netnameLbl
		'
		Me.netnameLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.netnameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.netnameLbl.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.netnameLbl.ForeColor = System.Drawing.Color.White
		Me.netnameLbl.Location = New System.Drawing.Point(133, 40)
		Me.netnameLbl.Name = "netnameLbl"
		Me.netnameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.netnameLbl.Size = New System.Drawing.Size(326, 25)
		Me.netnameLbl.TabIndex = 33
		Me.netnameLbl.Text = "Network:"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.White
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Green
		Me.Label8.Location = New System.Drawing.Point(192, 387)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(101, 17)
		Me.Label8.TabIndex = 32
		Me.Label8.Text = "Add Network"
		Me.Label8.Visible = False
		'
		'Provider
		'
		Me.Provider.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Provider.Cursor = System.Windows.Forms.Cursors.Default
		Me.Provider.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Provider.ForeColor = System.Drawing.Color.White
		Me.Provider.Location = New System.Drawing.Point(133, 65)
		Me.Provider.Name = "Provider"
		Me.Provider.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Provider.Size = New System.Drawing.Size(336, 25)
		Me.Provider.TabIndex = 23
		Me.Provider.Text = "Provider:"
		'
		'Citylbl
		'
		Me.Citylbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Citylbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Citylbl.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Citylbl.ForeColor = System.Drawing.Color.White
		Me.Citylbl.Location = New System.Drawing.Point(137, 88)
		Me.Citylbl.Name = "Citylbl"
		Me.Citylbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Citylbl.Size = New System.Drawing.Size(322, 23)
		Me.Citylbl.TabIndex = 22
		'
		'wrdstat
		'
		Me.wrdstat.BackColor = System.Drawing.Color.White
		Me.wrdstat.Cursor = System.Windows.Forms.Cursors.Default
		Me.wrdstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.wrdstat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.wrdstat.Location = New System.Drawing.Point(163, 311)
		Me.wrdstat.Name = "wrdstat"
		Me.wrdstat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.wrdstat.Size = New System.Drawing.Size(148, 14)
		Me.wrdstat.TabIndex = 14
		Me.wrdstat.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Blue
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(10, 118)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(371, 19)
		Me.Label5.TabIndex = 13
		'
		'updLbl
		'
		Me.updLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.updLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.updLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.updLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.updLbl.Location = New System.Drawing.Point(13, 120)
		Me.updLbl.Name = "updLbl"
		Me.updLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.updLbl.Size = New System.Drawing.Size(370, 17)
		Me.updLbl.TabIndex = 11
		Me.updLbl.Text = "New version available, Click to update !"
		Me.updLbl.Visible = False
		'
		'nstatus
		'
		Me.nstatus.BackColor = System.Drawing.Color.White
		Me.nstatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.nstatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.nstatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.nstatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.nstatus.Location = New System.Drawing.Point(13, 275)
		Me.nstatus.Name = "nstatus"
		Me.nstatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.nstatus.Size = New System.Drawing.Size(446, 129)
		Me.nstatus.TabIndex = 2
		Me.nstatus.Text = "Current Status: xxxxx"
		Me.nstatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(620, 304)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(267, 33)
		Me.Label3.TabIndex = 7
		'
		'LinkLabel1
		'
		Me.LinkLabel1.AutoSize = True
		Me.LinkLabel1.Location = New System.Drawing.Point(528, 357)
		Me.LinkLabel1.Name = "LinkLabel1"
		Me.LinkLabel1.Size = New System.Drawing.Size(69, 13)
		Me.LinkLabel1.TabIndex = 0
		Me.LinkLabel1.TabStop = True
		Me.LinkLabel1.Text = "LinkLabel1"
		'
		'stat
		'
		Me.stat.BackColor = System.Drawing.Color.White
		Me.stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.stat.Cursor = System.Windows.Forms.Cursors.Default
		Me.stat.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.stat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stat.Location = New System.Drawing.Point(197, 297)
		Me.stat.Name = "stat"
		Me.stat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.stat.Size = New System.Drawing.Size(80, 14)
		Me.stat.TabIndex = 89
		Me.stat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'stat2
		'
		Me.stat2.BackColor = System.Drawing.Color.Yellow
		Me.stat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.stat2.Cursor = System.Windows.Forms.Cursors.Default
		Me.stat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.stat2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stat2.Location = New System.Drawing.Point(195, 297)
		Me.stat2.Name = "stat2"
		Me.stat2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.stat2.Size = New System.Drawing.Size(38, 14)
		Me.stat2.TabIndex = 90
		Me.stat2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.stat2.Visible = False
		'
		'srchbutthot
		'
		Me.srchbutthot.BackColor = System.Drawing.SystemColors.Window
		Me.srchbutthot.Cursor = System.Windows.Forms.Cursors.Default
		Me.srchbutthot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.srchbutthot.Image = CType(resources.GetObject("srchbutthot.Image"), System.Drawing.Image)
		Me.srchbutthot.Location = New System.Drawing.Point(399, 499)
		Me.srchbutthot.Name = "srchbutthot"
		Me.srchbutthot.Size = New System.Drawing.Size(60, 22)
		Me.srchbutthot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.srchbutthot.TabIndex = 21
		Me.srchbutthot.TabStop = False
		Me.srchbutthot.Visible = False
		'
		'lblSecret
		'
		Me.lblSecret.BackColor = System.Drawing.Color.White
		Me.lblSecret.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSecret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblSecret.Image = CType(resources.GetObject("lblSecret.Image"), System.Drawing.Image)
		Me.lblSecret.Location = New System.Drawing.Point(13, 499)
		Me.lblSecret.Name = "lblSecret"
		Me.lblSecret.Size = New System.Drawing.Size(62, 23)
		Me.lblSecret.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.lblSecret.TabIndex = 20
		Me.lblSecret.TabStop = False
		'
		'srchbutt
		'
		Me.srchbutt.BackColor = System.Drawing.SystemColors.Window
		Me.srchbutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.srchbutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.srchbutt.Image = CType(resources.GetObject("srchbutt.Image"), System.Drawing.Image)
		Me.srchbutt.Location = New System.Drawing.Point(399, 499)
		Me.srchbutt.Name = "srchbutt"
		Me.srchbutt.Size = New System.Drawing.Size(60, 22)
		Me.srchbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.srchbutt.TabIndex = 25
		Me.srchbutt.TabStop = False
		'
		'Picture5
		'
		Me.Picture5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Picture5.Location = New System.Drawing.Point(0, 495)
		Me.Picture5.Name = "Picture5"
		Me.Picture5.Size = New System.Drawing.Size(427, 57)
		Me.Picture5.TabIndex = 40
		Me.Picture5.TabStop = False
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Picture2.Location = New System.Drawing.Point(465, 403)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.Size = New System.Drawing.Size(20, 105)
		Me.Picture2.TabIndex = 17
		Me.Picture2.TabStop = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Picture1.Location = New System.Drawing.Point(0, 427)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(7, 121)
		Me.Picture1.TabIndex = 16
		Me.Picture1.TabStop = False
		'
		'offbanner1
		'
		Me.offbanner1.BackColor = System.Drawing.SystemColors.Window
		Me.offbanner1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.offbanner1.Cursor = System.Windows.Forms.Cursors.Default
		Me.offbanner1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.offbanner1.Location = New System.Drawing.Point(620, 152)
		Me.offbanner1.Name = "offbanner1"
		Me.offbanner1.Size = New System.Drawing.Size(470, 62)
		Me.offbanner1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.offbanner1.TabIndex = 31
		Me.offbanner1.TabStop = False
		'
		'offbanner2
		'
		Me.offbanner2.BackColor = System.Drawing.SystemColors.Window
		Me.offbanner2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.offbanner2.Cursor = System.Windows.Forms.Cursors.Default
		Me.offbanner2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.offbanner2.Image = CType(resources.GetObject("offbanner2.Image"), System.Drawing.Image)
		Me.offbanner2.Location = New System.Drawing.Point(620, 224)
		Me.offbanner2.Name = "offbanner2"
		Me.offbanner2.Size = New System.Drawing.Size(482, 62)
		Me.offbanner2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.offbanner2.TabIndex = 30
		Me.offbanner2.TabStop = False
		'
		'srchhotpic
		'
		Me.srchhotpic.BackColor = System.Drawing.SystemColors.Window
		Me.srchhotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.srchhotpic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.srchhotpic.Image = CType(resources.GetObject("srchhotpic.Image"), System.Drawing.Image)
		Me.srchhotpic.Location = New System.Drawing.Point(644, 462)
		Me.srchhotpic.Name = "srchhotpic"
		Me.srchhotpic.Size = New System.Drawing.Size(60, 22)
		Me.srchhotpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.srchhotpic.TabIndex = 29
		Me.srchhotpic.TabStop = False
		'
		'srchpic
		'
		Me.srchpic.BackColor = System.Drawing.SystemColors.Window
		Me.srchpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.srchpic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.srchpic.Image = CType(resources.GetObject("srchpic.Image"), System.Drawing.Image)
		Me.srchpic.Location = New System.Drawing.Point(644, 469)
		Me.srchpic.Name = "srchpic"
		Me.srchpic.Size = New System.Drawing.Size(60, 22)
		Me.srchpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.srchpic.TabIndex = 28
		Me.srchpic.TabStop = False
		'
		'buscarbutthot
		'
		Me.buscarbutthot.BackColor = System.Drawing.SystemColors.Window
		Me.buscarbutthot.Cursor = System.Windows.Forms.Cursors.Default
		Me.buscarbutthot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.buscarbutthot.Image = CType(resources.GetObject("buscarbutthot.Image"), System.Drawing.Image)
		Me.buscarbutthot.Location = New System.Drawing.Point(644, 484)
		Me.buscarbutthot.Name = "buscarbutthot"
		Me.buscarbutthot.Size = New System.Drawing.Size(60, 22)
		Me.buscarbutthot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.buscarbutthot.TabIndex = 27
		Me.buscarbutthot.TabStop = False
		'
		'buscarbutt
		'
		Me.buscarbutt.BackColor = System.Drawing.SystemColors.Window
		Me.buscarbutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.buscarbutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.buscarbutt.Image = CType(resources.GetObject("buscarbutt.Image"), System.Drawing.Image)
		Me.buscarbutt.Location = New System.Drawing.Point(644, 497)
		Me.buscarbutt.Name = "buscarbutt"
		Me.buscarbutt.Size = New System.Drawing.Size(60, 22)
		Me.buscarbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.buscarbutt.TabIndex = 26
		Me.buscarbutt.TabStop = False
		'
		'pichook
		'
		Me.pichook.BackColor = System.Drawing.SystemColors.Control
		Me.pichook.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pichook.Cursor = System.Windows.Forms.Cursors.Default
		Me.pichook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.pichook.Location = New System.Drawing.Point(592, 455)
		Me.pichook.Name = "pichook"
		Me.pichook.Size = New System.Drawing.Size(23, 25)
		Me.pichook.TabIndex = 1
		Me.pichook.TabStop = False
		Me.pichook.Visible = False
		'
		'offbanner
		'
		Me.offbanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.offbanner.Cursor = System.Windows.Forms.Cursors.Default
		Me.offbanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.offbanner.Image = CType(resources.GetObject("offbanner.Image"), System.Drawing.Image)
		Me.offbanner.Location = New System.Drawing.Point(12, 433)
		Me.offbanner.Name = "offbanner"
		Me.offbanner.Size = New System.Drawing.Size(468, 60)
		Me.offbanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.offbanner.TabIndex = 18
		Me.offbanner.TabStop = False
		'
		'Image2
		'
		Me.Image2.BackColor = System.Drawing.Color.White
		Me.Image2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
		Me.Image2.Location = New System.Drawing.Point(399, 301)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(46, 34)
		Me.Image2.TabIndex = 50
		Me.Image2.TabStop = False
		'
		'greenyellow
		'
		Me.greenyellow.Cursor = System.Windows.Forms.Cursors.Default
		Me.greenyellow.Image = CType(resources.GetObject("greenyellow.Image"), System.Drawing.Image)
		Me.greenyellow.Location = New System.Drawing.Point(579, 391)
		Me.greenyellow.Name = "greenyellow"
		Me.greenyellow.Size = New System.Drawing.Size(27, 32)
		Me.greenyellow.TabIndex = 51
		Me.greenyellow.TabStop = False
		Me.greenyellow.Visible = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(Wireless_Wizard.Form1.PING_HIST_SAMPLESIZE, 40)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(112, 72)
		Me.Image1.TabIndex = 52
		Me.Image1.TabStop = False
		'
		'termpic
		'
		Me.termpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.termpic.Image = CType(resources.GetObject("termpic.Image"), System.Drawing.Image)
		Me.termpic.Location = New System.Drawing.Point(513, 280)
		Me.termpic.Name = "termpic"
		Me.termpic.Size = New System.Drawing.Size(93, 27)
		Me.termpic.TabIndex = 53
		Me.termpic.TabStop = False
		'
		'termhotpic
		'
		Me.termhotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.termhotpic.Image = CType(resources.GetObject("termhotpic.Image"), System.Drawing.Image)
		Me.termhotpic.Location = New System.Drawing.Point(513, 312)
		Me.termhotpic.Name = "termhotpic"
		Me.termhotpic.Size = New System.Drawing.Size(93, 27)
		Me.termhotpic.TabIndex = 54
		Me.termhotpic.TabStop = False
		'
		'tsthotpic
		'
		Me.tsthotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.tsthotpic.Image = CType(resources.GetObject("tsthotpic.Image"), System.Drawing.Image)
		Me.tsthotpic.Location = New System.Drawing.Point(513, 248)
		Me.tsthotpic.Name = "tsthotpic"
		Me.tsthotpic.Size = New System.Drawing.Size(93, 27)
		Me.tsthotpic.TabIndex = 55
		Me.tsthotpic.TabStop = False
		'
		'tstpic
		'
		Me.tstpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.tstpic.Image = CType(resources.GetObject("tstpic.Image"), System.Drawing.Image)
		Me.tstpic.Location = New System.Drawing.Point(513, 216)
		Me.tstpic.Name = "tstpic"
		Me.tstpic.Size = New System.Drawing.Size(93, 27)
		Me.tstpic.TabIndex = 56
		Me.tstpic.TabStop = False
		'
		'sinpic
		'
		Me.sinpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.sinpic.Image = CType(resources.GetObject("sinpic.Image"), System.Drawing.Image)
		Me.sinpic.Location = New System.Drawing.Point(513, 152)
		Me.sinpic.Name = "sinpic"
		Me.sinpic.Size = New System.Drawing.Size(93, 27)
		Me.sinpic.TabIndex = 57
		Me.sinpic.TabStop = False
		'
		'sinhotpic
		'
		Me.sinhotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.sinhotpic.Image = CType(resources.GetObject("sinhotpic.Image"), System.Drawing.Image)
		Me.sinhotpic.Location = New System.Drawing.Point(513, 184)
		Me.sinhotpic.Name = "sinhotpic"
		Me.sinhotpic.Size = New System.Drawing.Size(93, 27)
		Me.sinhotpic.TabIndex = 58
		Me.sinhotpic.TabStop = False
		'
		'probarhotpic
		'
		Me.probarhotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.probarhotpic.Image = CType(resources.GetObject("probarhotpic.Image"), System.Drawing.Image)
		Me.probarhotpic.Location = New System.Drawing.Point(513, 120)
		Me.probarhotpic.Name = "probarhotpic"
		Me.probarhotpic.Size = New System.Drawing.Size(93, 27)
		Me.probarhotpic.TabIndex = 59
		Me.probarhotpic.TabStop = False
		'
		'probarpic
		'
		Me.probarpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.probarpic.Image = CType(resources.GetObject("probarpic.Image"), System.Drawing.Image)
		Me.probarpic.Location = New System.Drawing.Point(513, 96)
		Me.probarpic.Name = "probarpic"
		Me.probarpic.Size = New System.Drawing.Size(93, 27)
		Me.probarpic.TabIndex = 60
		Me.probarpic.TabStop = False
		'
		'entrarhotpic
		'
		Me.entrarhotpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.entrarhotpic.Image = CType(resources.GetObject("entrarhotpic.Image"), System.Drawing.Image)
		Me.entrarhotpic.Location = New System.Drawing.Point(513, 64)
		Me.entrarhotpic.Name = "entrarhotpic"
		Me.entrarhotpic.Size = New System.Drawing.Size(93, 27)
		Me.entrarhotpic.TabIndex = 61
		Me.entrarhotpic.TabStop = False
		'
		'entrarpic
		'
		Me.entrarpic.Cursor = System.Windows.Forms.Cursors.Default
		Me.entrarpic.Image = CType(resources.GetObject("entrarpic.Image"), System.Drawing.Image)
		Me.entrarpic.Location = New System.Drawing.Point(513, 40)
		Me.entrarpic.Name = "entrarpic"
		Me.entrarpic.Size = New System.Drawing.Size(93, 27)
		Me.entrarpic.TabIndex = 62
		Me.entrarpic.TabStop = False
		'
		'yellowicon
		'
		Me.yellowicon.Cursor = System.Windows.Forms.Cursors.Default
		Me.yellowicon.Image = CType(resources.GetObject("yellowicon.Image"), System.Drawing.Image)
		Me.yellowicon.Location = New System.Drawing.Point(552, 455)
		Me.yellowicon.Name = "yellowicon"
		Me.yellowicon.Size = New System.Drawing.Size(27, 32)
		Me.yellowicon.TabIndex = 65
		Me.yellowicon.TabStop = False
		Me.yellowicon.Visible = False
		'
		'greenicon
		'
		Me.greenicon.Cursor = System.Windows.Forms.Cursors.Default
		Me.greenicon.Image = CType(resources.GetObject("greenicon.Image"), System.Drawing.Image)
		Me.greenicon.Location = New System.Drawing.Point(552, 391)
		Me.greenicon.Name = "greenicon"
		Me.greenicon.Size = New System.Drawing.Size(27, 32)
		Me.greenicon.TabIndex = 66
		Me.greenicon.TabStop = False
		Me.greenicon.Visible = False
		'
		'redicon
		'
		Me.redicon.Cursor = System.Windows.Forms.Cursors.Default
		Me.redicon.Image = CType(resources.GetObject("redicon.Image"), System.Drawing.Image)
		Me.redicon.Location = New System.Drawing.Point(552, 423)
		Me.redicon.Name = "redicon"
		Me.redicon.Size = New System.Drawing.Size(27, 32)
		Me.redicon.TabIndex = 67
		Me.redicon.TabStop = False
		Me.redicon.Visible = False
		'
		'AdImg
		'
		Me.AdImg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AdImg.Cursor = System.Windows.Forms.Cursors.Hand
		Me.AdImg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.AdImg.InitialImage = Nothing
		Me.AdImg.Location = New System.Drawing.Point(16, 433)
		Me.AdImg.Name = "AdImg"
		Me.AdImg.Size = New System.Drawing.Size(444, 60)
		Me.AdImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.AdImg.TabIndex = 94
		Me.AdImg.TabStop = False
		'
		'tray
		'
		Me.tray.Text = "Please wait ..."
		Me.tray.Visible = True
		'
		'Ctx_tray
		'
		Me.Ctx_tray.Name = "ContextMenuStrip1"
		Me.Ctx_tray.Size = New System.Drawing.Size(61, 4)
		'
		'SpeedtestLink
		'
		Me.SpeedtestLink.AutoSize = True
		Me.SpeedtestLink.BackColor = System.Drawing.Color.Transparent
		Me.SpeedtestLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.SpeedtestLink.LinkColor = System.Drawing.Color.Lime
		Me.SpeedtestLink.Location = New System.Drawing.Point(71, 412)
		Me.SpeedtestLink.Name = "SpeedtestLink"
		Me.SpeedtestLink.Size = New System.Drawing.Size(322, 16)
		Me.SpeedtestLink.TabIndex = 95
		Me.SpeedtestLink.TabStop = True
		Me.SpeedtestLink.Text = "Is your Internet too Slow?  Test your speed now, Free!"
		Me.SpeedtestLink.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'PingTestToolStripMenuItem
		'
		Me.PingTestToolStripMenuItem.Name = "PingTestToolStripMenuItem"
		Me.PingTestToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.PingTestToolStripMenuItem.Text = "Ping Test"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(473, 547)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.signinbutt)
		Me.Controls.Add(Me.signinmbutt)
		Me.Controls.Add(Me.tstnow)
		Me.Controls.Add(Me.tstnowm)
		Me.Controls.Add(Me.testfixlbl)
		Me.Controls.Add(Me.Tadresa)
		Me.Controls.Add(Me.Shape1)
		Me.Controls.Add(Me.SpeedtestLink)
		Me.Controls.Add(Me.stat2)
		Me.Controls.Add(Me.stat)
		Me.Controls.Add(Me.LinkLabel1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.localsrch)
		Me.Controls.Add(Me.srchbutthot)
		Me.Controls.Add(Me.lblSecret)
		Me.Controls.Add(Me.googletxt)
		Me.Controls.Add(Me.srchbutt)
		Me.Controls.Add(Me.Picture5)
		Me.Controls.Add(Me.Picture2)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.offbanner1)
		Me.Controls.Add(Me.offbanner2)
		Me.Controls.Add(Me.srchhotpic)
		Me.Controls.Add(Me.srchpic)
		Me.Controls.Add(Me.buscarbutthot)
		Me.Controls.Add(Me.buscarbutt)
		Me.Controls.Add(Me.pichook)
		Me.Controls.Add(Me.offbanner)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.chkupd)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.netranktest)
		Me.Controls.Add(Me.netranklbl)
		Me.Controls.Add(Me.wtypelbl)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.AddedBy)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.greenyellow)
		Me.Controls.Add(Me.netnameLbl)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Provider)
		Me.Controls.Add(Me.Citylbl)
		Me.Controls.Add(Me.termpic)
		Me.Controls.Add(Me.termhotpic)
		Me.Controls.Add(Me.tsthotpic)
		Me.Controls.Add(Me.tstpic)
		Me.Controls.Add(Me.sinpic)
		Me.Controls.Add(Me.sinhotpic)
		Me.Controls.Add(Me.probarhotpic)
		Me.Controls.Add(Me.probarpic)
		Me.Controls.Add(Me.entrarhotpic)
		Me.Controls.Add(Me.entrarpic)
		Me.Controls.Add(Me.wrdstat)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.updLbl)
		Me.Controls.Add(Me.yellowicon)
		Me.Controls.Add(Me.greenicon)
		Me.Controls.Add(Me.redicon)
		Me.Controls.Add(Me.nstatus)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.MainMenu1)
		Me.Controls.Add(Me.AdImg)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 48)
		Me.MaximizeBox = False
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pinger"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		CType(Me.teststart, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PingChart, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.signinbutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.signinmbutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tstnow, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tstnowm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.srchbutthot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblSecret, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.srchbutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.offbanner1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.offbanner2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.srchhotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.srchpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.buscarbutthot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.buscarbutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pichook, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.offbanner, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.greenyellow, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.termpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.termhotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tsthotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tstpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sinpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.sinhotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.probarhotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.probarpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.entrarhotpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.entrarpic, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.yellowicon, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.greenicon, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.redicon, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.AdImg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
