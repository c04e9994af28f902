' Handles the main window's clicks, hovers and timers: menu items, labels and tray clicks open
' modal dialogs or shell targets, and a running ping rank feeds a chart. teststart turns on
' tmrPing, whose ticks call SendTPing; it pings the address in Tadresa, shifts MinuteChart, sets
' its own next interval from the reply time, and passes a 0-255 score through AddPing's moving
' average before showing a colored percent. lblRank_Click stops the run and clears NextPingo so
' the next run reseeds RecentPings, and tmrMaxRun calls it once the time limit passes. Combo1
' chooses the address in Tadresa. The chart buttons redraw, save or reset MinuteChart and
' HourlyChart, choosing by grTimeFrame's text and teststart's visibility.
Option Strict Off
Option Explicit On
Imports Pinger2012PInvoke.SafeNative
Imports Pinger2012PInvoke.UnsafeNative.Structures
Imports System.Runtime.InteropServices
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    Sub sommnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Cancel is True when the status box is red, or when the autoping timer is running with an
        ' interval of exactly 7000 ms; IIf turns a stopped timer into 0 so its leftover interval
        ' cannot match. Either case only clears InitialRed and opens nothing.
        Dim Cancel As Boolean = (stat.BackColor.Equals(System.Drawing.Color.Red) Or (IIf(tmrAutoping.Enabled = False, 0, tmrAutoping.Interval) = 7000))
        If Cancel = True Then
            InitialRed = 0
            Exit Sub
        End If

        ' A white status box also opens nothing; any other color launches MainSignIn with the
        ' shell's default action for it.
        If stat.BackColor.Equals(System.Drawing.Color.White) = True Then
            Exit Sub
        End If
        shell32.ShellExecute(Me.Handle.ToInt32, "open", MainSignIn, Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub
	
	Private Sub tstnow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tstnow.Click
        ' tmrtest is switched on before ShowDialog because ShowDialog blocks until the test window
        ' closes; the main window is restored from the tray first so it is back on screen behind
        ' the dialog.
        Formtest.DefInstance.Picture1.Visible = True
		RestoreFromTray()
		Formtest.DefInstance.tmrtest.Enabled = True
        Formtest.DefInstance.ShowDialog()
	End Sub
	
	Private Sub tstnowm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tstnowm.Click
        ' Only one image of the pair is visible at a time, so the hover image's click is routed to
        ' the same handler as the normal one.
        tstnow_Click(tstnow, New System.EventArgs())
    End Sub
	
	Private Sub AddedBy_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AddedBy.MouseMove
		' Hovering underlines AddedBy; Citylbl_MouseMove sets it back to regular, so the underline
		' lasts until the pointer crosses that label.
		AddedBy.Font = New System.Drawing.Font(AddedBy.Font, System.Drawing.FontStyle.Underline)
	End Sub
	
	Private Sub testfixlbl_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles testfixlbl.MouseMove
		' Each of the five link labels has a handler like this one: the hovered label takes
		' ColorLink and the other four go white, so only one stays highlighted; Frame2_MouseMove
		' turns all five white when the pointer moves off them.
		testfixlbl.ForeColor = ColorLink
		bestchan.ForeColor = System.Drawing.Color.White
		netinfoLbl.ForeColor = System.Drawing.Color.White
		aimLbl.ForeColor = System.Drawing.Color.White
		bandtest.ForeColor = System.Drawing.Color.White
	End Sub
	
	Private Sub aimLbl_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles aimLbl.MouseMove
		testfixlbl.ForeColor = System.Drawing.Color.White
		bestchan.ForeColor = System.Drawing.Color.White
		netinfoLbl.ForeColor = System.Drawing.Color.White
		aimLbl.ForeColor = ColorLink
		bandtest.ForeColor = System.Drawing.Color.White
	End Sub
	
	Private Sub bestchan_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles bestchan.MouseMove
		testfixlbl.ForeColor = System.Drawing.Color.White
		bestchan.ForeColor = ColorLink
		netinfoLbl.ForeColor = System.Drawing.Color.White
		aimLbl.ForeColor = System.Drawing.Color.White
		bandtest.ForeColor = System.Drawing.Color.White
	End Sub
	
	Private Sub bandtest_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles bandtest.MouseMove
		testfixlbl.ForeColor = System.Drawing.Color.White
        bandtest.ForeColor = ColorLink
		bestchan.ForeColor = System.Drawing.Color.White
		netinfoLbl.ForeColor = System.Drawing.Color.White
		aimLbl.ForeColor = System.Drawing.Color.White
	End Sub
	
	Private Sub Citylbl_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Citylbl.MouseMove
		AddedBy.Font = New System.Drawing.Font(AddedBy.Font, System.Drawing.FontStyle.Regular)
	End Sub
	
	Private Sub Picture5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture5.MouseMove
		' Search, sign-in and test buttons each have a normal and a hot image in one place;
		' hovering the normal one swaps their visibility, and moving over the surrounding Picture5
		' or Frame3 swaps them back.
		srchbutt.Visible = True
		srchbutthot.Visible = False
	End Sub
	
	Private Sub srchbutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles srchbutt.MouseMove
		srchbutt.Visible = False
		srchbutthot.Visible = True
	End Sub
	
	Private Sub netinfoLbl_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles netinfoLbl.MouseMove
		testfixlbl.ForeColor = System.Drawing.Color.White
        bestchan.ForeColor = System.Drawing.Color.White
        aimLbl.ForeColor = System.Drawing.Color.White
        bandtest.ForeColor = System.Drawing.Color.White
        netinfoLbl.ForeColor = ColorLink
	End Sub
	
	Private Sub signinbutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles signinbutt.MouseMove
		signinbutt.Visible = False
		signinmbutt.Visible = True
	End Sub
	
	Private Sub tstnow_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles tstnow.MouseMove
		tstnow.Visible = False
		tstnowm.Visible = True
	End Sub
	
	Private Sub netranklbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles netranklbl.Click
        frmNetRank.DefInstance.ShowDialog()
    End Sub
	
	Private Sub nstatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nstatus.Click
		
	End Sub
	
	Private Sub Frame3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame3.Enter
		
	End Sub
	
	Private Sub Frame2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Frame2.MouseMove
		testfixlbl.ForeColor = System.Drawing.Color.White
        bestchan.ForeColor = System.Drawing.Color.White
        netinfoLbl.ForeColor = System.Drawing.Color.White
        aimLbl.ForeColor = System.Drawing.Color.White
        bandtest.ForeColor = System.Drawing.Color.White
	End Sub
	
	Private Sub Frame3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Frame3.MouseMove
		signinbutt.Visible = True
		signinmbutt.Visible = False
		tstnow.Visible = True
		tstnowm.Visible = False
	End Sub
	
	Private Sub AdImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdImg.Click
		shell32.ShellExecute(Me.Handle.ToInt32, "open", BannUrl, Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
	End Sub
	
	Private Sub tray_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tray.MouseClick
		' Only a left click restores the window; other buttons do nothing here.
		If e.Button = System.Windows.Forms.MouseButtons.Left Then
			RestoreFromTray()
		End If
	End Sub
	
	Private Sub donmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles donmnu.Click
        frmDonate.ShowDialog()
	End Sub
	
	Private Sub SpeedtestLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SpeedtestLink.LinkClicked
        Shell32.ShellExecute(Me.Handle.ToInt32, "open", "http://www.syberex.com/portal/wizlinks.php?q=speed", Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
	End Sub
	
	Private Sub testfixlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testfixlbl.Click
        tstnow_Click(tstnow, New System.EventArgs())
    End Sub
	
	Private Sub teststart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teststart.Click
        ' Starting the test only turns tmrPing on; the first tick calls SendTPing, which from then
        ' on sets the interval itself.
        If tmrPing.Enabled = False Then
            tmrPing.Enabled = True
        End If
        teststart.Visible = False
        teststart.Enabled = False
        lblRank.Enabled = False
        ' Sleep blocks the UI thread for 555 ms while lblRank is disabled, then lblRank is enabled
        ' again as the stop control.
        kernel32.Sleep(555)
        lblRank.Enabled = True
    End Sub

    Private Sub lblRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRank.Click
        ' Stops pinging and puts the panel back to its idle state: rank shown as 0% with no color
        ' and the start button visible.
        teststart.Enabled = False
        lblRank.Enabled = False
        If tmrPing.Enabled = True Then
            tmrPing.Enabled = False
        End If
        lblRank.Text = "0%"
        lblRank.BackColor = System.Drawing.Color.Transparent
        ' Setting NextPingo to 0 makes the next AddPing call seed the whole history with its first
        ' sample instead of averaging with this run's old values.
        NextPingo = 0
        teststart.Visible = True
        teststart.Enabled = False
        lblRank.Enabled = False
        ' Both controls stay disabled during the 555 ms pause; only teststart is enabled
        ' afterwards, and the chart switches to the hourly view.
        kernel32.Sleep(555)
        teststart.Enabled = True
        UpdateHourChart()
    End Sub
	
	Private Sub tmrPing_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPing.Tick
        ' Each tick sends a single ping; SendTPing changes tmrPing.Interval itself, so the tick
        ' rate follows the measured reply times.
        SendTPing()

    End Sub

    Private Function AddPing(ByRef rank As Integer) As Integer
        ' Keeps a moving average of rank samples in RecentPings, a ring of PING_HIST_SAMPLESIZE
        ' slots addressed 1-based through NextPingo; rank is read but never changed despite ByRef.
        Dim tally As Integer
        '---start sampling---'
        If NextPingo = 0 Then
            ' The first sample after a reset fills every slot, so the average starts at that value
            ' rather than being pulled toward zero; NextPingo becomes 2, so the next write goes to
            ' RecentPings(1) and RecentPings(0) keeps the seed until the ring wraps.
            Dim i As Integer
            For i = 1 To PING_HIST_SAMPLESIZE
                RecentPings(i - 1) = rank
            Next i
            NextPingo = 2
            AddPing = rank
            Exit Function
        End If

        '--- normal function ---'
        'update the next sample '
        RecentPings(NextPingo - 1) = rank
        ' NextPingo counts 1 to PING_HIST_SAMPLESIZE and wraps back to 1, never 0, since 0 marks
        ' the seeding case.
        NextPingo += 1

        '--- return to zero when it gets to max count ---'
        If NextPingo > PING_HIST_SAMPLESIZE Then
            NextPingo = 1
        End If

        '---get the average of recent samples and return it ---'
        tally = 0
        Dim h As Integer
        ' Averages all slots, seeded ones included: if PING_HIST_SAMPLESIZE were 4 and the slots
        ' were seeded at 200, a new sample of 0 gives (200 + 0 + 200 + 200) / 4 = 150. Math.Round
        ' sends a .5 result to the even integer.
        For h = 1 To PING_HIST_SAMPLESIZE
            tally = tally + RecentPings(h - 1)
        Next h
        AddPing = Math.Round(tally / PING_HIST_SAMPLESIZE)

    End Function
    'send ping test
    Private Sub SendTPing()

        ' One ping round: start sockets, ping the address in Tadresa, turn the reply time into a
        ' 0-255 score, average it with AddPing, show it as a colored percent, then clean sockets
        ' up again.
        Dim echo As Icmp_Echo_Reply
        Dim i As Integer
        Dim Ping As Integer
        Dim x As Integer
        echo = Icmp_Echo_Reply.CreateInstance
        If SocketsInitialize() = True Then
            Ping = PingS(Tadresa.Text, PingCmdSize, echo)
            ' PingS returning 0 is treated as a reply whose round trip time is in echo; any other
            ' value takes the failure branch below.
            If Ping = 0 Then
                'handle timeout and decreasing speed
                If pingcurr = 5000 Then
                    pingcurr = echo.Roundtriptime
                End If
                pingprev = pingcurr
                pingcurr = echo.Roundtriptime

                ' MinuteChart holds 101 entries, 0 to 100; each reply shifts them one place toward
                ' 0, dropping the oldest, and stores the newest at 100.
                For i = 1 To 100
                    MinuteChart(i - 1) = MinuteChart(i)
                Next i
                MinuteChart(100) = pingcurr
                UpdateMinuteChart()

                ''set next ping attempt to 2 times actual ping output '
                If echo.Roundtriptime * 2 = 0 Then
                    tmrPing.Enabled = False
                Else
                    tmrPing.Interval = echo.Roundtriptime * 2
                    tmrPing.Enabled = True
                End If

                If IIf(tmrPing.Enabled = False, 0, tmrPing.Interval) < 377 Then
                    tmrPing.Interval = 377
                    tmrPing.Enabled = True
                End If

                If IIf(tmrPing.Enabled = False, 0, tmrPing.Interval) > 1000 Then
                    tmrPing.Interval = 1000
                    tmrPing.Enabled = True
                End If

                Formtest.MakeABeep()
                'record a sample for ranking; a reply slower than 400 ms counts as 0, like a lost one
                x = 255 - echo.Roundtriptime * 255 / 400
                If x < 0 Then x = 0
            Else
                ' A failed ping retries after one second and records a score of 0, pulling the
                ' average down like a very slow reply.
                tmrPing.Interval = 1000
                tmrPing.Enabled = True
                x = 0
            End If

            x = AddPing(x)

            'calibrate rank average.
            Dim dPercent As Decimal
            Dim iPercent As Integer
            ' The averaged score becomes a percent p and is raised by (100 - p) * p * 0.006, which
            ' leaves 0 and 100 unchanged and adds most in the middle: 50 becomes 65, and a score
            ' of 191 (74.9%) becomes 74.9 + 11.28, shown as 86.
            dPercent = CDec(x / 255 * 100)
            iPercent = Math.Round(dPercent + ((100 - dPercent) * dPercent * 0.006))
            ' Str puts a leading space before a positive number, so Trim is needed before the
            ' percent sign is added.
            lblRank.Text = Str(iPercent).Trim & "%"

            ' 80 and above shows lime, 65 to 79 yellow, anything lower red.
            Select Case iPercent
                Case Is >= 80
                    lblRank.BackColor = System.Drawing.Color.Lime
                Case Is >= 65
                    lblRank.BackColor = System.Drawing.Color.Yellow
                Case Else
                    lblRank.BackColor = System.Drawing.Color.Red
            End Select

            SocketsCleanup()
        Else
            ' When sockets cannot be started no ping is sent and the rank and chart stay as they
            ' were; SocketsCleanup runs only on the success branch.
            MessageBox.Show("Windows Sockets for 32 bit Windows environments is not successfully responding.", Application.ProductName)
            Exit Sub

        End If

    End Sub
	
	
	Public Sub CheckGateway()
		Dim gateway As String
		gateway = ""
		Tadresa.Text = "0.0.0.0"
        LocalGateways()
		For nn = 1 To addressCount
			gateway = gatewayip(nn)
			If gateway <> "0.0.0.0" And gateway <> "::" Then
				' Setting nn to addressCount makes this the last pass, so the first usable gateway
				' wins.
				nn = addressCount
				Tadresa.Text = gateway
			End If
		Next nn
	End Sub
	
	Friend Sub Combo1_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectionChangeCommitted
		' Picks the ping target for the chosen entry and writes it to Tadresa: entry 0 gives the
		' gateway, entry 1 a DNS server, later entries resolve the entry's text as a host name,
		' and the fixed list in tmpAddresses backs them up at index SelectedIndex + 1.
		Dim dnaddresses(20) As String
        Dim tmpAddresses(12) As String
        Dim inaddr As String
		Dim numaddr As Integer
		inaddr = ""
        Call CheckGateway() 'Get first ping device on device
        ' With no usable gateway the loopback address is used, so entry 0 still has something to
        ' ping.
        tmpAddresses(1) = Tadresa.Text
		If tmpAddresses(1) = "0.0.0.0" Then
			tmpAddresses(1) = "127.0.0.1"
		End If
        ' GetSetting reads the program's saved registry value and returns an empty string when
        ' nothing has been saved; this slot is also entry 1's fallback.
        tmpAddresses(2) = GetSetting("TornedexLinkTest", "Profile", "LastPubIP", "") 'Public IP found via Whois user widget
		tmpAddresses(3) = "74.125.87.99" ' Google IP
		tmpAddresses(4) = "74.125.87.104"
		tmpAddresses(5) = "74.125.91.104"
        tmpAddresses(6) = "31.13.84.36" 'fb.com IP
        tmpAddresses(7) = "87.248.122.122" 'yahoo.com IP 'without ECS support
        tmpAddresses(8) = "207.150.193.67" 'link.speedtest.net
        tmpAddresses(9) = "23.215.53.84" 'updates.speedtest.net
        tmpAddresses(10) = "192.168.0.1" 'most common linksys
        tmpAddresses(11) = "192.168.1.1" 'most common dlink
        ' Only entries after 1 are host names to resolve; if inaddr is still empty afterwards the
        ' fixed list is used.
        If Combo1.SelectedIndex > 1 Then
            inaddr = GetIPFromHostName(Combo1.SelectedItem.ToString)
        End If
        If (Combo1.SelectedIndex = 1) Then 'for DNS ip address user id # 1
            numaddr = GetDNSServers(inaddr, dnaddresses)
            'if inaddr found is Ipv6, use alternate listed IPv4.
            If InStr(inaddr, ":") > 0 Then inaddr = tmpAddresses(2)
		End If
		' Empty inaddr falls back to the list: SelectedIndex 0 gives tmpAddresses(1), the gateway,
		' and SelectedIndex 5 gives tmpAddresses(6).
		If (inaddr = "") Then inaddr = tmpAddresses(Combo1.SelectedIndex + 1)
		Me.Tadresa.Text = inaddr
	End Sub
	'update chart
    Private Sub UpdateMinuteChart()
        'adds the data points
        PingChart.Series(0).Points.Clear()
        ' Plots only the newest 61 of the 101 entries, indices 40 to 100, with the index as X.
        For i = 40 To 100
            s.Points.AddXY(i, MinuteChart(i))
        Next
    End Sub
    'hour
    Private Sub UpdateHourChart()
        'adds the data points
        PingChart.Series(0).Points.Clear()
        For i = 40 To 100
            ' HourlyChart keeps text in column 0; Val turns it into a number, giving 0 for text
            ' that does not start with one.
            s.Points.AddXY(i, Val(HourlyChart(i, 0)))
        Next
        ' grTimeFrame's text doubles as the record of which view is showing; grTimeFrame_Click
        ' reads it to toggle.
        grTimeFrame.Text = "1h"
    End Sub

    Private Sub UpdateDayChart()
        PingChart.Series(0).Points.Clear()
        ' The day view plots the newest 25 entries of DayChart, indices 76 to 100.
        For i = 76 To 100
            s.Points.AddXY(i, Module1.DayChart(i))
        Next
        grTimeFrame.Text = "24h"
    End Sub

    Private Sub grAdvanced_Click(sender As Object, e As EventArgs) Handles grAdvanced.Click
        'open advanced ping options menu
        awmmnu_Click(awmmnu, New System.EventArgs())
    End Sub

    Private Sub grTimeFrame_Click(sender As Object, e As EventArgs) Handles grTimeFrame.Click
        'hour or 24 hours
        If grTimeFrame.Text = "1h" Then
            UpdateDayChart()
        Else
            UpdateHourChart()
        End If
    End Sub

    Private Sub grSave_Click(sender As Object, e As EventArgs) Handles grSave.Click
        Dim Totext As String
        ' Builds an HTML page with one comma-separated row per filled hourly entry, then lets the
        ' user choose where to save it.
        Totext = "<html><body>Date, Time, From IP, To IP, Ping Time <br />" & vbCrLf

        For i = 40 To 100
            ' Rows are kept only where column 1 is filled; its space becomes ", " so date and time
            ' land in separate fields, followed by column 3, column 2 and the ping time from
            ' column 0, in the header's order.
            If HourlyChart(i, 1) <> "" Then Totext = Totext & Replace(HourlyChart(i, 1), " ", ", ") & ", " & HourlyChart(i, 3) & ", " & HourlyChart(i, 2) & ", " & HourlyChart(i, 0) & "ms<br />" & vbCrLf
        Next

        Totext = Totext & "</body></html>"
        SaveFileDialog1.Filter = "HTML Files (*.html*)|*.html"
        ' The suggested name uses HourlyChart(100, 3), the newest entry's column 3, and today's
        ' date as yyyy-MM-dd.
        SaveFileDialog1.FileName = "Wizard_PingHistory_" & HourlyChart(100, 3) & "_" & Today.ToString("yyyy-MM-dd")
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Append is False, so an existing file of that name is overwritten.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Totext, False)
        End If

    End Sub

    Private Sub grReset_Click(sender As Object, e As EventArgs) Handles grReset.Click
        'reset chart
        If teststart.Visible = True Then
            For i = 0 To 100
                HourlyChart(i, 0) = "0"
                HourlyChart(i, 1) = ""
                HourlyChart(i, 2) = ""
                HourlyChart(i, 3) = ""
            Next
            'add 1st entry (current)
            HourlyChart(40, 0) = "1"
            UpdateHourChart()
        Else
            For i = 0 To 100
                MinuteChart(i) = "0"
            Next
            'add 1st entry (current)
            MinuteChart(40) = "1"
            UpdateMinuteChart()
        End If

    End Sub

    Private Sub grMute_Click(sender As Object, e As EventArgs) Handles grMute.Click
        ' Sends WM_APPCOMMAND with the mute command to this window; left unhandled, the message
        ' passes on to the system, which toggles the volume mute.
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, APPCOMMAND_VOLUME_MUTE)
    End Sub


    Private Sub PingTestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PingTestToolStripMenuItem.Click
        'open advanced ping options menu
        awmmnu_Click(awmmnu, New System.EventArgs())
    End Sub

    ''' <summary>Puts the program's icon in the tray; the tray menu holds the File items.</summary>
    Private Sub JumpToTray()
        ' The tray icon and its tooltip copy the form's icon and title.
        tray.Icon = Me.Icon
        tray.Text = Me.Text
        tray.Visible = True
    End Sub

    Private Sub MinimizeToTray()
        ' Hides the window rather than minimizing it and records InTray; a left click on the tray
        ' icon brings it back through RestoreFromTray.
        Me.Hide()
        InTray = True
        tray.Visible = True
    End Sub

    Private Sub RestoreFromTray()
        ' Show and Normal undo both the hide from MinimizeToTray and a minimized state;
        ' SetForegroundWindow then brings the window in front of others before any dialog opens.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        InTray = False
        user32.SetForegroundWindow(Me.Handle.ToInt32)
    End Sub

    ''' <summary>Advanced ping: the Test &amp; Fix dialog with its checklist panel off the ping controls.</summary>
    Private Sub awmmnu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles awmmnu.Click, awmtmnu.Click, aimLbl.Click
        ' Unlike tstnow_Click, Picture1 is hidden and tmrtest is not started, so the same Formtest
        ' window opens without running the test.
        Formtest.DefInstance.Picture1.Visible = False
        RestoreFromTray()
        Formtest.DefInstance.ShowDialog()
    End Sub

    Private Sub setmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setmnu.Click, settmnu.Click
        RestoreFromTray()
        frmOptions.DefInstance.ShowDialog()
    End Sub

    Private Sub tfmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tfmnu.Click, tnmmnu.Click
        tstnow_Click(tstnow, New System.EventArgs())
    End Sub

    Private Sub bestchan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bestchan.Click, bestchanmnu.Click, bestchantmnu.Click
        RestoreFromTray()
        frmchnllist.DefInstance.ShowDialog()
    End Sub

    Private Sub netranktest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles netranktest.Click, bandtest.Click, rbtmnu.Click, rbttmnu.Click
        RestoreFromTray()
        frmNetRank.DefInstance.ShowDialog()
    End Sub

    ''' <summary>Network detail: what netsh says of the wireless interface.</summary>
    Private Sub siamnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles siamnu.Click, siatmnu.Click, netinfoLbl.Click
        ' The menu text writes && to show one ampersand, so it is replaced before being used as a
        ' caption.
        MessageBox.Show(VistaDETAIL(), siamnu.Text.Replace("&&", "&"))
    End Sub

    ''' <summary>IP configuration: each adapter with its gateway, then the DNS servers.</summary>
    Private Sub sicmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sicmnu.Click
        MessageBox.Show(LocalIPAddresses(Environment.NewLine) & Environment.NewLine & "DNS:" & Environment.NewLine & DisplayDnsAddresses1(), sicmnu.Text)
    End Sub

    Private Sub oncmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oncmnu.Click, onctmnu.Click, Label11.Click
        ' ncpa.cpl opens the Windows Network Connections panel.
        shell32.ShellExecute(Me.Handle.ToInt32, "open", "ncpa.cpl", Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub

    Private Sub abmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abmnu.Click, abtmnu.Click
        MessageBox.Show(Me.Text & Environment.NewLine & "Version release date - January, 2018" & Environment.NewLine & "Wireless Wizard is a licensed product of Tornedex, Inc.  Copyright 2007", "About")
    End Sub

    ''' <summary>Feedback and send to a friend: a message in the webmail the settings choose.</summary>
    Private Sub pfmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pfmnu.Click, pftmnu.Click, swfmnu.Click, swftmnu.Click
        shell32.ShellExecute(Me.Handle.ToInt32, "open", WebMailCustom, Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub

    ''' <summary>The profile of the network in use, where it is added or changed.</summary>
    Private Sub anwmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anwmnu.Click, anwtmnu.Click, Label8.Click, AddedBy.Click, Image1.Click, Label9.Click
        shell32.ShellExecute(Me.Handle.ToInt32, "open", "http://www.tornedex.com/providers/", Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub

    Private Sub signinbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles signinbutt.Click, signinmbutt.Click
        ' Both sign-in images go through sommnu_Click, so they obey the same status checks.
        sommnu_Click(sender, e)
    End Sub

    ''' <summary>The search: the box's words, near the network's place when Local Search is ticked.</summary>
    Private Sub srchbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srchbutt.Click, srchbutthot.Click, srchmnu.Click
        Dim words As String = googletxt.Text
        ' Local words are added only when the box is ticked and LocalSrchTxt is not empty;
        ' EscapeDataString encodes spaces and symbols such as & so the whole text stays one q
        ' value.
        If localsrch.CheckState = CheckState.Checked And LocalSrchTxt <> "" Then words = words & " " & LocalSrchTxt
        shell32.ShellExecute(Me.Handle.ToInt32, "open", "http://www.google.com/search?q=" & Uri.EscapeDataString(words), Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub

    Private Sub rtstmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtstmnu.Click, Label10.Click
        ' Runs one autoping tick at once instead of waiting for the timer.
        tmrAutoping_Tick(tmrAutoping, New System.EventArgs())
    End Sub

    Private Sub cfumnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cfumnu.Click, cfutmnu.Click, chkupd.Click, updLbl.Click
        ' Calls the options form's handler through its DefInstance without showing that form.
        frmOptions.DefInstance.chkupdate_Click(sender, e)
    End Sub

    Private Sub unpmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unpmnu.Click
        frmOptions.DefInstance.netprof_Click(sender, e)
    End Sub

    Private Sub rstmnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rstmnu.Click
        Me.Hide()
        ' Starts a new copy of the same executable before closing this one, hiding the window
        ' first so it disappears at once.
        Process.Start(New ProcessStartInfo(Application.ExecutablePath))
        Close()
    End Sub

    ''' <summary>Exit: closing a hidden window ends the program (Form1_Closing).</summary>
    Private Sub emnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emnu.Click, exmnu.Click
        Me.Hide()
        Close()
    End Sub

    ''' <summary>updLbl blinks while a newer version waits; chkupdate_Click stops it.</summary>
    Private Sub blicktmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blicktmr.Tick
        updLbl.Visible = Not updLbl.Visible
    End Sub

    ''' <summary>Three clicks on the secret picture within five seconds.</summary>
    Private Sub lblSecret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSecret.Click
        ' Each click adds to the count and turns tmrEasterEgg on; its tick clears the count, so
        ' the clicks must fall within one timer interval.
        EasterEggCount += 1
        tmrEasterEgg.Enabled = True
        If EasterEggCount >= 3 Then
            EasterEggCount = 0
            frmDonate.ShowDialog()
        End If
    End Sub

    Private Sub tmrEasterEgg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEasterEgg.Tick
        tmrEasterEgg.Enabled = False
        EasterEggCount = 0
    End Sub

    ''' <summary>The ping rank stops by itself 15 minutes after it started.</summary>
    Private Sub tmrMaxRun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxRun.Tick
        ' While the test is idle StopTime keeps following the clock, so it holds the last tick
        ' before the start; once pinging, the test is stopped through lblRank_Click when 900
        ' seconds have passed since then.
        If Not tmrPing.Enabled And teststart.Visible Then
            StopTime = DateTime.Now
        ElseIf DateTime.Now > StopTime.AddSeconds(900) Then
            lblRank_Click(lblRank, New System.EventArgs())
        End If
    End Sub

End Class
