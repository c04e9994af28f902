' Holds the main form's fields and a single shared default instance. The DefInstance getter builds
' a new Form1 whenever none is stored or the stored one is disposed. The constructor cooperates:
' it registers itself as the default when built through that getter or when Form1 is the program's
' start-up type. Because closing the form disposes it, the next DefInstance read after a close
' produces a fresh form. The form also keeps two event-raising web clients, a fixed-size ping
' history, a chart series and WithEvents references to its menus and controls.
Option Strict Off
Option Explicit On

Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Net
Imports System
Imports System.Diagnostics
Imports VB6 = Microsoft.VisualBasic.Compatibility


Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Both web clients are declared WithEvents, so their events can be bound with Handles clauses;
    ''' each is created together with the form.
    ''' </summary>
    Private WithEvents WC1 As New System.Net.WebClient
    Private WithEvents WC2 As New System.Net.WebClient
    Private IP_ADDRESS As String = "" ' IP address to be pinged
    Private offbannerlink As String = "", ProvDefault As String = ""
    ' ping storage
    Dim RecentPings(PING_HIST_SAMPLESIZE - 1) As Integer  ' Last up to X values, with -999 indicating no contact, 0 no data (yet)

    ''' <summary>
    ''' A charting Series object created with the form, from the DataVisualization charting library.
    ''' </summary>
    Private s As New System.Windows.Forms.DataVisualization.Charting.Series

    Dim recentpublic As String = ""

    Public Shared Property DefInstance() As Form1
        Get
            ' A disposed form cannot be shown again, so a closed default instance is treated like
            ' a missing one and replaced.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' While this flag is set, New stores the new object as the default before
                ' InitializeComponent runs. The following assignment then stores that same object
                ' again.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            ' Any value is accepted. Storing Nothing makes the next Get build a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Only a constructor running while the slot is empty claims it. If a disposed form is
        ' still stored, New leaves it alone and the getter overwrites it instead.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the assembly has no entry point, which makes this
                ' test throw. The empty Catch then simply skips registration.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        ' isInitializingComponent is True only while InitializeComponent runs. If that call
        ' throws, the flag is never reset and stays True.
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
    End Sub

    Private Sub ReleaseResources(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Disposing on Closed is what lets DefInstance detect a closed form through IsDisposed.
        Me.Dispose(True)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container is released only on an explicit dispose. The base class handles
        ' its own resources in both cases.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' The menu items and separators are WithEvents, so their Click and other events can be bound
    ''' with Handles clauses in this class.
    ''' </summary>
    Public WithEvents siatmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bestchantmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents onctmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents rbttmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xxxxmnu As System.Windows.Forms.ToolStripSeparator
    Public WithEvents awmtmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xtlmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents anwtmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xntwmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents settmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pftmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents swftmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cfutmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents abtmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xoptmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents srchmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tnmmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents rtstmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents emnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mojemenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents siamnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bestchanmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sicmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents oncmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents rbtmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xxmnu As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tfmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents awmmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents anwmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents unpmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents xsgmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents setmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pfmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents swfmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cfumnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents abmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents setmnu11 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents rstmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents exmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents optmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' The text boxes, check box and picture boxes are also WithEvents, so their input and click
    ''' events can be handled the same way.
    ''' </summary>
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents localsrch As System.Windows.Forms.CheckBox
    Public WithEvents srchbutthot As System.Windows.Forms.PictureBox
    Public WithEvents lblSecret As System.Windows.Forms.PictureBox
    Public WithEvents googletxt As System.Windows.Forms.TextBox
    Public WithEvents srchbutt As System.Windows.Forms.PictureBox
    Public WithEvents Picture5 As System.Windows.Forms.PictureBox
End Class
