' Declares part of the main form: its designer-created controls, a set of state fields, and a
' native SendMessageW import with the Windows message constants needed to send a volume-mute app
' command. Option Strict Off permits late binding and implicit narrowing conversions throughout
' the class.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Net 'Brings net utilities to Pinging
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared, so a single Form1 reference is held for the whole application rather than one per
	''' instance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents tray As System.Windows.Forms.NotifyIcon
    Friend WithEvents Ctx_tray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpeedtestLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Tadresa As System.Windows.Forms.TextBox
    Friend WithEvents PingChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents teststart As System.Windows.Forms.PictureBox
    Friend WithEvents grTimeFrame As System.Windows.Forms.Label
    Friend WithEvents grAdvanced As System.Windows.Forms.Label
    Friend WithEvents grSave As System.Windows.Forms.Label
    Friend WithEvents grReset As System.Windows.Forms.Label
    Friend WithEvents grMute As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PingTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

	Dim InTray As Boolean
    Dim EasterEggCount As Integer
    Dim NextPing As Integer
    Dim NextPingo As Integer
    Dim StopTime As DateTime
    Dim pingcurr As Integer
    Dim pingprev As Integer
	Const PING_HIST_SAMPLESIZE As Integer = 15
	''' <summary>
	''' The command code 8 is shifted into the high word of lParam (8 &lt;&lt; 16 = &amp;H80000),
	''' which is the layout WM_APPCOMMAND expects.
	''' </summary>
	Const APPCOMMAND_VOLUME_MUTE As Integer = &H80000
    Const WM_APPCOMMAND As Integer = &H319

    Public prevstat As Integer
    Public StoredDate As DateTime
    Public StoredInterval As Long

    Private isInitializingComponent As Boolean

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
	''' <summary>
	''' The body stays empty because DllImport sends calls to user32's SendMessageW. ExactSpelling
	''' stops the runtime from trying A- or W-suffixed names, and SetLastError lets
	''' Marshal.GetLastWin32Error read the error code after a failed call.
	''' </summary>
	<DllImport("user32.dll", EntryPoint:="SendMessageW", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Public Shared Function SendMessageW(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
	End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
End Class
