Partial Class Formtest
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As Formtest
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Formtest()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Formtest)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
		InitializeoptStartStop()
		InitializeText3()
		InitializeLabel1()
	End Sub
	Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Dispose(True)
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
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents testagain As System.Windows.Forms.PictureBox
	Public WithEvents testagainhot As System.Windows.Forms.PictureBox
	Public WithEvents teststarthot As System.Windows.Forms.PictureBox
	Public WithEvents teststophot As System.Windows.Forms.PictureBox
	Public WithEvents donehot As System.Windows.Forms.PictureBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents tmrSSID As System.Windows.Forms.Timer
    Private WithEvents _optStartStop_1 As System.Windows.Forms.RadioButton
    Private WithEvents _optStartStop_0 As System.Windows.Forms.RadioButton
    Public optStartStop(1) As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents teststop As System.Windows.Forms.PictureBox
	Public WithEvents tmrMaxRun As System.Windows.Forms.Timer
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents tmrPing As System.Windows.Forms.Timer
	Public WithEvents Text4 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_5 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_4 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_3 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_2 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_1 As System.Windows.Forms.TextBox
    Private WithEvents _Text3_0 As System.Windows.Forms.TextBox
    Public Text3(5) As System.Windows.Forms.TextBox
    Private WithEvents _Label1_7 As System.Windows.Forms.Label
    Private WithEvents _Label1_6 As System.Windows.Forms.Label
    Private WithEvents _Label1_5 As System.Windows.Forms.Label
    Private WithEvents _Label1_4 As System.Windows.Forms.Label
    Private WithEvents _Label1_3 As System.Windows.Forms.Label
    Private WithEvents _Label1_2 As System.Windows.Forms.Label
    Private WithEvents _Label1_1 As System.Windows.Forms.Label
    Public Label1(7) As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents decidor As System.Windows.Forms.TextBox
	Public WithEvents tmrtest As System.Windows.Forms.Timer
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Private s As New System.Windows.Forms.DataVisualization.Charting.Series
	Private RecentPings(PING_HIST_SAMPLESIZE - 1) As Integer
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents barr100 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents barr80 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents barr60 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents barr40 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents barr20 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents lblStrength As System.Windows.Forms.Label
	Public WithEvents lblSSID As System.Windows.Forms.Label
	Public WithEvents sumar As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents donebutt As System.Windows.Forms.PictureBox
	Public WithEvents teststopLBL As System.Windows.Forms.Label
	Public WithEvents teststartLBL As System.Windows.Forms.Label
	Public WithEvents Shape9 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents bestchan As System.Windows.Forms.Label
	Public WithEvents jittpack As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Shape6 As Artinsoft.VB6.Gui.ShapeHelper
	Public WithEvents misspack As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents pararhotpic As Windows.Forms.PictureBox
	Public WithEvents pararpic As System.Windows.Forms.PictureBox
	Public WithEvents probhotpic As System.Windows.Forms.PictureBox
	Public WithEvents probpic As System.Windows.Forms.PictureBox
#End Region
End Class
