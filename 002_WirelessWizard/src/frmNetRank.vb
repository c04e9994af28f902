' Runs a five-stage network test and turns it into a score out of 100. A click on the start
' button, or the one-shot tmrStart, resets the counters and times an asynchronous file download.
' The download events hand over through tmrEnde, which scores bandwidth and starts tmrPing. Each
' tmrPing tick sends one ping and folds its round-trip time into running average, loss and jitter
' fields. Resulting then advances testcount, scores latency, jitter, packet loss and security at
' fixed counts, and finally totals, stores and sends the result.
Imports Pinger2012PInvoke
Friend Class frmNetRank
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default instance handed out by DefInstance; it is replaced with a new form whenever
    ''' it is missing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmNetRank
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' avtime sums the round-trip times of successful replies and avcount counts them; their
    ''' quotient is shown in avgtime and scored as latency.
    ''' </summary>
    Dim avtime, avcount As Integer
    ''' <summary>
    ''' Counts every ping attempt, successful or not, so sentcount minus avcount is the number of
    ''' missed replies.
    ''' </summary>
    Dim sentcount As Integer
    ''' <summary>
    ''' jitter is a smoothed mean of the change between consecutive round-trip times; jittprev holds
    ''' its value before the latest update.
    ''' </summary>
    Dim jitter, jittprev As Integer
    ''' <summary>
    ''' pingcurr starts each run at 5000 as a marker for "no reply yet"; pingprev holds the reply
    ''' before the current one.
    ''' </summary>
    Dim pingcurr, pingprev As Integer
    ''' <summary>
    ''' Drives the ping stages in Resulting: it rises by 5 on each tmrPing tick, and the scoring
    ''' steps fire when it equals 110, 210 and 300.
    ''' </summary>
    Dim testcount As Integer
    ''' <summary>
    ''' Sum of the five subscores, at most 50 + 15 + 15 + 15 + 5 = 100.
    ''' </summary>
    Dim totalrank As Integer
    ''' <summary>
    ''' Seconds since midnight at the download's start (s1) and when it reached 100% (s2).
    ''' </summary>
    Dim s1, s2 As Double
    Dim WithEvents WC As New System.Net.WebClient
	Const PING_HIST_SAMPLESIZE As Integer = 15
    ''' <summary>
    ''' Ring buffer of the last PING_HIST_SAMPLESIZE ping ranks, filled and averaged by AddPing.
    ''' </summary>
    Dim RecentPings(PING_HIST_SAMPLESIZE - 1) As Integer

    ''' <summary>
    ''' Returns one shared form, creating a new one on first use or after the previous one was
    ''' disposed, so callers can reopen the window after it closed.
    ''' </summary>
    Public Shared Property DefInstance() As frmNetRank
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmNetRank()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmNetRank)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose(True)
    End Sub

    Private Sub Label9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label9.Click
        ' Opens the result page through the shell; Text4 is only filled at the end of Resulting,
        ' so the link carries the time of the last finished test.
        SafeNative.shell32.ShellExecute(Form1.DefInstance.Handle.ToInt32, "open", "http://www.netrank-vendor.example/netrank/index.php?date=" & Text4.Text & "&provider=" & Module1.CompName, vbNullString, vbNullString, ShowCommands.SW_SHOWNORMAL)
    End Sub
    Private Sub starthot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles starthot.Click
        ' With On Error Resume Next a failing statement, such as the download setup, is skipped
        ' and the handler goes on with the next one.
        On Error Resume Next
        'Starts test after pressing button
        avgtime.Text = 2000
        misspack.Text = 100
        jittpack.Text = 2000
        avtime = 0
        avcount = 0
        sentcount = 0
        jitter = 0
        jittprev = 0
        ' 5000 tells SendAPing that no reply has arrived in this run yet.
        pingcurr = 5000
        partrank(0).Text = ""
        partrank(1).Text = ""
        partrank(2).Text = ""
        partrank(3).Text = ""
        partrank(4).Text = ""
        jittres.Text = ""
        lossres.Text = ""
        latres.Text = ""
        secpack.Text = ""
        bndwLbl.Text = "Running..."
        Label5.Text = "Network Score = XX/100"
        progressLbl.Text = "Now Testing:  1/5 Bandwidth (Progress 0%)"
        progressLbl.Refresh()
        ProgressBar1.Value = 0
        totalrank = 0
        ' Start time for the bandwidth figure; s2 is set in WC_DownloadProgressChanged and
        ' DWNLComplete divides by the difference.
        s1 = Date.Now.TimeOfDay.TotalSeconds
        Dim dllURI As String = "https://drive.google.com/uc?export=download&id=SPEED_TEST_FILE_ID"
        Dim loca As String = My.Application.Info.DirectoryPath & "\speed.jpg"
        ' Removes any cached copy of the file so the download comes from the network and its time
        ' reflects the connection.
        SafeNative.wininet.DeleteUrlCacheEntry(dllURI)
        ' Returns at once; the test goes on in the WebClient events and then in tmrEnde.
        WC.DownloadFileAsync(New Uri(dllURI), loca)
    End Sub

    Private Sub donebutt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donebutt.Click
        ' Uses the same close path as the hover button.
        donehot_Click(donehot, New System.EventArgs())
    End Sub
	
    Private Sub donebutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles donebutt.MouseMove
        ' The plain and "hot" buttons swap on hover; frmNetRank_MouseMove swaps them back when the
        ' pointer moves onto the form.
        donebutt.Visible = False
        donehot.Visible = True
    End Sub
	
    Private Sub startbutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles startbutt.MouseMove
        startbutt.Visible = False
        starthot.Visible = True
    End Sub
	
    Private Sub donehot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donehot.Click
        ' Records in the shared hibercounter the second of the day at which the test window was
        ' left.
        hibercounter = Date.Now.TimeOfDay.TotalSeconds
        Form1.DefInstance.tmrAutoping.Enabled = True
        Me.Close()
    End Sub
	
    Private Sub frmNetRank_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Form1's automatic ping timer stays off while this form runs. Closing it, by donehot_Click
        ' or the window's close button, turns it back on.
        Form1.DefInstance.tmrAutoping.Enabled = False
        ' Color1 is applied to the form and to each label so their backgrounds match.
        Me.BackColor = Color1
        bndwLbl.BackColor = Color1
        Label1.BackColor = Color1
        Label3.BackColor = Color1
        Label4.BackColor = Color1
        Label5.BackColor = Color1
        progressLbl.BackColor = Color1
        misspack.BackColor = Color1
        Label8.BackColor = Color1
        Label9.BackColor = Color1
        Label7.BackColor = Color1
        Label6.BackColor = Color1
        Label15.BackColor = Color1
        Label2.BackColor = Color1
        jittpack.BackColor = Color1
        secpack.BackColor = Color1
        avgtime.BackColor = Color1
        partrank(0).BackColor = Color1
        partrank(1).BackColor = Color1
        partrank(2).BackColor = Color1
        partrank(3).BackColor = Color1
        partrank(4).BackColor = Color1
        latres.BackColor = Color1
        jittres.BackColor = Color1
        lossres.BackColor = Color1
        Label5.Text = "Network Score = XX/100"
        ProgressBar1.Value = 0
    End Sub
	
    Private Sub frmNetRank_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        donebutt.Visible = True
        donehot.Visible = False
        startbutt.Visible = True
        starthot.Visible = False
    End Sub
    ''' <summary>
    ''' Called once per tmrPing tick after SendAPing. Until testcount reaches 300 it only advances
    ''' progress and scores latency and jitter at their fixed counts. The tick after that runs the
    ''' final branch once: it stops tmrPing, scores loss and security, totals, keeps the best score
    ''' per network and uploads the result.
    ''' </summary>
    Private Sub Resulting()
        Dim results As String
        Dim b1 As String
        Dim lev As Byte
        Dim rating As String
        Dim curseek As String = ""
        Dim seekval As Integer
        Dim secval As Byte
        Dim curl As String
        'This module calculates the scores and subscores of the internet connection
        If (testcount <> 300) Then
            ' Each stage takes 20 ticks of 5%: 5–100 is latency, 105–200 jitter and 205–300 packet
            ' loss. At testcount 105 the first label shows 105%, but it is overwritten below with
            ' "Jitter 5%".
            testcount += 5
            If (testcount > 0) Then
                progressLbl.Text = "Now Testing:  2/5 Latency (Progress " & testcount & "%)"
                If (testcount < 101) Then
                    ' Adding 0.1 and converting back to an Integer leaves testcount; the <101
                    ' guard keeps values beyond one stage off the bar.
                    ProgressBar1.Value = CDbl(testcount + 0.1)
                End If

            End If
            If (testcount > 100) Then
                progressLbl.Text = "Now Testing:  3/5 Jitter (Progress " & testcount - 100 & "%)"
                If (testcount - 100 < 101) Then
                    ProgressBar1.Value = CDbl(testcount - 100 + 0.1)
                End If
            End If
            If (testcount > 200) Then
                progressLbl.Text = "Now Testing:  4/5 Packet Loss (Progress " & testcount - 200 & "%)"
                If (testcount - 200 < 101) Then
                    ProgressBar1.Value = CDbl(testcount - 200 + 0.1)
                End If
            End If
            progressLbl.Refresh()

            'Latency and Jitter subscores section
            If ((testcount = 110)) Then
                'Latency (ping time)
                latres.Text = Int(Val(avgtime.Text)) & "ms"
                jittres.Text = "Running..."
                ' Latency is scored from the whole-ms average of the replies of the first 22
                ' ticks, e.g. 37.4 ms gives 37, which falls in 26 To 50 and scores 8 of 15.
                Select Case Int(Val(avgtime.Text))
                    Case 0 To 2
                        lev = 15
                    Case 3 To 5
                        lev = 14
                    Case 6 To 10
                        lev = 12
                    Case 11 To 15
                        lev = 11
                    Case 16 To 25
                        lev = 9
                    Case 26 To 50
                        lev = 8
                    Case 51 To 75
                        lev = 6
                    Case 76 To 100
                        lev = 5
                    Case 101 To 200
                        lev = 3
                    Case 201 To 400
                        lev = 2
                    Case Else
                        lev = 0
                End Select
                partrank(1).Text = lev & "/15"
                totalrank += lev
            End If
            If ((testcount = 210)) Then
                'JITTER section
                jittres.Text = Int(Val(jittpack.Text)) & "ms"
                lossres.Text = "Running..."
                ' Jitter uses the same 0–15 scale with tighter bands, e.g. a smoothed jitter of 6
                ' ms scores 8.
                Select Case Int(Val(jittpack.Text))
                    Case 0
                        lev = 15
                    Case 1
                        lev = 14
                    Case 2
                        lev = 12
                    Case 3
                        lev = 11
                    Case 4
                        lev = 9
                    Case 5 To 6
                        lev = 8
                    Case 7 To 8
                        lev = 6
                    Case 9 To 10
                        lev = 5
                    Case 11 To 20
                        lev = 3
                    Case 21 To 30
                        lev = 2
                    Case Else
                        lev = 0
                End Select
                partrank(3).Text = lev & "/15"
                totalrank += lev
            End If
        Else
            ' SendAPing may have just re-enabled tmrPing in this tick, so turning it off here
            ' stops the pings after this final pass.
            tmrPing.Enabled = False
            progressLbl.Text = "Now Testing:  4/5 Packet Loss (Progress 100%)"
            progressLbl.Refresh()
            'Packet Loss subscore section
            lossres.Text = Int(Val(misspack.Text)) & "%"
            ' Loss is scored in hundredths of a percent: 5% gives 500 (401 To 700, score 6) and
            ' 0.5% gives 50 (score 12).
            Select Case Int(100 * Val(misspack.Text))
                Case 0
                    lev = 15
                Case 1 To 10
                    lev = 14
                Case 11 To 50
                    lev = 12
                Case 51 To 100
                    lev = 11
                Case 101 To 200
                    lev = 9
                Case 201 To 400
                    lev = 8
                Case 401 To 700
                    lev = 6
                Case 701 To 1000
                    lev = 5
                Case 1001 To 1500
                    lev = 3
                Case 1501 To 2000
                    lev = 2
                Case Else
                    lev = 0
            End Select
            partrank(2).Text = lev & "/15"
            totalrank += lev
            ' Sleep blocks the UI thread, so each label change before it is followed by Refresh to
            ' be painted at once.
            SafeNative.kernel32.Sleep(1000)
            secpack.Text = "Running..."
            progressLbl.Text = "Now Testing:  5/5 Security (Progress 0%)"
            progressLbl.Refresh()
            ProgressBar1.Value = 0
            If (IsWinVistaPlus()) Then
                secpack.Text = "None"
                partrank(4).Text = "0/5"
                secval = 0
                ' Holds the protection text from VistaSEC and VistaENC. A "WPA" match scores 5, a
                ' later "WEP" match overrides it with 2, and an Ethernet connection overrides both
                ' with 5; with no match the score stays 0.
                curseek = " " & VistaSEC() & VistaENC()
                seekval = curseek.IndexOf("WPA") + 1
                If (seekval <> 0) Then
                    secpack.Text = "WPA"
                    partrank(4).Text = "5/5"
                    secval = 5
                End If
                seekval = curseek.IndexOf("WEP") + 1
                If (seekval <> 0) Then
                    secpack.Text = "WEP"
                    partrank(4).Text = "2/5"
                    secval = 2
                End If
                If (WirelessType() = "Ethernet") Then
                    secpack.Text = "Ethernet"
                    partrank(4).Text = "5/5"
                    secval = 5
                End If
            Else
                ' Before Vista only a wired connection earns the security points.
                secpack.Text = "N/A" 'XP & others
                partrank(4).Text = "0/5"
                secval = 0
                If (WirelessType() = "Ethernet") Then
                    secpack.Text = "Ethernet"
                    partrank(4).Text = "5/5"
                    secval = 5
                End If
            End If
            SafeNative.kernel32.Sleep(1000)
            totalrank += secval
            progressLbl.Text = "Now Testing:  5/5 Security (Progress 100%)"
            progressLbl.Refresh()
            ProgressBar1.Value = 100
            SafeNative.kernel32.Sleep(1000)

            'Start Total Rank (score)
            Select Case totalrank
                Case 0 To 9
                    rating = "Very Poor Connection"
                Case 10 To 19
                    rating = "Poor Connection"
                Case 20 To 39
                    rating = "Fair Connection"
                Case 40 To 59
                    rating = "Good Connection"
                Case 60 To 74
                    rating = "Very Good Connection"
                Case 75 To 89
                    rating = "Excellent Connection"
                Case Else
                    rating = "The Fastest Connection Possible"
            End Select
            ' Example total: 30 + 8 + 8 + 12 + 5 = 63, which the table above rates "Very Good
            ' Connection".
            Label5.Text = "Network Score = " & totalrank & "/100" & Environment.NewLine & rating
            ' The best score is stored per network, keyed by the public IP and the gateway; an
            ' empty read counts as 0.
            Dim rvar As String = (MainPublicIp & "-" & MainGateway)
            Dim readstring As String = GetSetting("TornedexLinkTest", "NetRank", rvar, "")
            Dim oldscore As Integer
            If (readstring = "") Then
                oldscore = 0
            Else
                oldscore = CInt(readstring)
            End If

            ' Only a new best updates Form1's label, the shared NetRankScore and the stored value;
            ' a lower score is shown here but not kept.
            If (totalrank > oldscore) Then

                Form1.DefInstance.netranklbl.Text = "NetRank = " & totalrank & "/100"
                Form1.DefInstance.netranktest.Visible = False
                NetRankScore = CStr(totalrank)
                SaveSetting("TornedexLinkTest", "NetRank", rvar, CStr(totalrank))

            End If


            ' Date and time parts are joined without zero padding; the same text goes into the
            ' upload and into the link opened by Label9_Click.
            Text4.Text = System.DateTime.Now.Year & "-" & System.DateTime.Now.Month & "-" & DateAndTime.Day(System.DateTime.Now) & " " & Hour(System.DateTime.Now) & ":" & System.DateTime.Now.Minute & ":" & System.DateTime.Now.Second

            ' Val reads the leading number of each label, so "31628kbps" gives 31628 and "Not
            ' tested" gives 0; upload is always sent as 0.
            results = "datum=" & Text4.Text & "&score=" & totalrank & "&down=" & Int(Val(bndwLbl.Text)) & "&up=0" & "&jitter=" & Int(Val(jittres.Text)) & "&latency=" & Int(Val(latres.Text)) & "&missed=" & Int(Val(lossres.Text)) & "&provider=" & Module1.CompName & "&publicip=" & MainPublicIp & "&gtw=" & MainGateway
            curl = ("http://www.netrank-vendor.example/providers/addnetrank.php?" & results)
            b1 = My.Application.Info.DirectoryPath & "\dummy7.html"
            ' The results travel in the query string of curl; DownloadFile is given dummy7.html as
            ' the local target.
            DownloadFile(curl, b1)
        End If

    End Sub
    Private Sub tmrPing_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrPing.Tick
        ' Order matters: SendAPing updates the averages before Resulting scores them on the same
        ' tick.
        SendAPing()
        Resulting()
    End Sub
    ''' <summary>
    ''' Sends one echo to the address in Text1 and shows the reply. On success it updates the
    ''' running latency, loss and jitter figures and sets the next tick's interval from the
    ''' round-trip time. Sockets are initialized and cleaned up on each call. If initialization
    ''' fails a message box is shown and nothing is measured, but the tick still calls Resulting, so
    ''' progress goes on.
    ''' </summary>
    Private Sub SendAPing()
        Dim PingVal, nulPosition, rank As Integer

        Dim Res As UnsafeNative.Structures.Icmp_Echo_Reply = UnsafeNative.Structures.Icmp_Echo_Reply.CreateInstance

        If Not SocketsInitialize() Then
            MessageBox.Show("Windows Sockets for 32 bit Windows environments is not successfully responding.", Application.ProductName)
        Else
            PingVal = PingL(Text1.Text, PingCmdSize, Res)
            ' A reply with no data is treated as a timeout, so it counts as a missed packet.
            If Res.Datasize = 0 Then PingVal = System.Net.NetworkInformation.IPStatus.TimedOut
            Text3(0).Text = GetStatusCode(PingVal)
            Text3(1).Text = CStr(Res.Address)
            Text3(2).Text = Res.Roundtriptime & " ms"
            Text3(3).Text = Res.Datasize & " bytes"
            sentcount += 1
            If (PingVal = 0) Then
                ' On the first reply of a run pingcurr is set to it, so pingprev equals pingcurr
                ' and the first change is 0.
                If (pingcurr = 5000) Then
                    pingcurr = Res.Roundtriptime
                End If
                pingprev = pingcurr
                pingcurr = Res.Roundtriptime
                jittprev = jitter

                ' Moves jitter 1/64 of the way toward the latest change, and the result is rounded
                ' back to an Integer. From 0, a change of 32 ms or less leaves jitter at 0,
                ' because 32/64 = 0.5 rounds to even 0, while 33 ms gives 1.
                jitter = jittprev + ((Math.Abs(pingcurr - pingprev) - jittprev) / 64)

                If (Res.Roundtriptime * 2 = 0) Then
                    tmrPing.Enabled = False
                Else
                    ' The next ping waits twice the round-trip time, and the checks below clamp
                    ' it. A 0 ms reply disables the timer, which the first check then treats as 0
                    ' and restarts at 577.
                    tmrPing.Interval = Res.Roundtriptime * 2
                    tmrPing.Enabled = True
                End If

                avtime += Res.Roundtriptime
                avcount += 1

                ' Loss in percent: 19 replies out of 20 sent gives 1/20 × 10000 / 100 = 5. It is
                ' only refreshed after a successful reply.
                misspack.Text = (CDbl(sentcount - avcount) / sentcount * 10000) / 100
                avgtime.Text = avtime / (avcount)
                jittpack.Text = jitter

                ' Intervals under 177 ms become 577 and those over 1000 ms become 2100. A 40 ms
                ' reply gives 80, then 577; 300 ms gives 600 and stays; 600 ms gives 1200, then
                ' 2100.
                If IIf(tmrPing.Enabled = False, 0, tmrPing.Interval) < 177 Then
                    tmrPing.Interval = 577
                    tmrPing.Enabled = True
                End If

                If IIf(tmrPing.Enabled = False, 0, tmrPing.Interval) > 1000 Then
                    tmrPing.Interval = 2100
                    tmrPing.Enabled = True
                End If

                ' Ping rank: 0 ms gives 255, 100 ms gives 191 and 400 ms gives 0. Longer replies
                ' also give 0.
                rank = 255 - (((Res.Roundtriptime * 255) / 400))
                If rank < 0 Then rank = 0
            Else
                ' A failed ping waits the longest interval before the next try.
                tmrPing.Interval = 2100
                tmrPing.Enabled = True

                rank = 0
            End If
            rank = AddPing(rank)
            ' Shows the echoed data up to its first null character.
            If (Strings.Left(Res.Data, 1) <> vbNullChar) Then
                nulPosition = Res.Data.IndexOf(vbNullChar) + 1
                Text3(4).Text = Strings.Left(Res.Data, nulPosition - 1)
            End If

            Text3(5).Text = Res.Datapointer
            Call SocketsCleanup()
        End If

    End Sub
    ''' <summary>
    ''' Keeps a moving average of the last 15 ranks. The first call fills every slot with its rank
    ''' and returns it. Later calls overwrite the slot at i - 1, advance i with wrap from 15 to 1,
    ''' and return the rounded mean. After a first rank of 200, a rank of 100 gives (14 × 200 + 100)
    ''' / 15 = 193.3, so 193. Static i keeps its value for this form's life, so the history carries
    ''' across test runs.
    ''' </summary>
    Private Function AddPing(ByRef rank As Integer) As Integer
        Dim r As Integer
        Static i As Integer

        If (i = 0) Then
            For r = 1 To PING_HIST_SAMPLESIZE
                RecentPings(r - 1) = rank
            Next r
            i = 2
            AddPing = rank
            Exit Function
        Else
            RecentPings(i - 1) = rank
            i = i + 1
            If i > PING_HIST_SAMPLESIZE Then i = 1
        End If

        Dim avg As Double = 0
        For r = 1 To PING_HIST_SAMPLESIZE
            avg += RecentPings(r - 1)
        Next r
        AddPing = CInt(Math.Round(avg / PING_HIST_SAMPLESIZE))
    End Function

    Private Sub tmrStart_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrStart.Tick
        ' One-shot: it turns itself off before starting the test so the test starts only once.
        tmrStart.Enabled = False
        starthot_Click(starthot, New System.EventArgs())
    End Sub

    Private Sub frmNetRank_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Form1.DefInstance.tmrAutoping.Enabled = True
    End Sub
    ''' <summary>
    ''' Turns the download time into a speed and a 0–50 bandwidth subscore. Example: s2 - s1 = 2 s
    ''' gives Floor(63256 / 2) = 31628, which falls in 15001 To 40000 and scores 30. A value of 4096
    ''' matches the earlier 1025 To 4096 case first and scores 15.
    ''' </summary>
    Private Sub DWNLComplete()
        Dim avsp As Double
        Dim bandwidthRank As Byte
        avsp = Math.Floor(63256 / (s2 - s1))
        Select Case avsp
            Case 0 To 255
                bandwidthRank = 0
            Case 256 To 512
                bandwidthRank = 5
            Case 513 To 1024
                bandwidthRank = 10
            Case 1025 To 4096
                bandwidthRank = 15
            Case 4096 To 8000
                bandwidthRank = 20
            Case 8001 To 15000
                bandwidthRank = 25
            Case 15001 To 40000
                bandwidthRank = 30
            Case 40001 To 100000
                bandwidthRank = 35
            Case 100001 To 250000
                bandwidthRank = 40
            Case 250001 To 500000
                bandwidthRank = 45
            Case Else
                bandwidthRank = 50
        End Select
        progressLbl.Text = "Now Testing:  1/5 Bandwidth (Progress 100%)"
        progressLbl.Refresh()
        ProgressBar1.Value = 100

        bndwLbl.Text = avsp & "kbps"
        partrank(0).Text = bandwidthRank & "/50"
        totalrank += bandwidthRank
    End Sub
    Private Sub WC_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged
        ' The 0.1 is dropped again by the Integer conversion. At 100% the end time is taken and
        ' tmrEnde is enabled, so the next stage starts from a timer tick rather than inside this
        ' event.
        ProgressBar1.Value = e.ProgressPercentage + 0.1
        If (e.ProgressPercentage >= 100) Then
            s2 = System.DateTime.Now.TimeOfDay.TotalSeconds
            tmrEnde.Enabled = True
        End If
        progressLbl.Text = "Now Testing:  1/5 Bandwidth (Progress " & Math.Floor(CDec(ProgressBar1.Value)) & "%)"
        progressLbl.Refresh()
    End Sub
    Private Sub WC_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WC.DownloadFileCompleted
        ' A failed download leaves the bandwidth not tested and goes on to the ping stages.
        If e.Error IsNot Nothing Then tmrEnde.Enabled = True
    End Sub
    Private Sub tmrEnde_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEnde.Tick
        ' Runs once per test: it turns itself off, scores bandwidth if the download finished, then
        ' resets testcount and starts the ping stages.
        tmrEnde.Enabled = False
        ' s2 is later than s1 only when this run's download reached 100%.
        If s2 > s1 Then DWNLComplete()
        If (bndwLbl.Text = "Running...") Then
            bndwLbl.Text = "Not tested"
        End If
        SafeNative.kernel32.Sleep(1000)
        progressLbl.Text = "Now Testing:  2/5 Latency (Progress " & "0%)"
        progressLbl.Refresh()
        ProgressBar1.Value = 0
        latres.Text = "Running..."
        testcount = 0
        ' The ping target is resolved by name on each run and placed in Text1, which SendAPing
        ' reads.
        Text1.Text = GetIPFromHostName("www.google.com")
        tmrPing.Enabled = True
    End Sub

End Class
