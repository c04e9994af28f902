Friend Class frmchnllist
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As frmchnllist
	Private Shared m_InitializingDefInstance As Boolean
	Public Labelchl(13) As System.Windows.Forms.Label
	Public Labelrssi(6) As System.Windows.Forms.Label
	Public Labelssid(19) As System.Windows.Forms.Label
	Public parab(19) As Artinsoft.VB6.Gui.ShapeHelper

	Public Shared Property DefInstance() As frmchnllist
		Get
			' Closing disposes the form, so the next access builds a fresh instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmchnllist()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmchnllist)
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
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Initializeparab()
		InitializeLabelssid()
		InitializeLabelrssi()
		InitializeLabelchl()
	End Sub

	Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		Dispose(True)
	End Sub

	Public Sub Initializeparab()
		Me.parab(10) = _parab_10
		Me.parab(9) = _parab_9
		Me.parab(8) = _parab_8
		Me.parab(7) = _parab_7
		Me.parab(6) = _parab_6
		Me.parab(5) = _parab_5
		Me.parab(4) = _parab_4
		Me.parab(3) = _parab_3
		Me.parab(2) = _parab_2
		Me.parab(1) = _parab_1
		Me.parab(0) = _parab_0
		Me.parab(19) = _parab_19
		Me.parab(18) = _parab_18
		Me.parab(17) = _parab_17
		Me.parab(16) = _parab_16
		Me.parab(15) = _parab_15
		Me.parab(14) = _parab_14
		Me.parab(13) = _parab_13
		Me.parab(12) = _parab_12
		Me.parab(11) = _parab_11
	End Sub

	Public Sub InitializeLabelssid()
		Me.Labelssid(19) = _Labelssid_19
		Me.Labelssid(18) = _Labelssid_18
		Me.Labelssid(17) = _Labelssid_17
		Me.Labelssid(16) = _Labelssid_16
		Me.Labelssid(15) = _Labelssid_15
		Me.Labelssid(14) = _Labelssid_14
		Me.Labelssid(13) = _Labelssid_13
		Me.Labelssid(12) = _Labelssid_12
		Me.Labelssid(11) = _Labelssid_11
		Me.Labelssid(10) = _Labelssid_10
		Me.Labelssid(9) = _Labelssid_9
		Me.Labelssid(8) = _Labelssid_8
		Me.Labelssid(7) = _Labelssid_7
		Me.Labelssid(6) = _Labelssid_6
		Me.Labelssid(5) = _Labelssid_5
		Me.Labelssid(4) = _Labelssid_4
		Me.Labelssid(3) = _Labelssid_3
		Me.Labelssid(2) = _Labelssid_2
		Me.Labelssid(1) = _Labelssid_1
		Me.Labelssid(0) = _Labelssid_0
	End Sub

	Public Sub InitializeLabelrssi()
		Me.Labelrssi(6) = _Labelrssi_6
		Me.Labelrssi(5) = _Labelrssi_5
		Me.Labelrssi(4) = _Labelrssi_4
		Me.Labelrssi(3) = _Labelrssi_3
		Me.Labelrssi(2) = _Labelrssi_2
		Me.Labelrssi(1) = _Labelrssi_1
		Me.Labelrssi(0) = _Labelrssi_0
	End Sub

	Public Sub InitializeLabelchl()
		Me.Labelchl(13) = _Labelchl_13
		Me.Labelchl(12) = _Labelchl_12
		Me.Labelchl(11) = _Labelchl_11
		Me.Labelchl(10) = _Labelchl_10
		Me.Labelchl(9) = _Labelchl_9
		Me.Labelchl(8) = _Labelchl_8
		Me.Labelchl(7) = _Labelchl_7
		Me.Labelchl(6) = _Labelchl_6
		Me.Labelchl(5) = _Labelchl_5
		Me.Labelchl(4) = _Labelchl_4
		Me.Labelchl(3) = _Labelchl_3
		Me.Labelchl(2) = _Labelchl_2
		Me.Labelchl(1) = _Labelchl_1
		Me.Labelchl(0) = _Labelchl_0
	End Sub

	Private Sub autoscanChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles autoscanChk.CheckStateChanged
		TimerChnl.Enabled = (autoscanChk.CheckState = System.Windows.Forms.CheckState.Checked)
		
	End Sub
	
	Private Sub donebutt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donebutt.Click
		
		' Stopping the timer first keeps a tick from running LoadChan on the form that Close
		' disposes.
		TimerChnl.Enabled = False
		Me.Close()
		
	End Sub
	
	Private Sub donehot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donehot.Click
		donebutt_Click(donebutt, New System.EventArgs())
	End Sub
	
	Private Sub donebutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles donebutt.MouseMove
		donebutt.Visible = False
		donehot.Visible = True
		
	End Sub
	
	Private Sub Label3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
		' Label3 lies under both pictures, so moving onto it restores the plain button.
		donebutt.Visible = True
		donehot.Visible = False
		
	End Sub
	
	Private Sub frmchnllist_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.BackColor = Color1
		LabelX.BackColor = Color1
		LabelY.BackColor = Color1
		Label3.BackColor = Color1
		Label6.BackColor = Color1
		Label7.BackColor = Color1
		Label8.BackColor = Color1
		autoscanChk.BackColor = Color1
		LoadChan()
		If WirelessType = "wifi" Or ListView1.Items.Count > 0 Then
			
            'this is for RSSI
            Label1.Text = " RSSI [dBm]"

            For i As Integer = 1 To 14
                Labelchl(i - 1).Top = MyTwipsToPixelsY(4500)
                Labelchl(i - 1).Width = MyTwipsToPixelsX(500)
                Labelchl(i - 1).Left = MyTwipsToPixelsX(((i - 1) * 500) + 840)

                Labelchl(i - 1).Text = CStr(i)
            Next i
            For i As Integer = 0 To 6
                Labelrssi(i).Top = MyTwipsToPixelsY(i * 650 + 360)
                Labelrssi(i).Left = MyTwipsToPixelsX(360)
                Labelrssi(i).Height = MyTwipsToPixelsY(650)
                Labelrssi(i).Text = CStr(-35 - (i * 10))

            Next i
            TimerChnl.Enabled = True

            Label8.Text = "Note:  To identify the best channel for your WiFi router, make sure to unplug it prior to running this test."
        Else
            Label7.Text = "No WiFi networks detected at the moment."
            autoscanChk.Visible = False
            Label1.Visible = False
            Label4.Visible = False
            Label5.Visible = False
            Label8.Visible = False
            Line1.Visible = False
            Line2.Visible = False
            ListView1.Visible = False

        End If
	End Sub
	
	Public Sub LoadChan()
		Dim CE As Byte
		Dim n, atf, rssiV As Double
        Dim sn As String = ""
		Dim chl As String = ""
		Dim ssid As String = ""
		Dim rssi As String
		Dim ws As String
		Dim index As Integer
		
		Dim parV(30) As Integer ' rssi parabolic value at specific channel
		
		If IsWinVistaPlus() Then
			ws = VistaInRange
		Else
			ws = XPInRange()
		End If
		
		' Environment.NewLine is turned into a Char here, so only its first character splits the
		' text. Later lines keep a leading line feed, which the Trim calls below remove.
		Dim larr As String() = ws.Split(New Char() {Environment.NewLine})
		
		If larr.GetUpperBound(0) > 0 Then
			n = 0
			CE = 1
			' Starts at 1 because each "BSSID 1" line needs the SSID line above it and the signal
			' and channel lines two below it.
			For i As Integer = 1 To larr.GetUpperBound(0)
				If larr(i).IndexOf("BSSID 1") >= 0 Then
					ssid = larr(i - 1).Trim
					' index is the position after the first ": " and Mid starts just past it: "Name
					' : abc" gives "abc", and an SSID containing ": " is kept whole. Without ": "
					' only the first character is dropped.
					index = ssid.IndexOf(": ") + 1
					ssid = Mid(ssid, index + 2)
					
					sn = larr(i).Trim
                    index = sn.LastIndexOf(": ") + 1
                    sn = Mid(sn, index + 2)
					
					rssi = larr(i + 1).Trim
					index = rssi.LastIndexOf(": ") + 1
					rssi = Mid(rssi, index + 2)
					
					chl = larr(i + 2).Trim
					index = chl.LastIndexOf(": ") + 1
					chl = Mid(chl, index + 2)
					
                    ' Drops the last character before Val. An empty value makes Left fail on
                    ' length -1.
                    rssi = Microsoft.VisualBasic.Left(rssi, rssi.Length - 1)
					' Maps quality 0 to 100 onto -95 to -35 dBm. 100 gives -35, 50 gives -65 and 0
					' gives -95, which matches the axis labels.
					rssiV = -95 + (0.6 * Val(rssi)) ' this is to convert the "quality" percentage number provided by netsh to require -95dBm = zero, and -50dmb = 100% hence, we read -45dbm for 100% quality  per microsoft tech, 50% = -70dBm
					
					' Rows are cleared once a network is parsed; a scan that finds none clears them
					' after the loop.
					If CE = 1 Then
						ListView1.Items.Clear()
						CE = 0 ' first time to clear items in the listview
					End If
					
					If Val(chl) < 15 And (n < 20) Then
						
						ListView1.Items.Add(sn.ToUpper())
						ListView1.Items.Item(CInt(n)).SubItems.Add(ssid)
						
						ListView1.Items(CInt(n)).SubItems.Add(chl)
                        ListView1.Items.Item(CInt(n)).SubItems.Add(CStr(rssiV) & "dBm")
                        
						' Labelssid still holds the previous scan here, so a network the user hid
						' stays unchecked after a refresh. It is read before Checked is set, because
						' setting it raises ItemCheck, which shows row n's curve and label.
						Dim hidden As Boolean = False
						For k As Double = 0 To 19
							If Labelssid(k).Text = ssid And Not Labelssid(k).Visible Then hidden = True 'exclude the checked option for SSDIs which are currently invisible.
						Next k
						
						'only add checkzero for the first 20 networks.  any more than 20 networks at any given single channel isn't efficiently handled by the system
						If n < 20 Then
							ListView1.Items.Item(CInt(n)).Checked = Not hidden
						End If
						
						' The +10 offset keeps channel minus 2 inside parV, so channels 1, 6 and
						' 11 sit at 11, 16 and 21. Quality 80 on channel 6 adds 80 to parV(16), 56
						' to 15 and 17, and 24 to 14 and 18. Sums are rounded to Integer.
						parV(Val(chl) + 10) += Val(rssi)
						parV(Val(chl) - 1 + 10) += 0.7 * Val(rssi)
						parV(Val(chl) + 1 + 10) += 0.7 * Val(rssi)
						parV(Val(chl) - 2 + 10) += 0.3 * Val(rssi)
						parV(Val(chl) + 2 + 10) += 0.3 * Val(rssi)
					End If
					' load ssid and rssi data
					
					If Val(chl) < 15 And n < 20 Then ' only allow a max range of 15 channels and 20 networks at any given channel to be graphed.
						' Height in twips is 78 per quality point plus up to 199 at random, so
						' quality 80 gives 6240 to 6439.
						atf = 78 * Val(rssi) + Int(Rnd() * 200)
						parab(CInt(n)).Height = MyTwipsToPixelsY(CInt(atf))
						parab(CInt(n)).Width = MyTwipsToPixelsX(2500)
                        ' Puts the shape's vertical centre at 4440 twips.
                        parab(CInt(n)).Top = MyTwipsToPixelsY(CInt(4440 + Math.Floor(-atf / 2)))
                        ' Width 2500 spans five channels of 500 twips each. Channel 6 gives left
                        ' 2340 and centre 3590, which is the centre of channel label 6.
                        parab(CInt(n)).Left = MyTwipsToPixelsX(CInt(-160 + 500 * (Val(chl) - 1)))
                        
                        Labelssid(CInt(n)).Text = ssid
                        Labelssid(CInt(n)).Top = parab(CInt(n)).Top - MyTwipsToPixelsY(260)
                        Labelssid(CInt(n)).Left = parab(CInt(n)).Left
                        Labelssid(CInt(n)).Width = parab(CInt(n)).Width
                        Labelssid(CInt(n)).ForeColor = parab(CInt(n)).BorderColor
                        Labelssid(CInt(n)).BackColor = System.Drawing.Color.White
                        If ListView1.Items(CInt(n)).Checked = True Then
                            parab(CInt(n)).Visible = True
                            Labelssid(CInt(n)).Visible = True
                        Else
                            parab(CInt(n)).Visible = False
                            Labelssid(CInt(n)).Visible = False
                        End If
                    End If
                    ' Row n, parab(n) and Labelssid(n) describe the same network while n is below
                    ' 20. n still counts networks past 20, but they get no row.
                    If Val(chl) < 15 Then n = n + 1 'one network for each parabollicarea
                End If
			Next i
		End If
		' Rows, curves and labels left from an earlier scan that found more networks go. An
		' emptied label no longer marks its network as hidden by the user.
		If n = 0 Then ListView1.Items.Clear()
		For k As Integer = n To 19
			parab(k).Visible = False
			Labelssid(k).Visible = False
			Labelssid(k).Text = ""
		Next k
		' to check for best channel
		If parV(16) <= parV(11) And parV(16) <= parV(21) Then Label7.Text = "Your best channel = 6"
		' The tests run in turn and a later match overwrites an earlier one, so ties favour 11,
		' then 1. With no networks every sum is zero and channel 11 is shown.
		If parV(11) <= parV(16) And parV(11) <= parV(21) Then Label7.Text = "Your best channel = 1"
		If parV(21) <= parV(16) And parV(21) <= parV(11) Then Label7.Text = "Your best channel = 11"
		
	End Sub
	
	Private Sub ListView1_ItemCheck(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
		If eventArgs.NewValue = System.Windows.Forms.CheckState.Checked Then
			' Row index is used as the curve index, which holds because both are filled at
			' position n.
			parab(eventArgs.Index).Visible = True
			Labelssid(eventArgs.Index).Visible = True
		Else
			parab(eventArgs.Index).Visible = False
			Labelssid(eventArgs.Index).Visible = False
		End If
	End Sub
	
	Private Sub TimerChnl_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerChnl.Tick
		LoadChan()
		Me.Refresh()
		
	End Sub
	
	Private Sub frmchnllist_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		
	End Sub
	
    Private Function MyTwipsToPixelsX(ByVal twips As Integer) As Integer
        Dim MyGraphics As System.Drawing.Graphics = Me.CreateGraphics()
        ' There are 1440 twips per inch, so at 96 DPI 500 twips is 33 pixels.
        MyTwipsToPixelsX = CInt(twips * MyGraphics.DpiX / 1440)
        MyGraphics.Dispose()
    End Function
    Private Function MyTwipsToPixelsY(ByVal twips As Integer) As Integer
        Dim MyGraphics As System.Drawing.Graphics
        MyGraphics = Me.CreateGraphics()
        MyTwipsToPixelsY = CInt(twips * MyGraphics.DpiY / 1440)
        MyGraphics.Dispose()
    End Function

End Class
