<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNetRank
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Initializepartrank()
		InitializeText3()
	End Sub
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
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents tmrStart As System.Windows.Forms.Timer
	Public WithEvents startbutt As System.Windows.Forms.PictureBox
	Public WithEvents starthot As System.Windows.Forms.PictureBox
	Public WithEvents tmrMaxRun As System.Windows.Forms.Timer
	Public WithEvents tmrPing As System.Windows.Forms.Timer
    Private WithEvents _Text3_5 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_4 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_3 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_2 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_1 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_0 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents donebutt As System.Windows.Forms.PictureBox
    Public WithEvents donehot As System.Windows.Forms.PictureBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents jittres As System.Windows.Forms.Label
    Public WithEvents lossres As System.Windows.Forms.Label
    Public WithEvents latres As System.Windows.Forms.Label
    Public WithEvents secpack As System.Windows.Forms.Label
    Private WithEvents _partrank_4 As System.Windows.Forms.Label
    Private WithEvents _partrank_3 As System.Windows.Forms.Label
    Private WithEvents _partrank_2 As System.Windows.Forms.Label
    Private WithEvents _partrank_1 As System.Windows.Forms.Label
    Private WithEvents _partrank_0 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents bndwLbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents progressLbl As System.Windows.Forms.Label
    Public WithEvents avgtime As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents misspack As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents jittpack As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public Text3(5) As System.Windows.Forms.TextBox
    Public partrank(4) As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNetRank))
		Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.tmrStart = New System.Windows.Forms.Timer(Me.components)
		Me.startbutt = New System.Windows.Forms.PictureBox
		Me.starthot = New System.Windows.Forms.PictureBox
		Me.tmrMaxRun = New System.Windows.Forms.Timer(Me.components)
		Me.tmrPing = New System.Windows.Forms.Timer(Me.components)
		Me._Text3_5 = New System.Windows.Forms.TextBox
		Me._Text3_4 = New System.Windows.Forms.TextBox
		Me._Text3_3 = New System.Windows.Forms.TextBox
		Me._Text3_2 = New System.Windows.Forms.TextBox
		Me._Text3_1 = New System.Windows.Forms.TextBox
		Me._Text3_0 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.donebutt = New System.Windows.Forms.PictureBox
		Me.donehot = New System.Windows.Forms.PictureBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.jittres = New System.Windows.Forms.Label
		Me.lossres = New System.Windows.Forms.Label
		Me.latres = New System.Windows.Forms.Label
		Me.secpack = New System.Windows.Forms.Label
		Me._partrank_4 = New System.Windows.Forms.Label
		Me._partrank_3 = New System.Windows.Forms.Label
		Me._partrank_2 = New System.Windows.Forms.Label
		Me._partrank_1 = New System.Windows.Forms.Label
		Me._partrank_0 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.bndwLbl = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.progressLbl = New System.Windows.Forms.Label
		Me.avgtime = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.misspack = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.jittpack = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.tmrEnde = New System.Windows.Forms.Timer(Me.components)
		CType(Me.startbutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.starthot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.donebutt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.donehot, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(672, 112)
		Me.Text4.MaxLength = 0
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(177, 20)
		Me.Text4.TabIndex = 37
		Me.Text4.Text = "Text4"
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(56, 72)
		Me.ProgressBar1.Maximum = 101
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(353, 9)
		Me.ProgressBar1.TabIndex = 35
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(0, 232)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(481, 1)
		Me.Frame2.TabIndex = 23
		Me.Frame2.TabStop = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(0, 96)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(481, 1)
		Me.Frame1.TabIndex = 22
		Me.Frame1.TabStop = False
		'
		'tmrStart
		'
		Me.tmrStart.Enabled = True
		Me.tmrStart.Interval = 700
		'
		'startbutt
		'
		Me.startbutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.startbutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.startbutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.startbutt.Image = CType(resources.GetObject("startbutt.Image"), System.Drawing.Image)
		Me.startbutt.Location = New System.Drawing.Point(80, 312)
		Me.startbutt.Name = "startbutt"
		Me.startbutt.Size = New System.Drawing.Size(111, 27)
		Me.startbutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.startbutt.TabIndex = 17
		Me.startbutt.TabStop = False
		'
		'starthot
		'
		Me.starthot.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.starthot.Cursor = System.Windows.Forms.Cursors.Default
		Me.starthot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.starthot.Image = CType(resources.GetObject("starthot.Image"), System.Drawing.Image)
		Me.starthot.Location = New System.Drawing.Point(80, 312)
		Me.starthot.Name = "starthot"
		Me.starthot.Size = New System.Drawing.Size(111, 27)
		Me.starthot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.starthot.TabIndex = 18
		Me.starthot.TabStop = False
		'
		'tmrMaxRun
		'
		Me.tmrMaxRun.Interval = 777
		'
		'tmrPing
		'
		Me.tmrPing.Interval = 700
		'
		'_Text3_5
		'
		Me._Text3_5.AcceptsReturn = True
		Me._Text3_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_5.Location = New System.Drawing.Point(504, 272)
		Me._Text3_5.MaxLength = 0
		Me._Text3_5.Name = "_Text3_5"
		Me._Text3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_5.Size = New System.Drawing.Size(177, 20)
		Me._Text3_5.TabIndex = 9
		Me._Text3_5.Text = "Text3"
		'
		'_Text3_4
		'
		Me._Text3_4.AcceptsReturn = True
		Me._Text3_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_4.Location = New System.Drawing.Point(504, 232)
		Me._Text3_4.MaxLength = 0
		Me._Text3_4.Name = "_Text3_4"
		Me._Text3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_4.Size = New System.Drawing.Size(177, 20)
		Me._Text3_4.TabIndex = 8
		Me._Text3_4.Text = "Text3"
		'
		'_Text3_3
		'
		Me._Text3_3.AcceptsReturn = True
		Me._Text3_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_3.Location = New System.Drawing.Point(504, 192)
		Me._Text3_3.MaxLength = 0
		Me._Text3_3.Name = "_Text3_3"
		Me._Text3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_3.Size = New System.Drawing.Size(177, 20)
		Me._Text3_3.TabIndex = 7
		Me._Text3_3.Text = "Text3"
		'
		'_Text3_2
		'
		Me._Text3_2.AcceptsReturn = True
		Me._Text3_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_2.Location = New System.Drawing.Point(504, 152)
		Me._Text3_2.MaxLength = 0
		Me._Text3_2.Name = "_Text3_2"
		Me._Text3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_2.Size = New System.Drawing.Size(177, 20)
		Me._Text3_2.TabIndex = 6
		Me._Text3_2.Text = "Text3"
		'
		'_Text3_1
		'
		Me._Text3_1.AcceptsReturn = True
		Me._Text3_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_1.Location = New System.Drawing.Point(504, 112)
		Me._Text3_1.MaxLength = 0
		Me._Text3_1.Name = "_Text3_1"
		Me._Text3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_1.Size = New System.Drawing.Size(177, 20)
		Me._Text3_1.TabIndex = 5
		Me._Text3_1.Text = "Text3"
		'
		'_Text3_0
		'
		Me._Text3_0.AcceptsReturn = True
		Me._Text3_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_0.Location = New System.Drawing.Point(504, 72)
		Me._Text3_0.MaxLength = 0
		Me._Text3_0.Name = "_Text3_0"
		Me._Text3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_0.Size = New System.Drawing.Size(177, 20)
		Me._Text3_0.TabIndex = 4
		Me._Text3_0.Text = "Text3"
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(504, 32)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(177, 20)
		Me.Text1.TabIndex = 3
		Me.Text1.Text = "Text1"
		'
		'donebutt
		'
		Me.donebutt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.donebutt.Cursor = System.Windows.Forms.Cursors.Default
		Me.donebutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.donebutt.Image = CType(resources.GetObject("donebutt.Image"), System.Drawing.Image)
		Me.donebutt.Location = New System.Drawing.Point(288, 312)
		Me.donebutt.Name = "donebutt"
		Me.donebutt.Size = New System.Drawing.Size(111, 27)
		Me.donebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.donebutt.TabIndex = 1
		Me.donebutt.TabStop = False
		'
		'donehot
		'
		Me.donehot.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.donehot.Cursor = System.Windows.Forms.Cursors.Default
		Me.donehot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.donehot.Image = CType(resources.GetObject("donehot.Image"), System.Drawing.Image)
		Me.donehot.Location = New System.Drawing.Point(288, 312)
		Me.donehot.Name = "donehot"
		Me.donehot.Size = New System.Drawing.Size(111, 27)
		Me.donehot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.donehot.TabIndex = 0
		Me.donehot.TabStop = False
		Me.donehot.Visible = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Lime
		Me.Label9.Location = New System.Drawing.Point(144, 288)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(185, 17)
		Me.Label9.TabIndex = 38
		Me.Label9.Text = "Compare Your Results"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.White
		Me.Label7.Location = New System.Drawing.Point(320, 112)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(57, 25)
		Me.Label7.TabIndex = 36
		Me.Label7.Text = "Score"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'jittres
		'
		Me.jittres.BackColor = System.Drawing.Color.Blue
		Me.jittres.Cursor = System.Windows.Forms.Cursors.Default
		Me.jittres.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.jittres.ForeColor = System.Drawing.Color.White
		Me.jittres.Location = New System.Drawing.Point(200, 168)
		Me.jittres.Name = "jittres"
		Me.jittres.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.jittres.Size = New System.Drawing.Size(113, 17)
		Me.jittres.TabIndex = 34
		'
		'lossres
		'
		Me.lossres.BackColor = System.Drawing.Color.Blue
		Me.lossres.Cursor = System.Windows.Forms.Cursors.Default
		Me.lossres.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lossres.ForeColor = System.Drawing.Color.White
		Me.lossres.Location = New System.Drawing.Point(200, 184)
		Me.lossres.Name = "lossres"
		Me.lossres.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lossres.Size = New System.Drawing.Size(113, 17)
		Me.lossres.TabIndex = 33
		'
		'latres
		'
		Me.latres.BackColor = System.Drawing.Color.Blue
		Me.latres.Cursor = System.Windows.Forms.Cursors.Default
		Me.latres.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.latres.ForeColor = System.Drawing.Color.White
		Me.latres.Location = New System.Drawing.Point(200, 152)
		Me.latres.Name = "latres"
		Me.latres.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.latres.Size = New System.Drawing.Size(113, 17)
		Me.latres.TabIndex = 32
		'
		'secpack
		'
		Me.secpack.BackColor = System.Drawing.Color.Blue
		Me.secpack.Cursor = System.Windows.Forms.Cursors.Default
		Me.secpack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.secpack.ForeColor = System.Drawing.Color.White
		Me.secpack.Location = New System.Drawing.Point(200, 200)
		Me.secpack.Name = "secpack"
		Me.secpack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.secpack.Size = New System.Drawing.Size(113, 17)
		Me.secpack.TabIndex = 31
		'
		'_partrank_4
		'
		Me._partrank_4.BackColor = System.Drawing.Color.Blue
		Me._partrank_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._partrank_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me._partrank_4.ForeColor = System.Drawing.Color.White
		Me._partrank_4.Location = New System.Drawing.Point(320, 200)
		Me._partrank_4.Name = "_partrank_4"
		Me._partrank_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._partrank_4.Size = New System.Drawing.Size(57, 17)
		Me._partrank_4.TabIndex = 30
		Me._partrank_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_partrank_3
		'
		Me._partrank_3.BackColor = System.Drawing.Color.Blue
		Me._partrank_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._partrank_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me._partrank_3.ForeColor = System.Drawing.Color.White
		Me._partrank_3.Location = New System.Drawing.Point(320, 168)
		Me._partrank_3.Name = "_partrank_3"
		Me._partrank_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._partrank_3.Size = New System.Drawing.Size(57, 17)
		Me._partrank_3.TabIndex = 29
		Me._partrank_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_partrank_2
		'
		Me._partrank_2.BackColor = System.Drawing.Color.Blue
		Me._partrank_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._partrank_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me._partrank_2.ForeColor = System.Drawing.Color.White
		Me._partrank_2.Location = New System.Drawing.Point(320, 184)
		Me._partrank_2.Name = "_partrank_2"
		Me._partrank_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._partrank_2.Size = New System.Drawing.Size(57, 17)
		Me._partrank_2.TabIndex = 28
		Me._partrank_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_partrank_1
		'
		Me._partrank_1.BackColor = System.Drawing.Color.Blue
		Me._partrank_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._partrank_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me._partrank_1.ForeColor = System.Drawing.Color.White
		Me._partrank_1.Location = New System.Drawing.Point(320, 152)
		Me._partrank_1.Name = "_partrank_1"
		Me._partrank_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._partrank_1.Size = New System.Drawing.Size(57, 17)
		Me._partrank_1.TabIndex = 27
		Me._partrank_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_partrank_0
		'
		Me._partrank_0.BackColor = System.Drawing.Color.Blue
		Me._partrank_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._partrank_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me._partrank_0.ForeColor = System.Drawing.Color.White
		Me._partrank_0.Location = New System.Drawing.Point(320, 136)
		Me._partrank_0.Name = "_partrank_0"
		Me._partrank_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._partrank_0.Size = New System.Drawing.Size(57, 17)
		Me._partrank_0.TabIndex = 26
		Me._partrank_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.White
		Me.Label5.Location = New System.Drawing.Point(64, 240)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(345, 41)
		Me.Label5.TabIndex = 25
		Me.Label5.Text = "Your Score - 10/100 = Poor Connection"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Yellow
		Me.Label4.Location = New System.Drawing.Point(88, 200)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(121, 17)
		Me.Label4.TabIndex = 24
		Me.Label4.Text = "5. Security:"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.White
		Me.Label3.Location = New System.Drawing.Point(88, 112)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(89, 25)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = "Results"
		'
		'bndwLbl
		'
		Me.bndwLbl.BackColor = System.Drawing.Color.Blue
		Me.bndwLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.bndwLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.bndwLbl.ForeColor = System.Drawing.Color.White
		Me.bndwLbl.Location = New System.Drawing.Point(200, 136)
		Me.bndwLbl.Name = "bndwLbl"
		Me.bndwLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bndwLbl.Size = New System.Drawing.Size(113, 17)
		Me.bndwLbl.TabIndex = 20
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Yellow
		Me.Label2.Location = New System.Drawing.Point(88, 136)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(121, 17)
		Me.Label2.TabIndex = 19
		Me.Label2.Text = "1. Bandwidth:"
		'
		'progressLbl
		'
		Me.progressLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.progressLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.progressLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.progressLbl.ForeColor = System.Drawing.Color.Yellow
		Me.progressLbl.Location = New System.Drawing.Point(56, 48)
		Me.progressLbl.Name = "progressLbl"
		Me.progressLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.progressLbl.Size = New System.Drawing.Size(353, 25)
		Me.progressLbl.TabIndex = 16
		Me.progressLbl.Text = "Now Testing:  1/5 Bandwidth (Progress 0%)"
		Me.progressLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'avgtime
		'
		Me.avgtime.BackColor = System.Drawing.Color.Blue
		Me.avgtime.Cursor = System.Windows.Forms.Cursors.Default
		Me.avgtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.avgtime.ForeColor = System.Drawing.Color.White
		Me.avgtime.Location = New System.Drawing.Point(664, 40)
		Me.avgtime.Name = "avgtime"
		Me.avgtime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.avgtime.Size = New System.Drawing.Size(57, 17)
		Me.avgtime.TabIndex = 15
		Me.avgtime.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Yellow
		Me.Label8.Location = New System.Drawing.Point(88, 152)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(121, 17)
		Me.Label8.TabIndex = 14
		Me.Label8.Text = "2. Latency:"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Yellow
		Me.Label6.Location = New System.Drawing.Point(88, 184)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(121, 17)
		Me.Label6.TabIndex = 13
		Me.Label6.Text = "4. Ping Loss:"
		'
		'misspack
		'
		Me.misspack.BackColor = System.Drawing.Color.Blue
		Me.misspack.Cursor = System.Windows.Forms.Cursors.Default
		Me.misspack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.misspack.ForeColor = System.Drawing.Color.White
		Me.misspack.Location = New System.Drawing.Point(664, 56)
		Me.misspack.Name = "misspack"
		Me.misspack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.misspack.Size = New System.Drawing.Size(57, 17)
		Me.misspack.TabIndex = 12
		Me.misspack.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label15.ForeColor = System.Drawing.Color.Yellow
		Me.Label15.Location = New System.Drawing.Point(88, 168)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(121, 17)
		Me.Label15.TabIndex = 11
		Me.Label15.Text = "3. Jitter:"
		'
		'jittpack
		'
		Me.jittpack.BackColor = System.Drawing.Color.Blue
		Me.jittpack.Cursor = System.Windows.Forms.Cursors.Default
		Me.jittpack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.jittpack.ForeColor = System.Drawing.Color.White
		Me.jittpack.Location = New System.Drawing.Point(664, 72)
		Me.jittpack.Name = "jittpack"
		Me.jittpack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.jittpack.Size = New System.Drawing.Size(57, 17)
		Me.jittpack.TabIndex = 10
		Me.jittpack.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(64, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(337, 25)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Wizard Net Rank"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'tmrEnde
		'
		Me.tmrEnde.Interval = 1100
		'
		'frmNetRank
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(477, 374)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.startbutt)
		Me.Controls.Add(Me.starthot)
		Me.Controls.Add(Me._Text3_5)
		Me.Controls.Add(Me._Text3_4)
		Me.Controls.Add(Me._Text3_3)
		Me.Controls.Add(Me._Text3_2)
		Me.Controls.Add(Me._Text3_1)
		Me.Controls.Add(Me._Text3_0)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.donebutt)
		Me.Controls.Add(Me.donehot)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.jittres)
		Me.Controls.Add(Me.lossres)
		Me.Controls.Add(Me.latres)
		Me.Controls.Add(Me.secpack)
		Me.Controls.Add(Me._partrank_4)
		Me.Controls.Add(Me._partrank_3)
		Me.Controls.Add(Me._partrank_2)
		Me.Controls.Add(Me._partrank_1)
		Me.Controls.Add(Me._partrank_0)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.bndwLbl)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.progressLbl)
		Me.Controls.Add(Me.avgtime)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.misspack)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.jittpack)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmNetRank"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "NetRank"
		CType(Me.startbutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.starthot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.donebutt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.donehot, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public Sub Initializepartrank()
		partrank(4) = _partrank_4
		partrank(3) = _partrank_3
		partrank(2) = _partrank_2
		partrank(1) = _partrank_1
		partrank(0) = _partrank_0
	End Sub
	Public Sub InitializeText3()
		Text3(5) = _Text3_5
		Text3(4) = _Text3_4
		Text3(3) = _Text3_3
		Text3(2) = _Text3_2
		Text3(1) = _Text3_1
		Text3(0) = _Text3_0
	End Sub
    Friend WithEvents tmrEnde As System.Windows.Forms.Timer
#End Region 
End Class
