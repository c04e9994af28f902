Partial Friend Class Formtest
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formtest))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.testagain = New System.Windows.Forms.PictureBox()
        Me.testagainhot = New System.Windows.Forms.PictureBox()
        Me.teststarthot = New System.Windows.Forms.PictureBox()
        Me.teststophot = New System.Windows.Forms.PictureBox()
        Me.donehot = New System.Windows.Forms.PictureBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.tmrSSID = New System.Windows.Forms.Timer(Me.components)
        Me._optStartStop_1 = New System.Windows.Forms.RadioButton()
        Me._optStartStop_0 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.teststop = New System.Windows.Forms.PictureBox()
        Me.tmrMaxRun = New System.Windows.Forms.Timer(Me.components)
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.tmrPing = New System.Windows.Forms.Timer(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me._Text3_5 = New System.Windows.Forms.TextBox()
        Me._Text3_4 = New System.Windows.Forms.TextBox()
        Me._Text3_3 = New System.Windows.Forms.TextBox()
        Me._Text3_2 = New System.Windows.Forms.TextBox()
        Me._Text3_1 = New System.Windows.Forms.TextBox()
        Me._Text3_0 = New System.Windows.Forms.TextBox()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.decidor = New System.Windows.Forms.TextBox()
        Me.tmrtest = New System.Windows.Forms.Timer(Me.components)
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me.Shape77 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.barr100 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.barr80 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.barr60 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.barr40 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.barr20 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.lblStrength = New System.Windows.Forms.Label()
        Me.lblSSID = New System.Windows.Forms.Label()
        Me.sumar = New System.Windows.Forms.Label()
        Me.donebutt = New System.Windows.Forms.PictureBox()
        Me.teststopLBL = New System.Windows.Forms.Label()
        Me.teststartLBL = New System.Windows.Forms.Label()
        Me.Shape9 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.bestchan = New System.Windows.Forms.Label()
        Me.jittpack = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Shape6 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.misspack = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pararhotpic = New System.Windows.Forms.PictureBox()
        Me.pararpic = New System.Windows.Forms.PictureBox()
        Me.probhotpic = New System.Windows.Forms.PictureBox()
        Me.probpic = New System.Windows.Forms.PictureBox()
        Me.cipdetail = New System.Windows.Forms.Label()
        Me.opennet = New System.Windows.Forms.Label()
        Me.ipconf = New System.Windows.Forms.Label()
        Me.speed = New System.Windows.Forms.Label()
        Me.chklink = New System.Windows.Forms.Label()
        Me.clink = New System.Windows.Forms.Label()
        Me.cip = New System.Windows.Forms.Label()
        Me.chkip = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Shape5 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.Shape4 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.Shape2 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.Shape1 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.lblRank = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rpack = New System.Windows.Forms.Label()
        Me.spack = New System.Windows.Forms.Label()
        Me.avgtime = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chksign = New System.Windows.Forms.Label()
        Me.csign = New System.Windows.Forms.Label()
        Me.cinet = New System.Windows.Forms.Label()
        Me.cazul = New System.Windows.Forms.Label()
        Me.chkinet = New System.Windows.Forms.Label()
        Me.chkazul = New System.Windows.Forms.Label()
        Me.listBoxHelper1 = New Artinsoft.VB6.Gui.ListBoxHelper(Me.components)
        Me.listBoxComboBoxHelper1 = New Artinsoft.VB6.Gui.ListControlHelper(Me.components)
        Me.PingChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chkMute = New System.Windows.Forms.CheckBox()
        Me.teststart = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rstLbl = New System.Windows.Forms.Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.testagain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.testagainhot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teststarthot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teststophot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.donehot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teststop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.donebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pararhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pararpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.probhotpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.probpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listBoxComboBoxHelper1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PingChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teststart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(187, 395)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(78, 23)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "aiming tip"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTipMain.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        Me.Label12.Visible = False
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.Combo1, New Integer() {})
        Me.Combo1.Location = New System.Drawing.Point(160, 160)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(105, 22)
        Me.Combo1.TabIndex = 72
        Me.Combo1.Text = "Combo1"
        Me.Combo1.Visible = False
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.Combo2, New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0})
        Me.Combo2.Items.AddRange(New Object() {"8", "16", "32", "64", "128", "256", "512", "1024", "1472"})
        Me.Combo2.Location = New System.Drawing.Point(161, 208)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(65, 21)
        Me.Combo2.TabIndex = 70
        Me.Combo2.Text = "64"
        Me.Combo2.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.Blue
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.Location = New System.Drawing.Point(0, 144)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(153, 41)
        Me.Picture1.TabIndex = 69
        Me.Picture1.TabStop = False
        '
        'testagain
        '
        Me.testagain.BackColor = System.Drawing.SystemColors.Window
        Me.testagain.Cursor = System.Windows.Forms.Cursors.Default
        Me.testagain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testagain.Image = CType(resources.GetObject("testagain.Image"), System.Drawing.Image)
        Me.testagain.Location = New System.Drawing.Point(291, 458)
        Me.testagain.Name = "testagain"
        Me.testagain.Size = New System.Drawing.Size(111, 27)
        Me.testagain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.testagain.TabIndex = 68
        Me.testagain.TabStop = False
        '
        'testagainhot
        '
        Me.testagainhot.BackColor = System.Drawing.SystemColors.Window
        Me.testagainhot.Cursor = System.Windows.Forms.Cursors.Default
        Me.testagainhot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testagainhot.Image = CType(resources.GetObject("testagainhot.Image"), System.Drawing.Image)
        Me.testagainhot.Location = New System.Drawing.Point(291, 473)
        Me.testagainhot.Name = "testagainhot"
        Me.testagainhot.Size = New System.Drawing.Size(111, 27)
        Me.testagainhot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.testagainhot.TabIndex = 67
        Me.testagainhot.TabStop = False
        Me.testagainhot.Visible = False
        '
        'teststarthot
        '
        Me.teststarthot.BackColor = System.Drawing.SystemColors.Window
        Me.teststarthot.Cursor = System.Windows.Forms.Cursors.Default
        Me.teststarthot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teststarthot.Image = CType(resources.GetObject("teststarthot.Image"), System.Drawing.Image)
        Me.teststarthot.Location = New System.Drawing.Point(32, 627)
        Me.teststarthot.Name = "teststarthot"
        Me.teststarthot.Size = New System.Drawing.Size(111, 27)
        Me.teststarthot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.teststarthot.TabIndex = 61
        Me.teststarthot.TabStop = False
        Me.teststarthot.Visible = False
        '
        'teststophot
        '
        Me.teststophot.BackColor = System.Drawing.Color.Red
        Me.teststophot.Cursor = System.Windows.Forms.Cursors.Default
        Me.teststophot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teststophot.Image = CType(resources.GetObject("teststophot.Image"), System.Drawing.Image)
        Me.teststophot.Location = New System.Drawing.Point(32, 594)
        Me.teststophot.Name = "teststophot"
        Me.teststophot.Size = New System.Drawing.Size(111, 27)
        Me.teststophot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.teststophot.TabIndex = 60
        Me.teststophot.TabStop = False
        Me.teststophot.Visible = False
        '
        'donehot
        '
        Me.donehot.BackColor = System.Drawing.SystemColors.Window
        Me.donehot.Cursor = System.Windows.Forms.Cursors.Default
        Me.donehot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.donehot.Image = CType(resources.GetObject("donehot.Image"), System.Drawing.Image)
        Me.donehot.Location = New System.Drawing.Point(440, 384)
        Me.donehot.Name = "donehot"
        Me.donehot.Size = New System.Drawing.Size(111, 27)
        Me.donehot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.donehot.TabIndex = 59
        Me.donehot.TabStop = False
        Me.donehot.Visible = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(280, 208)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(273, 2)
        Me.Frame4.TabIndex = 49
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Frame3"
        '
        'tmrSSID
        '
        Me.tmrSSID.Interval = 27397
        '
        '_optStartStop_1
        '
        Me._optStartStop_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optStartStop_1.BackColor = System.Drawing.Color.White
        Me._optStartStop_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStartStop_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStartStop_1.ForeColor = System.Drawing.Color.White
        Me._optStartStop_1.Location = New System.Drawing.Point(648, 314)
        Me._optStartStop_1.Name = "_optStartStop_1"
        Me._optStartStop_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStartStop_1.Size = New System.Drawing.Size(31, 19)
        Me._optStartStop_1.TabIndex = 46
        Me._optStartStop_1.TabStop = True
        Me._optStartStop_1.Text = "Stop"
        Me._optStartStop_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optStartStop_1.UseVisualStyleBackColor = False
        Me._optStartStop_1.Visible = False
        '
        '_optStartStop_0
        '
        Me._optStartStop_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optStartStop_0.BackColor = System.Drawing.Color.White
        Me._optStartStop_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStartStop_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStartStop_0.ForeColor = System.Drawing.Color.White
        Me._optStartStop_0.Location = New System.Drawing.Point(648, 280)
        Me._optStartStop_0.Name = "_optStartStop_0"
        Me._optStartStop_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStartStop_0.Size = New System.Drawing.Size(31, 19)
        Me._optStartStop_0.TabIndex = 45
        Me._optStartStop_0.TabStop = True
        Me._optStartStop_0.Text = "Start"
        Me._optStartStop_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optStartStop_0.UseVisualStyleBackColor = False
        Me._optStartStop_0.Visible = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(276, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(2, 417)
        Me.Frame3.TabIndex = 44
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Frame3"
        '
        'teststop
        '
        Me.teststop.BackColor = System.Drawing.Color.Red
        Me.teststop.Cursor = System.Windows.Forms.Cursors.Default
        Me.teststop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teststop.Image = CType(resources.GetObject("teststop.Image"), System.Drawing.Image)
        Me.teststop.Location = New System.Drawing.Point(32, 561)
        Me.teststop.Name = "teststop"
        Me.teststop.Size = New System.Drawing.Size(111, 27)
        Me.teststop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.teststop.TabIndex = 31
        Me.teststop.TabStop = False
        '
        'tmrMaxRun
        '
        Me.tmrMaxRun.Enabled = True
        Me.tmrMaxRun.Interval = 10000
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listBoxComboBoxHelper1.SetItemData(Me.List1, New Integer() {})
        Me.List1.ItemHeight = 14
        Me.List1.Location = New System.Drawing.Point(16, 280)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listBoxHelper1.SetSelectionMode(Me.List1, System.Windows.Forms.SelectionMode.One)
        Me.List1.Size = New System.Drawing.Size(249, 102)
        Me.List1.TabIndex = 28
        '
        'tmrPing
        '
        Me.tmrPing.Interval = 50
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Text4)
        Me.Frame2.Controls.Add(Me._Text3_5)
        Me.Frame2.Controls.Add(Me._Text3_4)
        Me.Frame2.Controls.Add(Me._Text3_3)
        Me.Frame2.Controls.Add(Me._Text3_2)
        Me.Frame2.Controls.Add(Me._Text3_1)
        Me.Frame2.Controls.Add(Me._Text3_0)
        Me.Frame2.Controls.Add(Me._Label1_7)
        Me.Frame2.Controls.Add(Me._Label1_6)
        Me.Frame2.Controls.Add(Me._Label1_5)
        Me.Frame2.Controls.Add(Me._Label1_4)
        Me.Frame2.Controls.Add(Me._Label1_3)
        Me.Frame2.Controls.Add(Me._Label1_2)
        Me.Frame2.Controls.Add(Me._Label1_1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(376, 448)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(292, 223)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ping"
        Me.Frame2.Visible = False
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(60, 21)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(121, 20)
        Me.Text4.TabIndex = 19
        Me.Text4.Text = "Echo This"
        '
        '_Text3_5
        '
        Me._Text3_5.AcceptsReturn = True
        Me._Text3_5.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_5.Location = New System.Drawing.Point(120, 186)
        Me._Text3_5.MaxLength = 0
        Me._Text3_5.Name = "_Text3_5"
        Me._Text3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_5.Size = New System.Drawing.Size(157, 20)
        Me._Text3_5.TabIndex = 18
        '
        '_Text3_4
        '
        Me._Text3_4.AcceptsReturn = True
        Me._Text3_4.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_4.Location = New System.Drawing.Point(120, 159)
        Me._Text3_4.MaxLength = 0
        Me._Text3_4.Name = "_Text3_4"
        Me._Text3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_4.Size = New System.Drawing.Size(157, 20)
        Me._Text3_4.TabIndex = 17
        '
        '_Text3_3
        '
        Me._Text3_3.AcceptsReturn = True
        Me._Text3_3.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_3.Location = New System.Drawing.Point(120, 132)
        Me._Text3_3.MaxLength = 0
        Me._Text3_3.Name = "_Text3_3"
        Me._Text3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_3.Size = New System.Drawing.Size(157, 20)
        Me._Text3_3.TabIndex = 16
        '
        '_Text3_2
        '
        Me._Text3_2.AcceptsReturn = True
        Me._Text3_2.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_2.Location = New System.Drawing.Point(120, 105)
        Me._Text3_2.MaxLength = 0
        Me._Text3_2.Name = "_Text3_2"
        Me._Text3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_2.Size = New System.Drawing.Size(157, 20)
        Me._Text3_2.TabIndex = 15
        '
        '_Text3_1
        '
        Me._Text3_1.AcceptsReturn = True
        Me._Text3_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_1.Location = New System.Drawing.Point(120, 78)
        Me._Text3_1.MaxLength = 0
        Me._Text3_1.Name = "_Text3_1"
        Me._Text3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_1.Size = New System.Drawing.Size(157, 20)
        Me._Text3_1.TabIndex = 14
        '
        '_Text3_0
        '
        Me._Text3_0.AcceptsReturn = True
        Me._Text3_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text3_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text3_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text3_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text3_0.Location = New System.Drawing.Point(120, 51)
        Me._Text3_0.MaxLength = 0
        Me._Text3_0.Name = "_Text3_0"
        Me._Text3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text3_0.Size = New System.Drawing.Size(157, 20)
        Me._Text3_0.TabIndex = 13
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(9, 186)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(112, 16)
        Me._Label1_7.TabIndex = 26
        Me._Label1_7.Text = "Data Pointer"
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(9, 159)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(112, 16)
        Me._Label1_6.TabIndex = 25
        Me._Label1_6.Text = "Data Returned"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(9, 132)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(112, 16)
        Me._Label1_5.TabIndex = 24
        Me._Label1_5.Text = "Data Packet Size"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(9, 105)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(112, 16)
        Me._Label1_4.TabIndex = 23
        Me._Label1_4.Text = "Round trip Time"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(8, 78)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(112, 16)
        Me._Label1_3.TabIndex = 22
        Me._Label1_3.Text = "Address (dec)"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(9, 51)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(112, 16)
        Me._Label1_2.TabIndex = 21
        Me._Label1_2.Text = "Return Status"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(8, 21)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(52, 16)
        Me._Label1_1.TabIndex = 20
        Me._Label1_1.Text = "Send"
        '
        'decidor
        '
        Me.decidor.AcceptsReturn = True
        Me.decidor.BackColor = System.Drawing.SystemColors.Window
        Me.decidor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.decidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.decidor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.decidor.Location = New System.Drawing.Point(216, 552)
        Me.decidor.MaxLength = 0
        Me.decidor.Name = "decidor"
        Me.decidor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.decidor.Size = New System.Drawing.Size(49, 20)
        Me.decidor.TabIndex = 11
        Me.decidor.Text = "Text3"
        Me.decidor.Visible = False
        '
        'tmrtest
        '
        Me.tmrtest.Interval = 300
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(32, 480)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(105, 20)
        Me.Text1.TabIndex = 10
        Me.Text1.Text = "Text1"
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(248, 504)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(25, 20)
        Me.Text2.TabIndex = 9
        Me.Text2.Text = "xqwertzuiopasdfghjklyxcvbnm123456789qayxswedcvfrtgbnhzujmkiol123"
        Me.Text2.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Shape77)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.barr100)
        Me.Frame1.Controls.Add(Me.barr80)
        Me.Frame1.Controls.Add(Me.barr60)
        Me.Frame1.Controls.Add(Me.barr40)
        Me.Frame1.Controls.Add(Me.barr20)
        Me.Frame1.Controls.Add(Me.lblStrength)
        Me.Frame1.Controls.Add(Me.lblSSID)
        Me.Frame1.Controls.Add(Me.sumar)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(288, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(257, 177)
        Me.Frame1.TabIndex = 1
        '
        'Shape77
        '
        Me.Shape77.BackColor = System.Drawing.Color.White
        Me.Shape77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Shape77.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Shape77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Shape77.Location = New System.Drawing.Point(89, 110)
        Me.Shape77.Name = "Shape77"
        Me.Shape77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Shape77.Size = New System.Drawing.Size(80, 14)
        Me.Shape77.TabIndex = 88
        Me.Shape77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(56, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(145, 17)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Current status:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'barr100
        '
        Me.barr100.BackColor = System.Drawing.Color.Gray
        Me.barr100.BackStyle = 1
        Me.barr100.BorderColor = System.Drawing.Color.Black
        Me.barr100.BorderStyle = 1
        Me.barr100.BorderWidth = 1
        Me.barr100.Enabled = False
        Me.barr100.FillColor = System.Drawing.Color.Black
        Me.barr100.FillStyle = 1
        Me.barr100.Location = New System.Drawing.Point(248, 134)
        Me.barr100.Name = "barr100"
        Me.barr100.RoundPercent = 15
        Me.barr100.Shape = 0
        Me.barr100.Size = New System.Drawing.Size(5, 33)
        Me.barr100.TabIndex = 65
        '
        'barr80
        '
        Me.barr80.BackColor = System.Drawing.Color.Gray
        Me.barr80.BackStyle = 1
        Me.barr80.BorderColor = System.Drawing.Color.Black
        Me.barr80.BorderStyle = 1
        Me.barr80.BorderWidth = 1
        Me.barr80.Enabled = False
        Me.barr80.FillColor = System.Drawing.Color.Black
        Me.barr80.FillStyle = 1
        Me.barr80.Location = New System.Drawing.Point(240, 140)
        Me.barr80.Name = "barr80"
        Me.barr80.RoundPercent = 15
        Me.barr80.Shape = 0
        Me.barr80.Size = New System.Drawing.Size(5, 27)
        Me.barr80.TabIndex = 66
        '
        'barr60
        '
        Me.barr60.BackColor = System.Drawing.Color.Gray
        Me.barr60.BackStyle = 1
        Me.barr60.BorderColor = System.Drawing.Color.Black
        Me.barr60.BorderStyle = 1
        Me.barr60.BorderWidth = 1
        Me.barr60.Enabled = False
        Me.barr60.FillColor = System.Drawing.Color.Black
        Me.barr60.FillStyle = 1
        Me.barr60.Location = New System.Drawing.Point(232, 147)
        Me.barr60.Name = "barr60"
        Me.barr60.RoundPercent = 15
        Me.barr60.Shape = 0
        Me.barr60.Size = New System.Drawing.Size(5, 20)
        Me.barr60.TabIndex = 67
        '
        'barr40
        '
        Me.barr40.BackColor = System.Drawing.Color.Gray
        Me.barr40.BackStyle = 1
        Me.barr40.BorderColor = System.Drawing.Color.Black
        Me.barr40.BorderStyle = 1
        Me.barr40.BorderWidth = 1
        Me.barr40.Enabled = False
        Me.barr40.FillColor = System.Drawing.Color.Black
        Me.barr40.FillStyle = 1
        Me.barr40.Location = New System.Drawing.Point(224, 154)
        Me.barr40.Name = "barr40"
        Me.barr40.RoundPercent = 15
        Me.barr40.Shape = 0
        Me.barr40.Size = New System.Drawing.Size(5, 13)
        Me.barr40.TabIndex = 68
        '
        'barr20
        '
        Me.barr20.BackColor = System.Drawing.Color.Gray
        Me.barr20.BackStyle = 1
        Me.barr20.BorderColor = System.Drawing.Color.Black
        Me.barr20.BorderStyle = 1
        Me.barr20.BorderWidth = 1
        Me.barr20.Enabled = False
        Me.barr20.FillColor = System.Drawing.Color.Black
        Me.barr20.FillStyle = 1
        Me.barr20.Location = New System.Drawing.Point(216, 160)
        Me.barr20.Name = "barr20"
        Me.barr20.RoundPercent = 15
        Me.barr20.Shape = 0
        Me.barr20.Size = New System.Drawing.Size(5, 7)
        Me.barr20.TabIndex = 69
        '
        'lblStrength
        '
        Me.lblStrength.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStrength.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStrength.ForeColor = System.Drawing.Color.Yellow
        Me.lblStrength.Location = New System.Drawing.Point(0, 136)
        Me.lblStrength.Name = "lblStrength"
        Me.lblStrength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrength.Size = New System.Drawing.Size(225, 17)
        Me.lblStrength.TabIndex = 48
        '
        'lblSSID
        '
        Me.lblSSID.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSSID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSSID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSSID.ForeColor = System.Drawing.Color.Yellow
        Me.lblSSID.Location = New System.Drawing.Point(0, 152)
        Me.lblSSID.Name = "lblSSID"
        Me.lblSSID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSSID.Size = New System.Drawing.Size(209, 17)
        Me.lblSSID.TabIndex = 47
        Me.lblSSID.Text = "SSID"
        '
        'sumar
        '
        Me.sumar.BackColor = System.Drawing.Color.White
        Me.sumar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sumar.Cursor = System.Windows.Forms.Cursors.Default
        Me.sumar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.sumar.ForeColor = System.Drawing.Color.Black
        Me.sumar.Location = New System.Drawing.Point(16, 0)
        Me.sumar.Name = "sumar"
        Me.sumar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sumar.Size = New System.Drawing.Size(225, 129)
        Me.sumar.TabIndex = 2
        Me.sumar.Text = "Advise"
        Me.sumar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'donebutt
        '
        Me.donebutt.BackColor = System.Drawing.SystemColors.Window
        Me.donebutt.Cursor = System.Windows.Forms.Cursors.Default
        Me.donebutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.donebutt.Image = CType(resources.GetObject("donebutt.Image"), System.Drawing.Image)
        Me.donebutt.Location = New System.Drawing.Point(440, 384)
        Me.donebutt.Name = "donebutt"
        Me.donebutt.Size = New System.Drawing.Size(111, 27)
        Me.donebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.donebutt.TabIndex = 0
        Me.donebutt.TabStop = False
        '
        'teststopLBL
        '
        Me.teststopLBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.teststopLBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.teststopLBL.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.teststopLBL.ForeColor = System.Drawing.Color.White
        Me.teststopLBL.Location = New System.Drawing.Point(304, 247)
        Me.teststopLBL.Name = "teststopLBL"
        Me.teststopLBL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.teststopLBL.Size = New System.Drawing.Size(225, 17)
        Me.teststopLBL.TabIndex = 77
        Me.teststopLBL.Text = "Test Wireless STOP"
        Me.teststopLBL.Visible = False
        '
        'teststartLBL
        '
        Me.teststartLBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.teststartLBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.teststartLBL.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.teststartLBL.ForeColor = System.Drawing.Color.White
        Me.teststartLBL.Location = New System.Drawing.Point(304, 248)
        Me.teststartLBL.Name = "teststartLBL"
        Me.teststartLBL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.teststartLBL.Size = New System.Drawing.Size(225, 17)
        Me.teststartLBL.TabIndex = 76
        Me.teststartLBL.Text = "Test Wireless START"
        '
        'Shape9
        '
        Me.Shape9.BackColor = System.Drawing.SystemColors.Window
        Me.Shape9.BackStyle = 1
        Me.Shape9.BorderColor = System.Drawing.Color.White
        Me.Shape9.BorderStyle = 0
        Me.Shape9.BorderWidth = 1
        Me.Shape9.Enabled = False
        Me.Shape9.FillColor = System.Drawing.Color.Black
        Me.Shape9.FillStyle = 1
        Me.Shape9.Location = New System.Drawing.Point(288, 264)
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundPercent = 15
        Me.Shape9.Shape = 3
        Me.Shape9.Size = New System.Drawing.Size(9, 9)
        Me.Shape9.TabIndex = 78
        '
        'bestchan
        '
        Me.bestchan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bestchan.Cursor = System.Windows.Forms.Cursors.Default
        Me.bestchan.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bestchan.ForeColor = System.Drawing.Color.White
        Me.bestchan.Location = New System.Drawing.Point(304, 280)
        Me.bestchan.Name = "bestchan"
        Me.bestchan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bestchan.Size = New System.Drawing.Size(233, 17)
        Me.bestchan.TabIndex = 75
        Me.bestchan.Text = "Spectrum Analyzer / Channel-Scan"
        '
        'jittpack
        '
        Me.jittpack.BackColor = System.Drawing.Color.Blue
        Me.jittpack.Cursor = System.Windows.Forms.Cursors.Default
        Me.jittpack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.jittpack.ForeColor = System.Drawing.Color.White
        Me.jittpack.Location = New System.Drawing.Point(64, 264)
        Me.jittpack.Name = "jittpack"
        Me.jittpack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jittpack.Size = New System.Drawing.Size(57, 17)
        Me.jittpack.TabIndex = 74
        Me.jittpack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(16, 264)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "jitter"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(152, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(74, 16)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "Packet Size"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label14.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(152, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(113, 15)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Select IP Address"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Visible = False
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.SystemColors.Window
        Me.Shape6.BackStyle = 1
        Me.Shape6.BorderColor = System.Drawing.Color.White
        Me.Shape6.BorderStyle = 0
        Me.Shape6.BorderWidth = 1
        Me.Shape6.Enabled = False
        Me.Shape6.FillColor = System.Drawing.Color.Black
        Me.Shape6.FillStyle = 1
        Me.Shape6.Location = New System.Drawing.Point(288, 248)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundPercent = 15
        Me.Shape6.Shape = 3
        Me.Shape6.Size = New System.Drawing.Size(9, 9)
        Me.Shape6.TabIndex = 79
        '
        'misspack
        '
        Me.misspack.BackColor = System.Drawing.Color.Blue
        Me.misspack.Cursor = System.Windows.Forms.Cursors.Default
        Me.misspack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.misspack.ForeColor = System.Drawing.Color.White
        Me.misspack.Location = New System.Drawing.Point(64, 248)
        Me.misspack.Name = "misspack"
        Me.misspack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.misspack.Size = New System.Drawing.Size(57, 17)
        Me.misspack.TabIndex = 63
        Me.misspack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 17)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "missed"
        '
        'pararhotpic
        '
        Me.pararhotpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.pararhotpic.Image = CType(resources.GetObject("pararhotpic.Image"), System.Drawing.Image)
        Me.pararhotpic.Location = New System.Drawing.Point(624, 112)
        Me.pararhotpic.Name = "pararhotpic"
        Me.pararhotpic.Size = New System.Drawing.Size(111, 27)
        Me.pararhotpic.TabIndex = 80
        Me.pararhotpic.TabStop = False
        '
        'pararpic
        '
        Me.pararpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.pararpic.Image = CType(resources.GetObject("pararpic.Image"), System.Drawing.Image)
        Me.pararpic.Location = New System.Drawing.Point(624, 80)
        Me.pararpic.Name = "pararpic"
        Me.pararpic.Size = New System.Drawing.Size(111, 27)
        Me.pararpic.TabIndex = 81
        Me.pararpic.TabStop = False
        '
        'probhotpic
        '
        Me.probhotpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.probhotpic.Image = CType(resources.GetObject("probhotpic.Image"), System.Drawing.Image)
        Me.probhotpic.Location = New System.Drawing.Point(624, 48)
        Me.probhotpic.Name = "probhotpic"
        Me.probhotpic.Size = New System.Drawing.Size(111, 27)
        Me.probhotpic.TabIndex = 82
        Me.probhotpic.TabStop = False
        '
        'probpic
        '
        Me.probpic.Cursor = System.Windows.Forms.Cursors.Default
        Me.probpic.Image = CType(resources.GetObject("probpic.Image"), System.Drawing.Image)
        Me.probpic.Location = New System.Drawing.Point(624, 16)
        Me.probpic.Name = "probpic"
        Me.probpic.Size = New System.Drawing.Size(111, 27)
        Me.probpic.TabIndex = 83
        Me.probpic.TabStop = False
        '
        'cipdetail
        '
        Me.cipdetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cipdetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cipdetail.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cipdetail.ForeColor = System.Drawing.Color.White
        Me.cipdetail.Location = New System.Drawing.Point(304, 264)
        Me.cipdetail.Name = "cipdetail"
        Me.cipdetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cipdetail.Size = New System.Drawing.Size(233, 15)
        Me.cipdetail.TabIndex = 58
        Me.cipdetail.Text = "Show Network Detail"
        '
        'opennet
        '
        Me.opennet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opennet.Cursor = System.Windows.Forms.Cursors.Default
        Me.opennet.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.opennet.ForeColor = System.Drawing.Color.White
        Me.opennet.Location = New System.Drawing.Point(304, 328)
        Me.opennet.Name = "opennet"
        Me.opennet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opennet.Size = New System.Drawing.Size(249, 17)
        Me.opennet.TabIndex = 57
        Me.opennet.Text = "Open Network Connections"
        '
        'ipconf
        '
        Me.ipconf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ipconf.Cursor = System.Windows.Forms.Cursors.Default
        Me.ipconf.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ipconf.ForeColor = System.Drawing.Color.White
        Me.ipconf.Location = New System.Drawing.Point(304, 311)
        Me.ipconf.Name = "ipconf"
        Me.ipconf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ipconf.Size = New System.Drawing.Size(249, 17)
        Me.ipconf.TabIndex = 56
        Me.ipconf.Text = "Show IP Configuration"
        '
        'speed
        '
        Me.speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.speed.Cursor = System.Windows.Forms.Cursors.Default
        Me.speed.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.speed.ForeColor = System.Drawing.Color.White
        Me.speed.Location = New System.Drawing.Point(304, 296)
        Me.speed.Name = "speed"
        Me.speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.speed.Size = New System.Drawing.Size(249, 17)
        Me.speed.TabIndex = 55
        Me.speed.Text = "Run Bandwidth Test"
        '
        'chklink
        '
        Me.chklink.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chklink.Cursor = System.Windows.Forms.Cursors.Default
        Me.chklink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chklink.ForeColor = System.Drawing.Color.Yellow
        Me.chklink.Location = New System.Drawing.Point(16, 128)
        Me.chklink.Name = "chklink"
        Me.chklink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chklink.Size = New System.Drawing.Size(153, 17)
        Me.chklink.TabIndex = 54
        Me.chklink.Text = "Wireless Link Quality"
        '
        'clink
        '
        Me.clink.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.clink.Cursor = System.Windows.Forms.Cursors.Default
        Me.clink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.clink.ForeColor = System.Drawing.Color.Yellow
        Me.clink.Location = New System.Drawing.Point(184, 128)
        Me.clink.Name = "clink"
        Me.clink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clink.Size = New System.Drawing.Size(73, 13)
        Me.clink.TabIndex = 53
        Me.clink.Text = "test"
        Me.clink.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cip
        '
        Me.cip.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cip.ForeColor = System.Drawing.Color.Yellow
        Me.cip.Location = New System.Drawing.Point(184, 32)
        Me.cip.Name = "cip"
        Me.cip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cip.Size = New System.Drawing.Size(73, 15)
        Me.cip.TabIndex = 52
        Me.cip.Text = "test"
        Me.cip.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkip
        '
        Me.chkip.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkip.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkip.ForeColor = System.Drawing.Color.Yellow
        Me.chkip.Location = New System.Drawing.Point(16, 32)
        Me.chkip.Name = "chkip"
        Me.chkip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkip.Size = New System.Drawing.Size(177, 17)
        Me.chkip.TabIndex = 51
        Me.chkip.Text = "Valid IP Address"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(280, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(277, 25)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Troubleshooting Tools"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.SystemColors.Window
        Me.Shape5.BackStyle = 1
        Me.Shape5.BorderColor = System.Drawing.Color.White
        Me.Shape5.BorderStyle = 0
        Me.Shape5.BorderWidth = 1
        Me.Shape5.Enabled = False
        Me.Shape5.FillColor = System.Drawing.Color.Black
        Me.Shape5.FillStyle = 1
        Me.Shape5.Location = New System.Drawing.Point(288, 312)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundPercent = 15
        Me.Shape5.Shape = 3
        Me.Shape5.Size = New System.Drawing.Size(9, 9)
        Me.Shape5.TabIndex = 84
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.SystemColors.Window
        Me.Shape4.BackStyle = 1
        Me.Shape4.BorderColor = System.Drawing.Color.White
        Me.Shape4.BorderStyle = 0
        Me.Shape4.BorderWidth = 1
        Me.Shape4.Enabled = False
        Me.Shape4.FillColor = System.Drawing.Color.Black
        Me.Shape4.FillStyle = 1
        Me.Shape4.Location = New System.Drawing.Point(288, 328)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundPercent = 15
        Me.Shape4.Shape = 3
        Me.Shape4.Size = New System.Drawing.Size(9, 9)
        Me.Shape4.TabIndex = 85
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.SystemColors.Window
        Me.Shape2.BackStyle = 1
        Me.Shape2.BorderColor = System.Drawing.Color.White
        Me.Shape2.BorderStyle = 0
        Me.Shape2.BorderWidth = 1
        Me.Shape2.Enabled = False
        Me.Shape2.FillColor = System.Drawing.Color.Black
        Me.Shape2.FillStyle = 1
        Me.Shape2.Location = New System.Drawing.Point(288, 296)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundPercent = 15
        Me.Shape2.Shape = 3
        Me.Shape2.Size = New System.Drawing.Size(9, 9)
        Me.Shape2.TabIndex = 86
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.SystemColors.Window
        Me.Shape1.BackStyle = 1
        Me.Shape1.BorderColor = System.Drawing.Color.White
        Me.Shape1.BorderStyle = 0
        Me.Shape1.BorderWidth = 1
        Me.Shape1.Enabled = False
        Me.Shape1.FillColor = System.Drawing.Color.Black
        Me.Shape1.FillStyle = 1
        Me.Shape1.Location = New System.Drawing.Point(288, 280)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundPercent = 15
        Me.Shape1.Shape = 3
        Me.Shape1.Size = New System.Drawing.Size(9, 9)
        Me.Shape1.TabIndex = 87
        '
        'lblRank
        '
        Me.lblRank.BackColor = System.Drawing.Color.Transparent
        Me.lblRank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRank.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRank.Location = New System.Drawing.Point(174, 200)
        Me.lblRank.Name = "lblRank"
        Me.lblRank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRank.Size = New System.Drawing.Size(73, 65)
        Me.lblRank.TabIndex = 33
        Me.lblRank.Text = "0%"
        Me.lblRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(277, 29)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Test Checklist"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(584, 464)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(60, 30)
        Me._Label1_0.TabIndex = 41
        Me._Label1_0.Text = "IP Address to ping"
        Me._Label1_0.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(16, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(41, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "recv"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(16, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "sent"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(16, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(49, 17)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "avg"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(137, 17)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Packets Statistic"
        '
        'rpack
        '
        Me.rpack.BackColor = System.Drawing.Color.Blue
        Me.rpack.Cursor = System.Windows.Forms.Cursors.Default
        Me.rpack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rpack.ForeColor = System.Drawing.Color.White
        Me.rpack.Location = New System.Drawing.Point(64, 232)
        Me.rpack.Name = "rpack"
        Me.rpack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rpack.Size = New System.Drawing.Size(57, 17)
        Me.rpack.TabIndex = 36
        Me.rpack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'spack
        '
        Me.spack.BackColor = System.Drawing.Color.Blue
        Me.spack.Cursor = System.Windows.Forms.Cursors.Default
        Me.spack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spack.ForeColor = System.Drawing.Color.White
        Me.spack.Location = New System.Drawing.Point(64, 216)
        Me.spack.Name = "spack"
        Me.spack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spack.Size = New System.Drawing.Size(57, 17)
        Me.spack.TabIndex = 35
        Me.spack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'avgtime
        '
        Me.avgtime.BackColor = System.Drawing.Color.Blue
        Me.avgtime.Cursor = System.Windows.Forms.Cursors.Default
        Me.avgtime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.avgtime.ForeColor = System.Drawing.Color.White
        Me.avgtime.Location = New System.Drawing.Point(64, 200)
        Me.avgtime.Name = "avgtime"
        Me.avgtime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.avgtime.Size = New System.Drawing.Size(57, 17)
        Me.avgtime.TabIndex = 34
        Me.avgtime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(280, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(277, 29)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Test Results"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chksign
        '
        Me.chksign.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chksign.Cursor = System.Windows.Forms.Cursors.Default
        Me.chksign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chksign.ForeColor = System.Drawing.Color.Yellow
        Me.chksign.Location = New System.Drawing.Point(16, 104)
        Me.chksign.Name = "chksign"
        Me.chksign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chksign.Size = New System.Drawing.Size(153, 17)
        Me.chksign.TabIndex = 8
        Me.chksign.Text = "Sign-In Status"
        '
        'csign
        '
        Me.csign.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.csign.Cursor = System.Windows.Forms.Cursors.Default
        Me.csign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.csign.ForeColor = System.Drawing.Color.Yellow
        Me.csign.Location = New System.Drawing.Point(184, 104)
        Me.csign.Name = "csign"
        Me.csign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.csign.Size = New System.Drawing.Size(73, 13)
        Me.csign.TabIndex = 7
        Me.csign.Text = "test"
        Me.csign.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cinet
        '
        Me.cinet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cinet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cinet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cinet.ForeColor = System.Drawing.Color.Yellow
        Me.cinet.Location = New System.Drawing.Point(184, 56)
        Me.cinet.Name = "cinet"
        Me.cinet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cinet.Size = New System.Drawing.Size(73, 13)
        Me.cinet.TabIndex = 6
        Me.cinet.Text = "test"
        Me.cinet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cazul
        '
        Me.cazul.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cazul.Cursor = System.Windows.Forms.Cursors.Default
        Me.cazul.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cazul.ForeColor = System.Drawing.Color.Yellow
        Me.cazul.Location = New System.Drawing.Point(184, 80)
        Me.cazul.Name = "cazul"
        Me.cazul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cazul.Size = New System.Drawing.Size(73, 13)
        Me.cazul.TabIndex = 5
        Me.cazul.Text = "test"
        Me.cazul.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkinet
        '
        Me.chkinet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkinet.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkinet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkinet.ForeColor = System.Drawing.Color.Yellow
        Me.chkinet.Location = New System.Drawing.Point(16, 56)
        Me.chkinet.Name = "chkinet"
        Me.chkinet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkinet.Size = New System.Drawing.Size(177, 17)
        Me.chkinet.TabIndex = 4
        Me.chkinet.Text = "Internet Connectivity"
        '
        'chkazul
        '
        Me.chkazul.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkazul.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkazul.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkazul.ForeColor = System.Drawing.Color.Yellow
        Me.chkazul.Location = New System.Drawing.Point(16, 80)
        Me.chkazul.Name = "chkazul"
        Me.chkazul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkazul.Size = New System.Drawing.Size(169, 17)
        Me.chkazul.TabIndex = 3
        Me.chkazul.Text = "Quaberix Conn"
        '
        'PingChart
        '
        Me.PingChart.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea1.AxisX.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisX.MaximumAutoSize = 90.0!
        ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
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
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.Name = "ChartArea1"
        Me.PingChart.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.PingChart.Legends.Add(Legend1)
        Me.PingChart.Location = New System.Drawing.Point(-9, 7)
        Me.PingChart.Name = "PingChart"
        Me.PingChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.PingChart.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Yellow}
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.PingChart.Series.Add(Series1)
        Me.PingChart.Size = New System.Drawing.Size(279, 138)
        Me.PingChart.TabIndex = 98
        Me.PingChart.Text = "Chart1"
        Me.PingChart.Visible = False
        '
        'chkMute
        '
        Me.chkMute.AutoSize = True
        Me.chkMute.ForeColor = System.Drawing.Color.White
        Me.chkMute.Location = New System.Drawing.Point(13, 395)
        Me.chkMute.Name = "chkMute"
        Me.chkMute.Size = New System.Drawing.Size(86, 17)
        Me.chkMute.TabIndex = 99
        Me.chkMute.Text = "Toggle Mute"
        Me.chkMute.UseVisualStyleBackColor = True
        '
        'teststart
        '
        Me.teststart.Image = CType(resources.GetObject("teststart.Image"), System.Drawing.Image)
        Me.teststart.Location = New System.Drawing.Point(19, 156)
        Me.teststart.Name = "teststart"
        Me.teststart.Size = New System.Drawing.Size(73, 25)
        Me.teststart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.teststart.TabIndex = 100
        Me.teststart.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(32, 660)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(111, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'rstLbl
        '
        Me.rstLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.rstLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rstLbl.ForeColor = System.Drawing.Color.Yellow
        Me.rstLbl.Location = New System.Drawing.Point(106, 155)
        Me.rstLbl.Name = "rstLbl"
        Me.rstLbl.Size = New System.Drawing.Size(47, 26)
        Me.rstLbl.TabIndex = 102
        Me.rstLbl.Text = "Reset Chart"
        Me.rstLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Formtest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(564, 420)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.teststart)
        Me.Controls.Add(Me.PingChart)
        Me.Controls.Add(Me.chkMute)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.testagain)
        Me.Controls.Add(Me.testagainhot)
        Me.Controls.Add(Me.teststarthot)
        Me.Controls.Add(Me.teststophot)
        Me.Controls.Add(Me.donehot)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me._optStartStop_1)
        Me.Controls.Add(Me._optStartStop_0)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.teststop)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.decidor)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.donebutt)
        Me.Controls.Add(Me.teststopLBL)
        Me.Controls.Add(Me.teststartLBL)
        Me.Controls.Add(Me.Shape9)
        Me.Controls.Add(Me.bestchan)
        Me.Controls.Add(Me.jittpack)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Shape6)
        Me.Controls.Add(Me.misspack)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pararhotpic)
        Me.Controls.Add(Me.pararpic)
        Me.Controls.Add(Me.probhotpic)
        Me.Controls.Add(Me.probpic)
        Me.Controls.Add(Me.cipdetail)
        Me.Controls.Add(Me.opennet)
        Me.Controls.Add(Me.ipconf)
        Me.Controls.Add(Me.speed)
        Me.Controls.Add(Me.chklink)
        Me.Controls.Add(Me.clink)
        Me.Controls.Add(Me.cip)
        Me.Controls.Add(Me.chkip)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Shape5)
        Me.Controls.Add(Me.Shape4)
        Me.Controls.Add(Me.Shape2)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.rpack)
        Me.Controls.Add(Me.spack)
        Me.Controls.Add(Me.avgtime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chksign)
        Me.Controls.Add(Me.csign)
        Me.Controls.Add(Me.cinet)
        Me.Controls.Add(Me.cazul)
        Me.Controls.Add(Me.chkinet)
        Me.Controls.Add(Me.chkazul)
        Me.Controls.Add(Me.lblRank)
        Me.Controls.Add(Me.rstLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formtest"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Test details"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.testagain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.testagainhot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teststarthot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teststophot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.donehot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teststop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.donebutt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pararhotpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pararpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.probhotpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.probpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listBoxComboBoxHelper1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PingChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teststart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
