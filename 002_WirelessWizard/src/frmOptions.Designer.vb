<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public WithEvents apingCombo As System.Windows.Forms.ComboBox
    Public WithEvents webmailbox As System.Windows.Forms.ComboBox
    Public WithEvents langbox As System.Windows.Forms.ComboBox
    Public WithEvents chkupdatehot As System.Windows.Forms.PictureBox
    Public WithEvents donehot As System.Windows.Forms.PictureBox
    Public WithEvents chkupdate As System.Windows.Forms.PictureBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents wificard As System.Windows.Forms.ComboBox
    Public WithEvents tmrSignal As System.Windows.Forms.Timer
    Public WithEvents chkAutoping As System.Windows.Forms.CheckBox
    Public WithEvents donebutt As System.Windows.Forms.PictureBox
    Public WithEvents chkStartTray As System.Windows.Forms.CheckBox
    Public WithEvents chkWinStart As System.Windows.Forms.CheckBox
    Public WithEvents chkTray As System.Windows.Forms.CheckBox
    Public WithEvents databaseChk As System.Windows.Forms.CheckBox
    Public WithEvents netprof As System.Windows.Forms.Label
    Public WithEvents lblHyperlink As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents actualhotpic As System.Windows.Forms.PictureBox
    Public WithEvents actualpic As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents copylbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents verrel As System.Windows.Forms.Label
    'VB6 => Artinsoft.VB6.Gui.ListControlHelper
    Private listBoxComboBoxHelper1 As Artinsoft.VB6.Gui.ListControlHelper
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.apingCombo = New System.Windows.Forms.ComboBox()
        Me.webmailbox = New System.Windows.Forms.ComboBox()
        Me.langbox = New System.Windows.Forms.ComboBox()
        Me.chkupdatehot = New System.Windows.Forms.PictureBox()
        Me.donehot = New System.Windows.Forms.PictureBox()
        Me.chkupdate = New System.Windows.Forms.PictureBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.wificard = New System.Windows.Forms.ComboBox()
        Me.tmrSignal = New System.Windows.Forms.Timer(Me.components)
        Me.chkAutoping = New System.Windows.Forms.CheckBox()
        Me.donebutt = New System.Windows.Forms.PictureBox()
        Me.chkStartTray = New System.Windows.Forms.CheckBox()
        Me.chkWinStart = New System.Windows.Forms.CheckBox()
        Me.chkTray = New System.Windows.Forms.CheckBox()
        Me.databaseChk = New System.Windows.Forms.CheckBox()
        Me.netprof = New System.Windows.Forms.Label()
        Me.lblHyperlink = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.actualhotpic = New System.Windows.Forms.PictureBox()
        Me.actualpic = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.copylbl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.verrel = New System.Windows.Forms.Label()
        Me.listBoxComboBoxHelper1 = New Artinsoft.VB6.Gui.ListControlHelper(Me.components)
        CType(Me.chkupdatehot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.donehot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkupdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.donebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.actualhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.actualpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listBoxComboBoxHelper1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'apingCombo
        '
        Me.apingCombo.BackColor = System.Drawing.SystemColors.Window
        Me.apingCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.apingCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.apingCombo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.apingCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.apingCombo, New Integer(1) {})
        Me.apingCombo.Items.AddRange(New Object() {"30 sec", "60 sec"})
        Me.apingCombo.Location = New System.Drawing.Point(312, 112)
        Me.apingCombo.Name = "apingCombo"
        Me.apingCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.apingCombo.Size = New System.Drawing.Size(73, 22)
        Me.apingCombo.TabIndex = 20
        '
        'webmailbox
        '
        Me.webmailbox.BackColor = System.Drawing.SystemColors.Window
        Me.webmailbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.webmailbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.webmailbox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.webmailbox, New Integer(3) {})
        Me.webmailbox.Items.AddRange(New Object() {"Tornedex Mail", "Hotmail/MSN", "GMail", "Yahoo Mail"})
        Me.webmailbox.Location = New System.Drawing.Point(128, 264)
        Me.webmailbox.Name = "webmailbox"
        Me.webmailbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.webmailbox.Size = New System.Drawing.Size(105, 21)
        Me.webmailbox.TabIndex = 18
        Me.webmailbox.Text = "Webmailbox"
        '
        'langbox
        '
        Me.langbox.BackColor = System.Drawing.SystemColors.Window
        Me.langbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.langbox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.langbox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.langbox, New Integer(1) {})
        Me.langbox.Items.AddRange(New Object() {"English", "Espanol"})
        Me.langbox.Location = New System.Drawing.Point(104, 112)
        Me.langbox.Name = "langbox"
        Me.langbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.langbox.Size = New System.Drawing.Size(105, 22)
        Me.langbox.TabIndex = 16
        Me.langbox.Text = "langbox"
        '
        'chkupdatehot
        '
        Me.chkupdatehot.BackColor = System.Drawing.SystemColors.Window
        Me.chkupdatehot.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkupdatehot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkupdatehot.Image = CType(resources.GetObject("chkupdatehot.Image"), System.Drawing.Image)
        Me.chkupdatehot.Location = New System.Drawing.Point(256, 8)
        Me.chkupdatehot.Name = "chkupdatehot"
        Me.chkupdatehot.Size = New System.Drawing.Size(111, 27)
        Me.chkupdatehot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.chkupdatehot.TabIndex = 14
        Me.chkupdatehot.TabStop = False
        Me.chkupdatehot.Visible = False
        '
        'donehot
        '
        Me.donehot.BackColor = System.Drawing.SystemColors.Window
        Me.donehot.Cursor = System.Windows.Forms.Cursors.Default
        Me.donehot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.donehot.Image = CType(resources.GetObject("donehot.Image"), System.Drawing.Image)
        Me.donehot.Location = New System.Drawing.Point(144, 184)
        Me.donehot.Name = "donehot"
        Me.donehot.Size = New System.Drawing.Size(111, 27)
        Me.donehot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.donehot.TabIndex = 13
        Me.donehot.TabStop = False
        Me.donehot.Visible = False
        '
        'chkupdate
        '
        Me.chkupdate.BackColor = System.Drawing.SystemColors.Window
        Me.chkupdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkupdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkupdate.Image = CType(resources.GetObject("chkupdate.Image"), System.Drawing.Image)
        Me.chkupdate.Location = New System.Drawing.Point(256, 8)
        Me.chkupdate.Name = "chkupdate"
        Me.chkupdate.Size = New System.Drawing.Size(111, 27)
        Me.chkupdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.chkupdate.TabIndex = 11
        Me.chkupdate.TabStop = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(24, 304)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(241, 20)
        Me.Text1.TabIndex = 9
        Me.Text1.Text = "Text1"
        '
        'wificard
        '
        Me.wificard.BackColor = System.Drawing.SystemColors.Window
        Me.wificard.Cursor = System.Windows.Forms.Cursors.Default
        Me.wificard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wificard.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.wificard, New Integer(-1) {})
        Me.wificard.Location = New System.Drawing.Point(8, 152)
        Me.wificard.Name = "wificard"
        Me.wificard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wificard.Size = New System.Drawing.Size(369, 22)
        Me.wificard.TabIndex = 7
        Me.wificard.Text = "Automatic"
        '
        'tmrSignal
        '
        Me.tmrSignal.Interval = 1000
        '
        'chkAutoping
        '
        Me.chkAutoping.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkAutoping.Checked = True
        Me.chkAutoping.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoping.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoping.ForeColor = System.Drawing.Color.White
        Me.chkAutoping.Location = New System.Drawing.Point(16, 320)
        Me.chkAutoping.Name = "chkAutoping"
        Me.chkAutoping.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoping.Size = New System.Drawing.Size(181, 25)
        Me.chkAutoping.TabIndex = 5
        Me.chkAutoping.Text = "Display Autoping Tray Icon"
        Me.chkAutoping.UseVisualStyleBackColor = False
        Me.chkAutoping.Visible = False
        '
        'donebutt
        '
        Me.donebutt.BackColor = System.Drawing.SystemColors.Window
        Me.donebutt.Cursor = System.Windows.Forms.Cursors.Default
        Me.donebutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.donebutt.Image = CType(resources.GetObject("donebutt.Image"), System.Drawing.Image)
        Me.donebutt.Location = New System.Drawing.Point(144, 184)
        Me.donebutt.Name = "donebutt"
        Me.donebutt.Size = New System.Drawing.Size(111, 27)
        Me.donebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.donebutt.TabIndex = 3
        Me.donebutt.TabStop = False
        '
        'chkStartTray
        '
        Me.chkStartTray.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkStartTray.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkStartTray.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStartTray.ForeColor = System.Drawing.Color.White
        Me.chkStartTray.Location = New System.Drawing.Point(16, 8)
        Me.chkStartTray.Name = "chkStartTray"
        Me.chkStartTray.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkStartTray.Size = New System.Drawing.Size(197, 25)
        Me.chkStartTray.TabIndex = 2
        Me.chkStartTray.Text = "Start in System Tray"
        Me.chkStartTray.UseVisualStyleBackColor = False
        '
        'chkWinStart
        '
        Me.chkWinStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkWinStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWinStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWinStart.ForeColor = System.Drawing.Color.White
        Me.chkWinStart.Location = New System.Drawing.Point(16, 32)
        Me.chkWinStart.Name = "chkWinStart"
        Me.chkWinStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWinStart.Size = New System.Drawing.Size(187, 25)
        Me.chkWinStart.TabIndex = 1
        Me.chkWinStart.Text = "Autostart with Windows"
        Me.chkWinStart.UseVisualStyleBackColor = False
        '
        'chkTray
        '
        Me.chkTray.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkTray.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTray.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTray.ForeColor = System.Drawing.Color.White
        Me.chkTray.Location = New System.Drawing.Point(288, 176)
        Me.chkTray.Name = "chkTray"
        Me.chkTray.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTray.Size = New System.Drawing.Size(245, 25)
        Me.chkTray.TabIndex = 0
        Me.chkTray.Text = "Minimize to System Tray"
        Me.chkTray.UseVisualStyleBackColor = False
        Me.chkTray.Visible = False
        '
        'databaseChk
        '
        Me.databaseChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.databaseChk.Checked = True
        Me.databaseChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.databaseChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.databaseChk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.databaseChk.ForeColor = System.Drawing.Color.White
        Me.databaseChk.Location = New System.Drawing.Point(16, 56)
        Me.databaseChk.Name = "databaseChk"
        Me.databaseChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.databaseChk.Size = New System.Drawing.Size(213, 25)
        Me.databaseChk.TabIndex = 21
        Me.databaseChk.Text = "Add new networks to Central database:"
        Me.databaseChk.UseVisualStyleBackColor = False
        '
        'netprof
        '
        Me.netprof.BackColor = System.Drawing.Color.Transparent
        Me.netprof.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.netprof.ForeColor = System.Drawing.Color.White
        Me.netprof.Location = New System.Drawing.Point(216, 84)
        Me.netprof.Name = "netprof"
        Me.netprof.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.netprof.Size = New System.Drawing.Size(164, 16)
        Me.netprof.TabIndex = 23
        Me.netprof.Text = "Update Network Profiles"
        Me.netprof.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.netprof.Visible = False
        '
        'lblHyperlink
        '
        Me.lblHyperlink.BackColor = System.Drawing.Color.Transparent
        Me.lblHyperlink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHyperlink.ForeColor = System.Drawing.Color.White
        Me.lblHyperlink.Location = New System.Drawing.Point(232, 61)
        Me.lblHyperlink.Name = "lblHyperlink"
        Me.lblHyperlink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHyperlink.Size = New System.Drawing.Size(156, 16)
        Me.lblHyperlink.TabIndex = 22
        Me.lblHyperlink.Text = "www.tornedex.com/providers"
        Me.lblHyperlink.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(240, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(153, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Please wait ..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(224, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Auto Test every"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 272)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Preferred webmail"
        '
        'actualhotpic
        '
        Me.actualhotpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.actualhotpic.Image = CType(resources.GetObject("actualhotpic.Image"), System.Drawing.Image)
        Me.actualhotpic.Location = New System.Drawing.Point(416, 48)
        Me.actualhotpic.Name = "actualhotpic"
        Me.actualhotpic.Size = New System.Drawing.Size(111, 27)
        Me.actualhotpic.TabIndex = 24
        Me.actualhotpic.TabStop = False
        '
        'actualpic
        '
        Me.actualpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.actualpic.Image = CType(resources.GetObject("actualpic.Image"), System.Drawing.Image)
        Me.actualpic.Location = New System.Drawing.Point(416, 8)
        Me.actualpic.Name = "actualpic"
        Me.actualpic.Size = New System.Drawing.Size(111, 27)
        Me.actualpic.TabIndex = 25
        Me.actualpic.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Select Language"
        '
        'copylbl
        '
        Me.copylbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copylbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copylbl.ForeColor = System.Drawing.Color.White
        Me.copylbl.Location = New System.Drawing.Point(8, 224)
        Me.copylbl.Name = "copylbl"
        Me.copylbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.copylbl.Size = New System.Drawing.Size(369, 17)
        Me.copylbl.TabIndex = 12
        Me.copylbl.Text = "Wireless Wizard is a licensed product of Tornedex, Inc.  Copyright 2007"
        Me.copylbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(201, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Select Wireless Interface"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(224, 400)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(33, 25)
        Me.Label1.TabIndex = 6
        '
        'verrel
        '
        Me.verrel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.verrel.Cursor = System.Windows.Forms.Cursors.Default
        Me.verrel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verrel.ForeColor = System.Drawing.Color.White
        Me.verrel.Location = New System.Drawing.Point(8, 224)
        Me.verrel.Name = "verrel"
        Me.verrel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.verrel.Size = New System.Drawing.Size(369, 17)
        Me.verrel.TabIndex = 4
        Me.verrel.Text = "Version release date - February 28, 2007"
        Me.verrel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(392, 218)
        Me.Controls.Add(Me.apingCombo)
        Me.Controls.Add(Me.webmailbox)
        Me.Controls.Add(Me.langbox)
        Me.Controls.Add(Me.chkupdatehot)
        Me.Controls.Add(Me.donehot)
        Me.Controls.Add(Me.chkupdate)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.wificard)
        Me.Controls.Add(Me.chkAutoping)
        Me.Controls.Add(Me.donebutt)
        Me.Controls.Add(Me.chkStartTray)
        Me.Controls.Add(Me.chkWinStart)
        Me.Controls.Add(Me.chkTray)
        Me.Controls.Add(Me.databaseChk)
        Me.Controls.Add(Me.netprof)
        Me.Controls.Add(Me.lblHyperlink)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.actualhotpic)
        Me.Controls.Add(Me.actualpic)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.copylbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.verrel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Options"
        CType(Me.chkupdatehot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.donehot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkupdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.donebutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.actualhotpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.actualpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listBoxComboBoxHelper1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
#End Region
End Class
