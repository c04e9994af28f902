Imports System.Windows.Forms.DataVisualization.Charting

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Formtest
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared, so one value serves every instance of the form for the life of the process.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Formtest
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents cipdetail As System.Windows.Forms.Label
    Friend WithEvents opennet As System.Windows.Forms.Label
    Friend WithEvents ipconf As System.Windows.Forms.Label
    Friend WithEvents speed As System.Windows.Forms.Label
    Friend WithEvents chklink As System.Windows.Forms.Label
    Friend WithEvents clink As System.Windows.Forms.Label
    Friend WithEvents cip As System.Windows.Forms.Label
    Friend WithEvents chkip As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Shape5 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape4 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape2 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape1 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents lblRank As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rpack As System.Windows.Forms.Label
    Friend WithEvents spack As System.Windows.Forms.Label
    Friend WithEvents avgtime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chksign As System.Windows.Forms.Label
    Friend WithEvents csign As System.Windows.Forms.Label
    Friend WithEvents cinet As System.Windows.Forms.Label
    Friend WithEvents cazul As System.Windows.Forms.Label
    Friend WithEvents chkinet As System.Windows.Forms.Label
    Friend WithEvents chkazul As System.Windows.Forms.Label
    Private listBoxHelper1 As Artinsoft.VB6.Gui.ListBoxHelper
    Private listBoxComboBoxHelper1 As Artinsoft.VB6.Gui.ListControlHelper
    Friend WithEvents Shape77 As System.Windows.Forms.Label
    Friend WithEvents PingChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chkMute As System.Windows.Forms.CheckBox
    Friend WithEvents teststart As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rstLbl As System.Windows.Forms.Label

    Const PING_HIST_SAMPLESIZE = 15
    ''' <summary>
    ''' 900 seconds is 15 minutes.
    ''' </summary>
    Const AUTOSHUTOFF_SECONDS = 900
    ''' <summary>
    ''' Class-level Dim fields are Private, and each starts at zero or False for every new instance
    ''' of the form.
    ''' </summary>
    Dim changing As Boolean
    Dim avtime As Integer 'average time
    Dim avcount As Integer 'temporary count
    Dim sentcount As Integer 'Number of ping sent
    Dim jitter As Integer 'Jitter
    Dim jittprev As Integer 'Jitter 'previous
    Dim pingcurr As Integer 'For jitter
    Dim pingprev As Integer 'For jitter "previous ping time"

    ''' <summary>
    ''' The mute command code (8) goes in the high word of lParam: 8 &lt;&lt; 16 = &amp;H80000, with
    ''' the low word left at zero.
    ''' </summary>
    Private Const APPCOMMAND_VOLUME_MUTE As Integer = &H80000
    ''' <summary>
    ''' A window that does not handle WM_APPCOMMAND passes it up to the shell, which acts on it.
    ''' Mute is a toggle, so sending it twice restores the earlier state.
    ''' </summary>
    Private Const WM_APPCOMMAND As Integer = &H319

    ''' <summary>
    ''' Every parameter is IntPtr, so no string marshalling applies and the W suffix only picks the
    ''' export by name. The call is synchronous and does not return until the target window has
    ''' handled the message.
    ''' </summary>
    Public Declare Function SendMessageW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private NextPing As Integer
    Private StopTime As Date

    Private isInitializingComponent As Boolean


    Public Sub InitializeoptStartStop()
        Me.optStartStop(1) = _optStartStop_1
        Me.optStartStop(0) = _optStartStop_0
    End Sub

    Public Sub InitializeText3()
        Me.Text3(5) = _Text3_5
        Me.Text3(4) = _Text3_4
        Me.Text3(3) = _Text3_3
        Me.Text3(2) = _Text3_2
        Me.Text3(1) = _Text3_1
        Me.Text3(0) = _Text3_0
    End Sub

    Public Sub InitializeLabel1()
        Me.Label1(7) = _Label1_7
        Me.Label1(6) = _Label1_6
        Me.Label1(5) = _Label1_5
        Me.Label1(4) = _Label1_4
        Me.Label1(3) = _Label1_3
        Me.Label1(2) = _Label1_2
        Me.Label1(1) = _Label1_1
        Me.Label1(0) = _Label1_0
    End Sub

    ''' <summary>The short sound of each answered ping, by which a wireless antenna is aimed.</summary>
    Public Shared Sub MakeABeep()
        Pinger2012PInvoke.SafeNative.winmm.apisndPlaySound("SystemDefault", 1)
    End Sub
End Class
