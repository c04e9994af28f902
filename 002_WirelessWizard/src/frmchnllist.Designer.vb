<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchnllist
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTipMain As System.Windows.Forms.ToolTip
	Public WithEvents autoscanChk As System.Windows.Forms.CheckBox
	Public WithEvents donebutt As System.Windows.Forms.PictureBox
	Public WithEvents donehot As System.Windows.Forms.PictureBox
	Private WithEvents _ListView1_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Private WithEvents _ListView1_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Private WithEvents _ListView1_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Private WithEvents _ListView1_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents ListView1 As System.Windows.Forms.ListView
	Public WithEvents TimerChnl As System.Windows.Forms.Timer
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents LabelY As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents LabelX As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Private WithEvents _parab_10 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _Labelssid_19 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_18 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_17 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_16 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_15 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_14 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_13 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_12 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_11 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_10 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_9 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_8 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_7 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_6 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_5 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_4 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_3 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_2 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_1 As System.Windows.Forms.Label
	Private WithEvents _Labelssid_0 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_6 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_5 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_4 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_3 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_2 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_1 As System.Windows.Forms.Label
	Private WithEvents _Labelrssi_0 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_13 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_12 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_11 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_10 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_9 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_8 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_7 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_6 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_5 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_4 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_3 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_2 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_1 As System.Windows.Forms.Label
	Private WithEvents _Labelchl_0 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Private WithEvents _parab_9 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_8 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_7 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_6 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_5 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_4 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_3 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_2 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_1 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_0 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_19 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_18 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_17 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_16 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_15 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_14 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_13 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_12 As Artinsoft.VB6.Gui.ShapeHelper
	Private WithEvents _parab_11 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
	    Me.components = New System.ComponentModel.Container()
	    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchnllist))
	    Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
	    Me.autoscanChk = New System.Windows.Forms.CheckBox()
	    Me.donebutt = New System.Windows.Forms.PictureBox()
	    Me.donehot = New System.Windows.Forms.PictureBox()
	    Me.ListView1 = New System.Windows.Forms.ListView()
	    Me._ListView1_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
	    Me._ListView1_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
	    Me._ListView1_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader()
	    Me._ListView1_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader()
	    Me.TimerChnl = New System.Windows.Forms.Timer(Me.components)
	    Me.Label8 = New System.Windows.Forms.Label()
	    Me.Label7 = New System.Windows.Forms.Label()
	    Me.Label4 = New System.Windows.Forms.Label()
	    Me.LabelY = New System.Windows.Forms.Label()
	    Me.Label3 = New System.Windows.Forms.Label()
	    Me.LabelX = New System.Windows.Forms.Label()
	    Me.Label6 = New System.Windows.Forms.Label()
	    Me._parab_10 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._Labelssid_19 = New System.Windows.Forms.Label()
	    Me._Labelssid_18 = New System.Windows.Forms.Label()
	    Me._Labelssid_17 = New System.Windows.Forms.Label()
	    Me._Labelssid_16 = New System.Windows.Forms.Label()
	    Me._Labelssid_15 = New System.Windows.Forms.Label()
	    Me._Labelssid_14 = New System.Windows.Forms.Label()
	    Me._Labelssid_13 = New System.Windows.Forms.Label()
	    Me._Labelssid_12 = New System.Windows.Forms.Label()
	    Me._Labelssid_11 = New System.Windows.Forms.Label()
	    Me._Labelssid_10 = New System.Windows.Forms.Label()
	    Me._Labelssid_9 = New System.Windows.Forms.Label()
	    Me._Labelssid_8 = New System.Windows.Forms.Label()
	    Me._Labelssid_7 = New System.Windows.Forms.Label()
	    Me._Labelssid_6 = New System.Windows.Forms.Label()
	    Me._Labelssid_5 = New System.Windows.Forms.Label()
	    Me._Labelssid_4 = New System.Windows.Forms.Label()
	    Me._Labelssid_3 = New System.Windows.Forms.Label()
	    Me._Labelssid_2 = New System.Windows.Forms.Label()
	    Me._Labelssid_1 = New System.Windows.Forms.Label()
	    Me._Labelssid_0 = New System.Windows.Forms.Label()
	    Me.Label5 = New System.Windows.Forms.Label()
	    Me._Labelrssi_6 = New System.Windows.Forms.Label()
	    Me._Labelrssi_5 = New System.Windows.Forms.Label()
	    Me._Labelrssi_4 = New System.Windows.Forms.Label()
	    Me._Labelrssi_3 = New System.Windows.Forms.Label()
	    Me._Labelrssi_2 = New System.Windows.Forms.Label()
	    Me._Labelrssi_1 = New System.Windows.Forms.Label()
	    Me._Labelrssi_0 = New System.Windows.Forms.Label()
	    Me._Labelchl_13 = New System.Windows.Forms.Label()
	    Me._Labelchl_12 = New System.Windows.Forms.Label()
	    Me._Labelchl_11 = New System.Windows.Forms.Label()
	    Me._Labelchl_10 = New System.Windows.Forms.Label()
	    Me._Labelchl_9 = New System.Windows.Forms.Label()
	    Me._Labelchl_8 = New System.Windows.Forms.Label()
	    Me._Labelchl_7 = New System.Windows.Forms.Label()
	    Me._Labelchl_6 = New System.Windows.Forms.Label()
	    Me._Labelchl_5 = New System.Windows.Forms.Label()
	    Me._Labelchl_4 = New System.Windows.Forms.Label()
	    Me._Labelchl_3 = New System.Windows.Forms.Label()
	    Me._Labelchl_2 = New System.Windows.Forms.Label()
	    Me._Labelchl_1 = New System.Windows.Forms.Label()
	    Me._Labelchl_0 = New System.Windows.Forms.Label()
	    Me.Line2 = New System.Windows.Forms.Label()
	    Me.Line1 = New System.Windows.Forms.Label()
	    Me._parab_9 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_8 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_7 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_6 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_5 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_4 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_3 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_2 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_1 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_0 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_19 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_18 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_17 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_16 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_15 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_14 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_13 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_12 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me._parab_11 = New Artinsoft.VB6.Gui.ShapeHelper()
	    Me.Label1 = New System.Windows.Forms.Label()
	    CType(Me.donebutt, System.ComponentModel.ISupportInitialize).BeginInit
	    CType(Me.donehot, System.ComponentModel.ISupportInitialize).BeginInit
	    Me.SuspendLayout
	    '
	    'autoscanChk
	    '
	    Me.autoscanChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.autoscanChk.Checked = true
	    Me.autoscanChk.CheckState = System.Windows.Forms.CheckState.Checked
	    Me.autoscanChk.Cursor = System.Windows.Forms.Cursors.Default
	    Me.autoscanChk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
	    Me.autoscanChk.ForeColor = System.Drawing.Color.White
	    Me.autoscanChk.Location = New System.Drawing.Point(16, 568)
	    Me.autoscanChk.Name = "autoscanChk"
	    Me.autoscanChk.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.autoscanChk.Size = New System.Drawing.Size(393, 17)
	    Me.autoscanChk.TabIndex = 43
	    Me.autoscanChk.Text = "Automatically Scan Networks every 5 seconds"
	    Me.autoscanChk.UseVisualStyleBackColor = false
	    '
	    'donebutt
	    '
	    Me.donebutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.donebutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.donebutt.Image = CType(resources.GetObject("donebutt.Image"),System.Drawing.Image)
	    Me.donebutt.Location = New System.Drawing.Point(450, 558)
	    Me.donebutt.Name = "donebutt"
	    Me.donebutt.Size = New System.Drawing.Size(111, 27)
	    Me.donebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
	    Me.donebutt.TabIndex = 41
	    Me.donebutt.TabStop = false
	    '
	    'donehot
	    '
	    Me.donehot.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.donehot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.donehot.Image = CType(resources.GetObject("donehot.Image"),System.Drawing.Image)
	    Me.donehot.Location = New System.Drawing.Point(450, 558)
	    Me.donehot.Name = "donehot"
	    Me.donehot.Size = New System.Drawing.Size(111, 27)
	    Me.donehot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
	    Me.donehot.TabIndex = 40
	    Me.donehot.TabStop = false
	    Me.donehot.Visible = false
	    '
	    'ListView1
	    '
	    Me.ListView1.BackColor = System.Drawing.SystemColors.Window
	    Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	    Me.ListView1.CheckBoxes = true
	    Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListView1_ColumnHeader_1, Me._ListView1_ColumnHeader_2, Me._ListView1_ColumnHeader_3, Me._ListView1_ColumnHeader_4})
	    Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
	    Me.ListView1.GridLines = true
	    Me.ListView1.LabelEdit = true
	    Me.ListView1.Location = New System.Drawing.Point(16, 388)
	    Me.ListView1.Name = "ListView1"
	    Me.ListView1.Size = New System.Drawing.Size(553, 157)
	    Me.ListView1.TabIndex = 38
	    Me.ListView1.UseCompatibleStateImageBehavior = false
	    Me.ListView1.View = System.Windows.Forms.View.Details
	    '
	    '_ListView1_ColumnHeader_1
	    '
	    Me._ListView1_ColumnHeader_1.Text = "MAC Address"
	    Me._ListView1_ColumnHeader_1.Width = 134
	    '
	    '_ListView1_ColumnHeader_2
	    '
	    Me._ListView1_ColumnHeader_2.Text = "SSID"
	    Me._ListView1_ColumnHeader_2.Width = 201
	    '
	    '_ListView1_ColumnHeader_3
	    '
	    Me._ListView1_ColumnHeader_3.Text = "Channel"
	    Me._ListView1_ColumnHeader_3.Width = 101
	    '
	    '_ListView1_ColumnHeader_4
	    '
	    Me._ListView1_ColumnHeader_4.Text = "RSSI"
	    Me._ListView1_ColumnHeader_4.Width = 101
	    '
	    'TimerChnl
	    '
	    Me.TimerChnl.Interval = 5111
	    '
	    'Label8
	    '
	    Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.Label8.ForeColor = System.Drawing.Color.White
	    Me.Label8.Location = New System.Drawing.Point(16, 360)
	    Me.Label8.Name = "Label8"
	    Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label8.Size = New System.Drawing.Size(553, 17)
	    Me.Label8.TabIndex = 42
	    Me.Label8.Text = "note"
	    '
	    'Label7
	    '
	    Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label7.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
	    Me.Label7.ForeColor = System.Drawing.Color.Yellow
	    Me.Label7.Location = New System.Drawing.Point(0, 336)
	    Me.Label7.Name = "Label7"
	    Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label7.Size = New System.Drawing.Size(585, 25)
	    Me.Label7.TabIndex = 39
	    Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    'Label4
	    '
	    Me.Label4.BackColor = System.Drawing.Color.White
	    Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
	    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
	    Me.Label4.Location = New System.Drawing.Point(32, 317)
	    Me.Label4.Name = "Label4"
	    Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label4.Size = New System.Drawing.Size(529, 21)
	    Me.Label4.TabIndex = 17
	    Me.Label4.Text = "Wireless Channel"
	    Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    'LabelY
	    '
	    Me.LabelY.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.LabelY.Cursor = System.Windows.Forms.Cursors.Default
	    Me.LabelY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.LabelY.ForeColor = System.Drawing.SystemColors.ControlText
	    Me.LabelY.Location = New System.Drawing.Point(0, 336)
	    Me.LabelY.Name = "LabelY"
	    Me.LabelY.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.LabelY.Size = New System.Drawing.Size(601, 49)
	    Me.LabelY.TabIndex = 25
	    '
	    'Label3
	    '
	    Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
	    Me.Label3.ForeColor = System.Drawing.Color.White
	    Me.Label3.Location = New System.Drawing.Point(0, 548)
	    Me.Label3.Name = "Label3"
	    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label3.Size = New System.Drawing.Size(585, 89)
	    Me.Label3.TabIndex = 2
	    '
	    'LabelX
	    '
	    Me.LabelX.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.LabelX.Cursor = System.Windows.Forms.Cursors.Default
	    Me.LabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.LabelX.ForeColor = System.Drawing.SystemColors.ControlText
	    Me.LabelX.Location = New System.Drawing.Point(0, 0)
	    Me.LabelX.Name = "LabelX"
	    Me.LabelX.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.LabelX.Size = New System.Drawing.Size(17, 617)
	    Me.LabelX.TabIndex = 1
	    '
	    'Label6
	    '
	    Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
	    Me.Label6.Location = New System.Drawing.Point(568, 0)
	    Me.Label6.Name = "Label6"
	    Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label6.Size = New System.Drawing.Size(33, 601)
	    Me.Label6.TabIndex = 27
	    '
	    '_parab_10
	    '
	    Me._parab_10.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_10.BackStyle = 0
	    Me._parab_10.BorderColor = System.Drawing.Color.Olive
	    Me._parab_10.BorderStyle = 1
	    Me._parab_10.BorderWidth = 1
	    Me._parab_10.Enabled = false
	    Me._parab_10.FillColor = System.Drawing.Color.Black
	    Me._parab_10.FillStyle = 1
	    Me._parab_10.Location = New System.Drawing.Point(832, 312)
	    Me._parab_10.Name = "_parab_10"
	    Me._parab_10.RoundPercent = 15
	    Me._parab_10.Shape = 2
	    Me._parab_10.Size = New System.Drawing.Size(200, 67)
	    Me._parab_10.TabIndex = 55
	    '
	    '_Labelssid_19
	    '
	    Me._Labelssid_19.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_19.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_19.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_19.Location = New System.Drawing.Point(1008, 16)
	    Me._Labelssid_19.Name = "_Labelssid_19"
	    Me._Labelssid_19.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_19.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_19.TabIndex = 53
	    Me._Labelssid_19.Text = "Unknown"
	    Me._Labelssid_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_18
	    '
	    Me._Labelssid_18.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_18.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_18.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_18.Location = New System.Drawing.Point(1024, 56)
	    Me._Labelssid_18.Name = "_Labelssid_18"
	    Me._Labelssid_18.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_18.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_18.TabIndex = 52
	    Me._Labelssid_18.Text = "Unknown"
	    Me._Labelssid_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_17
	    '
	    Me._Labelssid_17.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_17.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_17.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_17.Location = New System.Drawing.Point(1008, 88)
	    Me._Labelssid_17.Name = "_Labelssid_17"
	    Me._Labelssid_17.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_17.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_17.TabIndex = 51
	    Me._Labelssid_17.Text = "Unknown"
	    Me._Labelssid_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_16
	    '
	    Me._Labelssid_16.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_16.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_16.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_16.Location = New System.Drawing.Point(1024, 120)
	    Me._Labelssid_16.Name = "_Labelssid_16"
	    Me._Labelssid_16.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_16.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_16.TabIndex = 50
	    Me._Labelssid_16.Text = "Unknown"
	    Me._Labelssid_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_15
	    '
	    Me._Labelssid_15.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_15.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_15.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_15.Location = New System.Drawing.Point(1024, 152)
	    Me._Labelssid_15.Name = "_Labelssid_15"
	    Me._Labelssid_15.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_15.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_15.TabIndex = 49
	    Me._Labelssid_15.Text = "Unknown"
	    Me._Labelssid_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_14
	    '
	    Me._Labelssid_14.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_14.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_14.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_14.Location = New System.Drawing.Point(1024, 184)
	    Me._Labelssid_14.Name = "_Labelssid_14"
	    Me._Labelssid_14.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_14.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_14.TabIndex = 48
	    Me._Labelssid_14.Text = "Unknown"
	    Me._Labelssid_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_13
	    '
	    Me._Labelssid_13.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_13.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_13.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_13.Location = New System.Drawing.Point(1016, 216)
	    Me._Labelssid_13.Name = "_Labelssid_13"
	    Me._Labelssid_13.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_13.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_13.TabIndex = 47
	    Me._Labelssid_13.Text = "Unknown"
	    Me._Labelssid_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_12
	    '
	    Me._Labelssid_12.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_12.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_12.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_12.Location = New System.Drawing.Point(1032, 248)
	    Me._Labelssid_12.Name = "_Labelssid_12"
	    Me._Labelssid_12.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_12.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_12.TabIndex = 46
	    Me._Labelssid_12.Text = "Unknown"
	    Me._Labelssid_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_11
	    '
	    Me._Labelssid_11.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_11.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_11.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_11.Location = New System.Drawing.Point(1032, 272)
	    Me._Labelssid_11.Name = "_Labelssid_11"
	    Me._Labelssid_11.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_11.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_11.TabIndex = 45
	    Me._Labelssid_11.Text = "Unknown"
	    Me._Labelssid_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_10
	    '
	    Me._Labelssid_10.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_10.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_10.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_10.Location = New System.Drawing.Point(1032, 320)
	    Me._Labelssid_10.Name = "_Labelssid_10"
	    Me._Labelssid_10.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_10.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_10.TabIndex = 44
	    Me._Labelssid_10.Text = "Unknown"
	    Me._Labelssid_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_9
	    '
	    Me._Labelssid_9.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_9.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_9.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_9.Location = New System.Drawing.Point(608, 336)
	    Me._Labelssid_9.Name = "_Labelssid_9"
	    Me._Labelssid_9.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_9.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_9.TabIndex = 37
	    Me._Labelssid_9.Text = "Unknown"
	    Me._Labelssid_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_8
	    '
	    Me._Labelssid_8.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_8.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_8.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_8.Location = New System.Drawing.Point(616, 288)
	    Me._Labelssid_8.Name = "_Labelssid_8"
	    Me._Labelssid_8.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_8.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_8.TabIndex = 36
	    Me._Labelssid_8.Text = "Unknown"
	    Me._Labelssid_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_7
	    '
	    Me._Labelssid_7.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_7.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_7.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_7.Location = New System.Drawing.Point(608, 264)
	    Me._Labelssid_7.Name = "_Labelssid_7"
	    Me._Labelssid_7.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_7.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_7.TabIndex = 35
	    Me._Labelssid_7.Text = "Unknown"
	    Me._Labelssid_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_6
	    '
	    Me._Labelssid_6.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_6.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_6.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_6.Location = New System.Drawing.Point(592, 232)
	    Me._Labelssid_6.Name = "_Labelssid_6"
	    Me._Labelssid_6.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_6.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_6.TabIndex = 34
	    Me._Labelssid_6.Text = "Unknown"
	    Me._Labelssid_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_5
	    '
	    Me._Labelssid_5.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_5.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_5.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_5.Location = New System.Drawing.Point(600, 200)
	    Me._Labelssid_5.Name = "_Labelssid_5"
	    Me._Labelssid_5.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_5.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_5.TabIndex = 33
	    Me._Labelssid_5.Text = "Unknown"
	    Me._Labelssid_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_4
	    '
	    Me._Labelssid_4.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_4.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_4.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_4.Location = New System.Drawing.Point(600, 168)
	    Me._Labelssid_4.Name = "_Labelssid_4"
	    Me._Labelssid_4.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_4.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_4.TabIndex = 32
	    Me._Labelssid_4.Text = "Unknown"
	    Me._Labelssid_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_3
	    '
	    Me._Labelssid_3.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_3.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_3.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_3.Location = New System.Drawing.Point(600, 136)
	    Me._Labelssid_3.Name = "_Labelssid_3"
	    Me._Labelssid_3.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_3.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_3.TabIndex = 31
	    Me._Labelssid_3.Text = "Unknown"
	    Me._Labelssid_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_2
	    '
	    Me._Labelssid_2.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_2.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_2.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_2.Location = New System.Drawing.Point(600, 96)
	    Me._Labelssid_2.Name = "_Labelssid_2"
	    Me._Labelssid_2.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_2.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_2.TabIndex = 30
	    Me._Labelssid_2.Text = "Unknown"
	    Me._Labelssid_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_1
	    '
	    Me._Labelssid_1.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_1.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_1.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_1.Location = New System.Drawing.Point(592, 64)
	    Me._Labelssid_1.Name = "_Labelssid_1"
	    Me._Labelssid_1.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_1.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_1.TabIndex = 29
	    Me._Labelssid_1.Text = "Unknown"
	    Me._Labelssid_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelssid_0
	    '
	    Me._Labelssid_0.BackColor = System.Drawing.Color.Transparent
	    Me._Labelssid_0.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelssid_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelssid_0.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelssid_0.Location = New System.Drawing.Point(592, 16)
	    Me._Labelssid_0.Name = "_Labelssid_0"
	    Me._Labelssid_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelssid_0.Size = New System.Drawing.Size(100, 17)
	    Me._Labelssid_0.TabIndex = 28
	    Me._Labelssid_0.Text = "Unknown"
	    Me._Labelssid_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    'Label5
	    '
	    Me.Label5.BackColor = System.Drawing.SystemColors.Window
	    Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
	    Me.Label5.Location = New System.Drawing.Point(16, 24)
	    Me.Label5.Name = "Label5"
	    Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label5.Size = New System.Drawing.Size(17, 312)
	    Me.Label5.TabIndex = 26
	    '
	    '_Labelrssi_6
	    '
	    Me._Labelrssi_6.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_6.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_6.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_6.Location = New System.Drawing.Point(968, 440)
	    Me._Labelrssi_6.Name = "_Labelrssi_6"
	    Me._Labelrssi_6.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_6.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_6.TabIndex = 24
	    Me._Labelrssi_6.Text = "-35"
	    Me._Labelrssi_6.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_5
	    '
	    Me._Labelrssi_5.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_5.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_5.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_5.Location = New System.Drawing.Point(936, 440)
	    Me._Labelrssi_5.Name = "_Labelrssi_5"
	    Me._Labelrssi_5.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_5.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_5.TabIndex = 23
	    Me._Labelrssi_5.Text = "-35"
	    Me._Labelrssi_5.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_4
	    '
	    Me._Labelrssi_4.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_4.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_4.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_4.Location = New System.Drawing.Point(904, 440)
	    Me._Labelrssi_4.Name = "_Labelrssi_4"
	    Me._Labelrssi_4.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_4.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_4.TabIndex = 22
	    Me._Labelrssi_4.Text = "-35"
	    Me._Labelrssi_4.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_3
	    '
	    Me._Labelrssi_3.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_3.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_3.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_3.Location = New System.Drawing.Point(872, 440)
	    Me._Labelrssi_3.Name = "_Labelrssi_3"
	    Me._Labelrssi_3.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_3.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_3.TabIndex = 21
	    Me._Labelrssi_3.Text = "-35"
	    Me._Labelrssi_3.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_2
	    '
	    Me._Labelrssi_2.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_2.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_2.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_2.Location = New System.Drawing.Point(840, 440)
	    Me._Labelrssi_2.Name = "_Labelrssi_2"
	    Me._Labelrssi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_2.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_2.TabIndex = 20
	    Me._Labelrssi_2.Text = "-35"
	    Me._Labelrssi_2.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_1
	    '
	    Me._Labelrssi_1.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_1.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_1.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_1.Location = New System.Drawing.Point(808, 440)
	    Me._Labelrssi_1.Name = "_Labelrssi_1"
	    Me._Labelrssi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_1.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_1.TabIndex = 19
	    Me._Labelrssi_1.Text = "-35"
	    Me._Labelrssi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelrssi_0
	    '
	    Me._Labelrssi_0.BackColor = System.Drawing.Color.White
	    Me._Labelrssi_0.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelrssi_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelrssi_0.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelrssi_0.Location = New System.Drawing.Point(776, 440)
	    Me._Labelrssi_0.Name = "_Labelrssi_0"
	    Me._Labelrssi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelrssi_0.Size = New System.Drawing.Size(23, 17)
	    Me._Labelrssi_0.TabIndex = 18
	    Me._Labelrssi_0.Text = "-35"
	    Me._Labelrssi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
	    '
	    '_Labelchl_13
	    '
	    Me._Labelchl_13.BackColor = System.Drawing.Color.White
	    Me._Labelchl_13.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_13.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_13.Location = New System.Drawing.Point(968, 392)
	    Me._Labelchl_13.Name = "_Labelchl_13"
	    Me._Labelchl_13.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_13.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_13.TabIndex = 16
	    Me._Labelchl_13.Text = "1"
	    Me._Labelchl_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_12
	    '
	    Me._Labelchl_12.BackColor = System.Drawing.Color.White
	    Me._Labelchl_12.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_12.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_12.Location = New System.Drawing.Point(936, 416)
	    Me._Labelchl_12.Name = "_Labelchl_12"
	    Me._Labelchl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_12.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_12.TabIndex = 15
	    Me._Labelchl_12.Text = "1"
	    Me._Labelchl_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_11
	    '
	    Me._Labelchl_11.BackColor = System.Drawing.Color.White
	    Me._Labelchl_11.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_11.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_11.Location = New System.Drawing.Point(936, 392)
	    Me._Labelchl_11.Name = "_Labelchl_11"
	    Me._Labelchl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_11.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_11.TabIndex = 14
	    Me._Labelchl_11.Text = "1"
	    Me._Labelchl_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_10
	    '
	    Me._Labelchl_10.BackColor = System.Drawing.Color.White
	    Me._Labelchl_10.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_10.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_10.Location = New System.Drawing.Point(904, 416)
	    Me._Labelchl_10.Name = "_Labelchl_10"
	    Me._Labelchl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_10.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_10.TabIndex = 13
	    Me._Labelchl_10.Text = "1"
	    Me._Labelchl_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_9
	    '
	    Me._Labelchl_9.BackColor = System.Drawing.Color.White
	    Me._Labelchl_9.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_9.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_9.Location = New System.Drawing.Point(904, 392)
	    Me._Labelchl_9.Name = "_Labelchl_9"
	    Me._Labelchl_9.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_9.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_9.TabIndex = 12
	    Me._Labelchl_9.Text = "1"
	    Me._Labelchl_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_8
	    '
	    Me._Labelchl_8.BackColor = System.Drawing.Color.White
	    Me._Labelchl_8.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_8.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_8.Location = New System.Drawing.Point(872, 416)
	    Me._Labelchl_8.Name = "_Labelchl_8"
	    Me._Labelchl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_8.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_8.TabIndex = 11
	    Me._Labelchl_8.Text = "1"
	    Me._Labelchl_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_7
	    '
	    Me._Labelchl_7.BackColor = System.Drawing.Color.White
	    Me._Labelchl_7.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_7.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_7.Location = New System.Drawing.Point(872, 392)
	    Me._Labelchl_7.Name = "_Labelchl_7"
	    Me._Labelchl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_7.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_7.TabIndex = 10
	    Me._Labelchl_7.Text = "1"
	    Me._Labelchl_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_6
	    '
	    Me._Labelchl_6.BackColor = System.Drawing.Color.White
	    Me._Labelchl_6.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_6.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_6.Location = New System.Drawing.Point(840, 416)
	    Me._Labelchl_6.Name = "_Labelchl_6"
	    Me._Labelchl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_6.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_6.TabIndex = 9
	    Me._Labelchl_6.Text = "1"
	    Me._Labelchl_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_5
	    '
	    Me._Labelchl_5.BackColor = System.Drawing.Color.White
	    Me._Labelchl_5.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_5.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_5.Location = New System.Drawing.Point(840, 392)
	    Me._Labelchl_5.Name = "_Labelchl_5"
	    Me._Labelchl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_5.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_5.TabIndex = 8
	    Me._Labelchl_5.Text = "1"
	    Me._Labelchl_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_4
	    '
	    Me._Labelchl_4.BackColor = System.Drawing.Color.White
	    Me._Labelchl_4.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_4.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_4.Location = New System.Drawing.Point(808, 416)
	    Me._Labelchl_4.Name = "_Labelchl_4"
	    Me._Labelchl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_4.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_4.TabIndex = 7
	    Me._Labelchl_4.Text = "1"
	    Me._Labelchl_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_3
	    '
	    Me._Labelchl_3.BackColor = System.Drawing.Color.White
	    Me._Labelchl_3.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_3.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_3.Location = New System.Drawing.Point(776, 416)
	    Me._Labelchl_3.Name = "_Labelchl_3"
	    Me._Labelchl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_3.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_3.TabIndex = 6
	    Me._Labelchl_3.Text = "1"
	    Me._Labelchl_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_2
	    '
	    Me._Labelchl_2.BackColor = System.Drawing.Color.White
	    Me._Labelchl_2.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_2.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_2.Location = New System.Drawing.Point(808, 392)
	    Me._Labelchl_2.Name = "_Labelchl_2"
	    Me._Labelchl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_2.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_2.TabIndex = 5
	    Me._Labelchl_2.Text = "1"
	    Me._Labelchl_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_1
	    '
	    Me._Labelchl_1.BackColor = System.Drawing.Color.White
	    Me._Labelchl_1.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_1.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_1.Location = New System.Drawing.Point(776, 392)
	    Me._Labelchl_1.Name = "_Labelchl_1"
	    Me._Labelchl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_1.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_1.TabIndex = 4
	    Me._Labelchl_1.Text = "1"
	    Me._Labelchl_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    '_Labelchl_0
	    '
	    Me._Labelchl_0.BackColor = System.Drawing.Color.White
	    Me._Labelchl_0.Cursor = System.Windows.Forms.Cursors.Default
	    Me._Labelchl_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me._Labelchl_0.ForeColor = System.Drawing.SystemColors.ControlText
	    Me._Labelchl_0.Location = New System.Drawing.Point(968, 416)
	    Me._Labelchl_0.Name = "_Labelchl_0"
	    Me._Labelchl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me._Labelchl_0.Size = New System.Drawing.Size(27, 17)
	    Me._Labelchl_0.TabIndex = 3
	    Me._Labelchl_0.Text = "1"
	    Me._Labelchl_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
	    '
	    'Line2
	    '
	    Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
	    Me.Line2.Enabled = false
	    Me.Line2.Location = New System.Drawing.Point(48, 24)
	    Me.Line2.Name = "Line2"
	    Me.Line2.Size = New System.Drawing.Size(1, 280)
	    Me.Line2.TabIndex = 56
	    '
	    'Line1
	    '
	    Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
	    Me.Line1.Enabled = false
	    Me.Line1.Location = New System.Drawing.Point(40, 296)
	    Me.Line1.Name = "Line1"
	    Me.Line1.Size = New System.Drawing.Size(512, 1)
	    Me.Line1.TabIndex = 57
	    '
	    '_parab_9
	    '
	    Me._parab_9.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_9.BackStyle = 0
	    Me._parab_9.BorderColor = System.Drawing.Color.Olive
	    Me._parab_9.BorderStyle = 1
	    Me._parab_9.BorderWidth = 1
	    Me._parab_9.Enabled = false
	    Me._parab_9.FillColor = System.Drawing.Color.Black
	    Me._parab_9.FillStyle = 1
	    Me._parab_9.Location = New System.Drawing.Point(704, 312)
	    Me._parab_9.Name = "_parab_9"
	    Me._parab_9.RoundPercent = 15
	    Me._parab_9.Shape = 2
	    Me._parab_9.Size = New System.Drawing.Size(200, 67)
	    Me._parab_9.TabIndex = 58
	    '
	    '_parab_8
	    '
	    Me._parab_8.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_8.BackStyle = 0
	    Me._parab_8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
	    Me._parab_8.BorderStyle = 1
	    Me._parab_8.BorderWidth = 1
	    Me._parab_8.Enabled = false
	    Me._parab_8.FillColor = System.Drawing.Color.Black
	    Me._parab_8.FillStyle = 1
	    Me._parab_8.Location = New System.Drawing.Point(704, 280)
	    Me._parab_8.Name = "_parab_8"
	    Me._parab_8.RoundPercent = 15
	    Me._parab_8.Shape = 2
	    Me._parab_8.Size = New System.Drawing.Size(200, 67)
	    Me._parab_8.TabIndex = 59
	    '
	    '_parab_7
	    '
	    Me._parab_7.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_7.BackStyle = 0
	    Me._parab_7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me._parab_7.BorderStyle = 1
	    Me._parab_7.BorderWidth = 1
	    Me._parab_7.Enabled = false
	    Me._parab_7.FillColor = System.Drawing.Color.Black
	    Me._parab_7.FillStyle = 1
	    Me._parab_7.Location = New System.Drawing.Point(704, 248)
	    Me._parab_7.Name = "_parab_7"
	    Me._parab_7.RoundPercent = 15
	    Me._parab_7.Shape = 2
	    Me._parab_7.Size = New System.Drawing.Size(200, 67)
	    Me._parab_7.TabIndex = 60
	    '
	    '_parab_6
	    '
	    Me._parab_6.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_6.BackStyle = 0
	    Me._parab_6.BorderColor = System.Drawing.Color.Maroon
	    Me._parab_6.BorderStyle = 1
	    Me._parab_6.BorderWidth = 1
	    Me._parab_6.Enabled = false
	    Me._parab_6.FillColor = System.Drawing.Color.Black
	    Me._parab_6.FillStyle = 1
	    Me._parab_6.Location = New System.Drawing.Point(696, 216)
	    Me._parab_6.Name = "_parab_6"
	    Me._parab_6.RoundPercent = 15
	    Me._parab_6.Shape = 2
	    Me._parab_6.Size = New System.Drawing.Size(200, 67)
	    Me._parab_6.TabIndex = 61
	    '
	    '_parab_5
	    '
	    Me._parab_5.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_5.BackStyle = 0
	    Me._parab_5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_5.BorderStyle = 1
	    Me._parab_5.BorderWidth = 1
	    Me._parab_5.Enabled = false
	    Me._parab_5.FillColor = System.Drawing.Color.Black
	    Me._parab_5.FillStyle = 1
	    Me._parab_5.Location = New System.Drawing.Point(696, 184)
	    Me._parab_5.Name = "_parab_5"
	    Me._parab_5.RoundPercent = 15
	    Me._parab_5.Shape = 2
	    Me._parab_5.Size = New System.Drawing.Size(200, 67)
	    Me._parab_5.TabIndex = 62
	    '
	    '_parab_4
	    '
	    Me._parab_4.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_4.BackStyle = 0
	    Me._parab_4.BorderColor = System.Drawing.Color.Fuchsia
	    Me._parab_4.BorderStyle = 1
	    Me._parab_4.BorderWidth = 1
	    Me._parab_4.Enabled = false
	    Me._parab_4.FillColor = System.Drawing.Color.Black
	    Me._parab_4.FillStyle = 1
	    Me._parab_4.Location = New System.Drawing.Point(704, 152)
	    Me._parab_4.Name = "_parab_4"
	    Me._parab_4.RoundPercent = 15
	    Me._parab_4.Shape = 2
	    Me._parab_4.Size = New System.Drawing.Size(200, 67)
	    Me._parab_4.TabIndex = 63
	    '
	    '_parab_3
	    '
	    Me._parab_3.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_3.BackStyle = 0
	    Me._parab_3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_3.BorderStyle = 1
	    Me._parab_3.BorderWidth = 1
	    Me._parab_3.Enabled = false
	    Me._parab_3.FillColor = System.Drawing.Color.Black
	    Me._parab_3.FillStyle = 1
	    Me._parab_3.Location = New System.Drawing.Point(696, 120)
	    Me._parab_3.Name = "_parab_3"
	    Me._parab_3.RoundPercent = 15
	    Me._parab_3.Shape = 2
	    Me._parab_3.Size = New System.Drawing.Size(200, 67)
	    Me._parab_3.TabIndex = 64
	    '
	    '_parab_2
	    '
	    Me._parab_2.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_2.BackStyle = 0
	    Me._parab_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me._parab_2.BorderStyle = 1
	    Me._parab_2.BorderWidth = 1
	    Me._parab_2.Enabled = false
	    Me._parab_2.FillColor = System.Drawing.Color.Black
	    Me._parab_2.FillStyle = 1
	    Me._parab_2.Location = New System.Drawing.Point(696, 80)
	    Me._parab_2.Name = "_parab_2"
	    Me._parab_2.RoundPercent = 15
	    Me._parab_2.Shape = 2
	    Me._parab_2.Size = New System.Drawing.Size(200, 67)
	    Me._parab_2.TabIndex = 65
	    '
	    '_parab_1
	    '
	    Me._parab_1.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_1.BackStyle = 0
	    Me._parab_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_1.BorderStyle = 1
	    Me._parab_1.BorderWidth = 1
	    Me._parab_1.Enabled = false
	    Me._parab_1.FillColor = System.Drawing.Color.Black
	    Me._parab_1.FillStyle = 1
	    Me._parab_1.Location = New System.Drawing.Point(688, 48)
	    Me._parab_1.Name = "_parab_1"
	    Me._parab_1.RoundPercent = 15
	    Me._parab_1.Shape = 2
	    Me._parab_1.Size = New System.Drawing.Size(200, 67)
	    Me._parab_1.TabIndex = 66
	    '
	    '_parab_0
	    '
	    Me._parab_0.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_0.BackStyle = 0
	    Me._parab_0.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_0.BorderStyle = 1
	    Me._parab_0.BorderWidth = 1
	    Me._parab_0.Enabled = false
	    Me._parab_0.FillColor = System.Drawing.Color.Black
	    Me._parab_0.FillStyle = 1
	    Me._parab_0.Location = New System.Drawing.Point(688, 16)
	    Me._parab_0.Name = "_parab_0"
	    Me._parab_0.RoundPercent = 15
	    Me._parab_0.Shape = 2
	    Me._parab_0.Size = New System.Drawing.Size(200, 67)
	    Me._parab_0.TabIndex = 67
	    '
	    '_parab_19
	    '
	    Me._parab_19.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_19.BackStyle = 0
	    Me._parab_19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_19.BorderStyle = 1
	    Me._parab_19.BorderWidth = 1
	    Me._parab_19.Enabled = false
	    Me._parab_19.FillColor = System.Drawing.Color.Black
	    Me._parab_19.FillStyle = 1
	    Me._parab_19.Location = New System.Drawing.Point(808, 16)
	    Me._parab_19.Name = "_parab_19"
	    Me._parab_19.RoundPercent = 15
	    Me._parab_19.Shape = 2
	    Me._parab_19.Size = New System.Drawing.Size(200, 67)
	    Me._parab_19.TabIndex = 68
	    '
	    '_parab_18
	    '
	    Me._parab_18.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_18.BackStyle = 0
	    Me._parab_18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_18.BorderStyle = 1
	    Me._parab_18.BorderWidth = 1
	    Me._parab_18.Enabled = false
	    Me._parab_18.FillColor = System.Drawing.Color.Black
	    Me._parab_18.FillStyle = 1
	    Me._parab_18.Location = New System.Drawing.Point(808, 48)
	    Me._parab_18.Name = "_parab_18"
	    Me._parab_18.RoundPercent = 15
	    Me._parab_18.Shape = 2
	    Me._parab_18.Size = New System.Drawing.Size(200, 67)
	    Me._parab_18.TabIndex = 69
	    '
	    '_parab_17
	    '
	    Me._parab_17.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_17.BackStyle = 0
	    Me._parab_17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me._parab_17.BorderStyle = 1
	    Me._parab_17.BorderWidth = 1
	    Me._parab_17.Enabled = false
	    Me._parab_17.FillColor = System.Drawing.Color.Black
	    Me._parab_17.FillStyle = 1
	    Me._parab_17.Location = New System.Drawing.Point(816, 80)
	    Me._parab_17.Name = "_parab_17"
	    Me._parab_17.RoundPercent = 15
	    Me._parab_17.Shape = 2
	    Me._parab_17.Size = New System.Drawing.Size(200, 67)
	    Me._parab_17.TabIndex = 70
	    '
	    '_parab_16
	    '
	    Me._parab_16.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_16.BackStyle = 0
	    Me._parab_16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_16.BorderStyle = 1
	    Me._parab_16.BorderWidth = 1
	    Me._parab_16.Enabled = false
	    Me._parab_16.FillColor = System.Drawing.Color.Black
	    Me._parab_16.FillStyle = 1
	    Me._parab_16.Location = New System.Drawing.Point(808, 128)
	    Me._parab_16.Name = "_parab_16"
	    Me._parab_16.RoundPercent = 15
	    Me._parab_16.Shape = 2
	    Me._parab_16.Size = New System.Drawing.Size(200, 67)
	    Me._parab_16.TabIndex = 71
	    '
	    '_parab_15
	    '
	    Me._parab_15.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_15.BackStyle = 0
	    Me._parab_15.BorderColor = System.Drawing.Color.Fuchsia
	    Me._parab_15.BorderStyle = 1
	    Me._parab_15.BorderWidth = 1
	    Me._parab_15.Enabled = false
	    Me._parab_15.FillColor = System.Drawing.Color.Black
	    Me._parab_15.FillStyle = 1
	    Me._parab_15.Location = New System.Drawing.Point(816, 152)
	    Me._parab_15.Name = "_parab_15"
	    Me._parab_15.RoundPercent = 15
	    Me._parab_15.Shape = 2
	    Me._parab_15.Size = New System.Drawing.Size(200, 67)
	    Me._parab_15.TabIndex = 72
	    '
	    '_parab_14
	    '
	    Me._parab_14.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_14.BackStyle = 0
	    Me._parab_14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
	    Me._parab_14.BorderStyle = 1
	    Me._parab_14.BorderWidth = 1
	    Me._parab_14.Enabled = false
	    Me._parab_14.FillColor = System.Drawing.Color.Black
	    Me._parab_14.FillStyle = 1
	    Me._parab_14.Location = New System.Drawing.Point(816, 184)
	    Me._parab_14.Name = "_parab_14"
	    Me._parab_14.RoundPercent = 15
	    Me._parab_14.Shape = 2
	    Me._parab_14.Size = New System.Drawing.Size(200, 67)
	    Me._parab_14.TabIndex = 73
	    '
	    '_parab_13
	    '
	    Me._parab_13.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_13.BackStyle = 0
	    Me._parab_13.BorderColor = System.Drawing.Color.Maroon
	    Me._parab_13.BorderStyle = 1
	    Me._parab_13.BorderWidth = 1
	    Me._parab_13.Enabled = false
	    Me._parab_13.FillColor = System.Drawing.Color.Black
	    Me._parab_13.FillStyle = 1
	    Me._parab_13.Location = New System.Drawing.Point(816, 216)
	    Me._parab_13.Name = "_parab_13"
	    Me._parab_13.RoundPercent = 15
	    Me._parab_13.Shape = 2
	    Me._parab_13.Size = New System.Drawing.Size(200, 67)
	    Me._parab_13.TabIndex = 74
	    '
	    '_parab_12
	    '
	    Me._parab_12.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_12.BackStyle = 0
	    Me._parab_12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me._parab_12.BorderStyle = 1
	    Me._parab_12.BorderWidth = 1
	    Me._parab_12.Enabled = false
	    Me._parab_12.FillColor = System.Drawing.Color.Black
	    Me._parab_12.FillStyle = 1
	    Me._parab_12.Location = New System.Drawing.Point(824, 248)
	    Me._parab_12.Name = "_parab_12"
	    Me._parab_12.RoundPercent = 15
	    Me._parab_12.Shape = 2
	    Me._parab_12.Size = New System.Drawing.Size(200, 67)
	    Me._parab_12.TabIndex = 75
	    '
	    '_parab_11
	    '
	    Me._parab_11.BackColor = System.Drawing.SystemColors.Window
	    Me._parab_11.BackStyle = 0
	    Me._parab_11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
	    Me._parab_11.BorderStyle = 1
	    Me._parab_11.BorderWidth = 1
	    Me._parab_11.Enabled = false
	    Me._parab_11.FillColor = System.Drawing.Color.Black
	    Me._parab_11.FillStyle = 1
	    Me._parab_11.Location = New System.Drawing.Point(832, 280)
	    Me._parab_11.Name = "_parab_11"
	    Me._parab_11.RoundPercent = 15
	    Me._parab_11.Shape = 2
	    Me._parab_11.Size = New System.Drawing.Size(200, 67)
	    Me._parab_11.TabIndex = 76
	    '
	    'Label1
	    '
	    Me.Label1.BackColor = System.Drawing.Color.White
	    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
	    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
	    Me.Label1.Location = New System.Drawing.Point(16, 8)
	    Me.Label1.Name = "Label1"
	    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Label1.Size = New System.Drawing.Size(553, 329)
	    Me.Label1.TabIndex = 0
	    Me.Label1.Text = " RSSI"
	    '
	    'frmchnllist
	    '
	    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
	    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
	    Me.ClientSize = New System.Drawing.Size(584, 621)
	    Me.Controls.Add(Me._Labelrssi_6)
	    Me.Controls.Add(Me._Labelrssi_5)
	    Me.Controls.Add(Me._Labelrssi_4)
	    Me.Controls.Add(Me._Labelrssi_3)
	    Me.Controls.Add(Me._Labelrssi_2)
	    Me.Controls.Add(Me._Labelrssi_1)
	    Me.Controls.Add(Me._Labelrssi_0)
	    Me.Controls.Add(Me._Labelchl_13)
	    Me.Controls.Add(Me._Labelchl_12)
	    Me.Controls.Add(Me._Labelchl_11)
	    Me.Controls.Add(Me._Labelchl_10)
	    Me.Controls.Add(Me._Labelchl_9)
	    Me.Controls.Add(Me._Labelchl_8)
	    Me.Controls.Add(Me._Labelchl_7)
	    Me.Controls.Add(Me._Labelchl_6)
	    Me.Controls.Add(Me._Labelchl_5)
	    Me.Controls.Add(Me._Labelchl_4)
	    Me.Controls.Add(Me._Labelchl_3)
	    Me.Controls.Add(Me._Labelchl_2)
	    Me.Controls.Add(Me._Labelchl_1)
	    Me.Controls.Add(Me._Labelchl_0)
	    Me.Controls.Add(Me.donebutt)
	    Me.Controls.Add(Me.donehot)
	    Me.Controls.Add(Me.autoscanChk)
	    Me.Controls.Add(Me.Label3)
	    Me.Controls.Add(Me.Label7)
	    Me.Controls.Add(Me.Label8)
	    Me.Controls.Add(Me.LabelY)
	    Me.Controls.Add(Me.ListView1)
	    Me.Controls.Add(Me.LabelX)
	    Me.Controls.Add(Me.Label5)
	    Me.Controls.Add(Me.Label4)
	    Me.Controls.Add(Me.Label6)
	    Me.Controls.Add(Me._parab_10)
	    Me.Controls.Add(Me._parab_19)
	    Me.Controls.Add(Me._parab_18)
	    Me.Controls.Add(Me._parab_17)
	    Me.Controls.Add(Me._parab_16)
	    Me.Controls.Add(Me._parab_15)
	    Me.Controls.Add(Me._parab_14)
	    Me.Controls.Add(Me._parab_13)
	    Me.Controls.Add(Me._parab_12)
	    Me.Controls.Add(Me._parab_9)
	    Me.Controls.Add(Me._parab_8)
	    Me.Controls.Add(Me._parab_6)
	    Me.Controls.Add(Me._parab_5)
	    Me.Controls.Add(Me._parab_4)
	    Me.Controls.Add(Me._parab_3)
	    Me.Controls.Add(Me._parab_2)
	    Me.Controls.Add(Me._parab_1)
	    Me.Controls.Add(Me._parab_0)
	    Me.Controls.Add(Me._Labelssid_19)
	    Me.Controls.Add(Me._Labelssid_18)
	    Me.Controls.Add(Me._Labelssid_17)
	    Me.Controls.Add(Me._Labelssid_16)
	    Me.Controls.Add(Me._Labelssid_15)
	    Me.Controls.Add(Me._Labelssid_14)
	    Me.Controls.Add(Me._Labelssid_13)
	    Me.Controls.Add(Me._Labelssid_12)
	    Me.Controls.Add(Me._Labelssid_11)
	    Me.Controls.Add(Me._Labelssid_10)
	    Me.Controls.Add(Me._Labelssid_9)
	    Me.Controls.Add(Me._Labelssid_8)
	    Me.Controls.Add(Me._Labelssid_7)
	    Me.Controls.Add(Me._Labelssid_6)
	    Me.Controls.Add(Me._Labelssid_5)
	    Me.Controls.Add(Me._Labelssid_4)
	    Me.Controls.Add(Me._Labelssid_3)
	    Me.Controls.Add(Me._Labelssid_2)
	    Me.Controls.Add(Me._Labelssid_1)
	    Me.Controls.Add(Me._Labelssid_0)
	    Me.Controls.Add(Me.Line2)
	    Me.Controls.Add(Me.Line1)
	    Me.Controls.Add(Me._parab_7)
	    Me.Controls.Add(Me._parab_11)
	    Me.Controls.Add(Me.Label1)
	    Me.Cursor = System.Windows.Forms.Cursors.Default
	    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
	    Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
	    Me.Location = New System.Drawing.Point(3, 22)
	    Me.MaximizeBox = false
	    Me.MinimizeBox = false
	    Me.Name = "frmchnllist"
	    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
	    Me.Text = "Spectrum Analyzer/ Channel-Scan"
	    CType(Me.donebutt, System.ComponentModel.ISupportInitialize).EndInit
	    CType(Me.donehot, System.ComponentModel.ISupportInitialize).EndInit
	    Me.ResumeLayout(false)
	    Me.PerformLayout

End Sub
#End Region
End Class
