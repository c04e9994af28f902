' Works out which network and provider the PC is on and keeps a live connection status on the
' form. TestNewNetwork fetches the public address and looks it up in pipfile, filling the
' provider, city, gateway and logo fields and setting FindInDb. ResolveNetwork then gets the
' provider and country from reverse DNS, but skips its own provider, logo and city display when
' FindInDb is True, so it must run after TestNewNetwork. firstupd runs that sequence once, and
' tmrAutoping then repeats SendAutoPings, which pings the gateway and an Internet host, records
' the gateway time in HourlyChart and DayChart, and sets the status colour and tray icon. A
' separate group of handlers downloads two banner images in the background and shows them in turn
' in offbanner.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Pinger2012PInvoke
Imports Microsoft.VisualBasic.CompilerServices

Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads pipfile as runs of consecutive entries that follow a matching address: network name,
    ''' provider, location, gateway and who added it. The method returns early, leaving recentpublic
    ''' empty, when neither download yields a line.
    ''' </summary>
    Sub TestNewNetwork()
        Dim keepg As String = ""
        Dim g As Integer
        Dim iis As Integer
        Dim gt As String
        Dim s As String
        Dim cityState() As String

        Dim PublicIPurl As String = "http://www.ipcheck.example/publicip.php"
        ' The downloaded page is written to a file next to the executable and then read back from
        ' that file.
        Dim PublicIP$ = My.Application.Info.DirectoryPath & "\dummyip.html"
        Dim PublicIPini$ = My.Application.Info.DirectoryPath & "\public.ini"
        Dim fNum As Integer

        ' Cleared first so that a failed download leaves it empty and the check below exits;
        ' ResolveNetwork also reads it afterwards.
        recentpublic = ""

        If DownloadFile(PublicIPurl, PublicIP) = True Then
            fNum = FreeFile()
            FileOpen(fNum, PublicIP, OpenMode.Input)
            ' The EOF test keeps LineInput from being called on an empty file.
            s = If(EOF(fNum), "", LineInput(fNum))
            ' Drops the last character of the first line. An empty file or line gives "", which
            ' keeps the previous values below.
            recentpublic = Mid(s, 1, Math.Max(s.Length - 1, 0))
            FileClose(fNum)
        Else
            ' Waits two seconds before trying the second address for the same page.
            Call SafeNative.kernel32.Sleep(2000)
            PublicIPurl = "http://203.0.113.10/publicip.php"
            If DownloadFile(PublicIPurl, PublicIP) = True Then
                fNum = FreeFile()
                FileOpen(fNum, PublicIP, OpenMode.Input)
                s = If(EOF(fNum), "", LineInput(fNum))
                recentpublic = Mid(s, 1, Math.Max(s.Length - 1, 0))
                FileClose(fNum)
            End If
        End If

        If recentpublic = "" Then 'we need another way
            Exit Sub
        Else

            MainPublicIp = recentpublic

            ' ResolveNetwork checks FindInDb to decide whether to keep these database values
            ' instead of showing its own.
            FindInDb = False 'reset 
            g = 1
            Do While g < pipi ' Search for Ip in database 
                s = pipfile(g)
                g = g + 1
                If Mid(s, 1, 9) = Mid(recentpublic, 1, 9) Then
                    FindInDb = True 'Found in database
                    MainPublicIp = recentpublic
                    s = pipfile(g)
                    g = g + 1
                    gt = s 'get name of net
                    netnameLbl.Text = "Network: " & gt
                    NetName = gt 'keep net name
                    ' The provider value returned by FixProvName is also used as the logo file
                    ' name below.
                    s = FixProvName(pipfile(g)) 'Provider
                    g = g + 1
                    Provider.Text = "Provider: " & s
                    CompName = s
                    ProvSetup = s
                    s = pipfile(g) 'location (city)
                    g = g + 1
                    ' For example, "Austin, TX, US" becomes "Austin-TX-US". iis is 7, InStr
                    ' searching from 8 finds the second dash at 10, and keepg becomes "Austin-TX".
                    ' "Paris-France" has no second dash, so InStr returns 0 and keepg stays whole.
                    ' With no dash at all, IndexOf gives -1, iis becomes 0 and nothing changes.
                    keepg = s.Replace(", ", "-")
                    iis = keepg.IndexOf("-"c) + 1
                    iis = InStr(iis + 1, keepg, "-") 'allow for two chars in naem
                    If iis > 1 Then
                        keepg = Mid(keepg, 1, iis - 1)
                    End If

                    ' Logo order is provider name, then the location prefix, then default.gif.
                    ' ImageFromFile throws if default.gif is absent.
                    If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif") Then
                        Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif")
                    Else
                        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & keepg & ".gif") Then
                            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & keepg & ".gif")
                        Else
                            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\default.gif")
                        End If
                    End If

                    ' The parts are shown in reverse order: "A, B, C" is displayed as "C - B, A"
                    ' and "A, B" as "B, A". A location with a single part is shown unchanged.
                    cityState = s.Split(New String() {", "}, StringSplitOptions.None)

                    If cityState.GetUpperBound(0) = 2 Then 's = "City - State, Country"
                        s = cityState(2) & " - " & cityState(1) & ", " & cityState(0)
                    End If
                    If cityState.GetUpperBound(0) = 1 Then 's = City, Country
                        s = cityState(1) & ", " & cityState(0)
                    End If
                    ' This catches a location whose first part is empty: ", US" becomes "US, "
                    ' above and then "US ".
                    If s.EndsWith(", ") Then s = s.Replace(",", "")
                    Citylbl.Text = s
                    ' LocalSrchTxt always takes the first two parts in reverse order. A first part
                    ' of exactly two characters sets USonly.
                    If cityState.GetUpperBound(0) > 0 Then
                        LocalSrchTxt = cityState(1) & ", " & cityState(0)
                        USonly = False
                        If (cityState(0).Length = 2) Then
                            USonly = True
                        End If
                    End If

                    ' After this, g is left on the added-by entry rather than past it, so the next
                    ' iteration compares that entry as if it were an address.
                    s = pipfile(g)
                    MainGateway = s
                    IP_ADDRESS = s
                    Text1.Text = s '(10.0.1.3 etc.)
                    g = g + 1
                    gt = pipfile(g) 'keeps network added by ip
                    Dim pctadd As Integer = 0

                    ' Counts how many of pipfile(1) to pipfile(PublicData) equal the added-by
                    ' value; that count is the number shown in brackets.
                    For pc As Integer = 1 To PublicData
                        If gt = pipfile(pc) Then
                            pctadd += 1
                        End If
                    Next pc
                    If Not gt = "" Then
                        AddedBy.Visible = True
                        AddedBy.Text = "Network added by " & StripEmail(gt) & " (" & pctadd & ")"
                    Else
                        AddedBy.Visible = False
                    End If
                End If
            Loop

            'New fix to find if database netnname changed to newer newnname
            g = 1
            ' This pass needs the whole address to match. Because it runs after the prefix pass,
            ' an exact record overwrites whatever the prefix pass set. Unlike the first pass, it
            ' clears AddedBy's text rather than hiding it, and never makes it visible.
            Do While g < pipi ' Search for Ip in database 
                s = pipfile(g)
                g = g + 1
                If s = recentpublic Then
                    FindInDb = True 'Found in database
                    MainPublicIp = recentpublic
                    s = pipfile(g)
                    g = g + 1
                    gt = s 'get name of net
                    netnameLbl.Text = "Network: " & gt
                    NetName = gt 'keep net name
                    s = FixProvName(pipfile(g)) 'Provider
                    g = g + 1
                    Provider.Text = "Provider: " & s
                    CompName = s
                    ProvSetup = s
                    s = pipfile(g) 'location (city)
                    g = g + 1
                    keepg = s.Replace(", ", "-")
                    iis = keepg.IndexOf("-"c) + 1
                    iis = InStr(iis + 1, keepg, "-") 'allow for two chars in naem
                    If iis > 1 Then
                        keepg = Mid(keepg, 1, iis - 1)
                    End If

                    If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif") Then
                        Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif")
                    Else
                        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & keepg & ".gif") Then
                            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & keepg & ".gif")
                        Else
                            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\default.gif")
                        End If
                    End If
                    cityState = s.Split(New String() {", "}, StringSplitOptions.None)

                    If cityState.GetUpperBound(0) = 2 Then 's = "City - State, Country"
                        s = cityState(2) & " - " & cityState(1) & ", " & cityState(0)
                    End If
                    If cityState.GetUpperBound(0) = 1 Then 's = City, Country
                        s = cityState(1) & ", " & cityState(0)
                    End If
                    If s.EndsWith(", ") Then s = s.Replace(",", "")
                    Citylbl.Text = s
                    If cityState.GetUpperBound(0) > 0 Then
                        LocalSrchTxt = cityState(1) & ", " & cityState(0)
                        USonly = False
                        If (cityState(0).Length = 2) Then
                            USonly = True
                        End If
                    End If
                    s = pipfile(g)
                    MainGateway = s
                    IP_ADDRESS = s
                    Text1.Text = s '(10.0.1.3 etc.)
                    g = g + 1
                    gt = pipfile(g) 'keeps network added by ip
                    Dim pctadd As Integer = 0
                    For pc As Integer = 1 To PublicData
                        If gt = pipfile(pc) Then
                            pctadd += 1
                        End If
                    Next pc
                    If Not gt = "" Then
                        AddedBy.Text = "Network added by " & StripEmail(gt) & " (" & pctadd & ")"
                    Else
                        AddedBy.Text = ""
                    End If
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Derives the provider and country code from reverse DNS, then shows a provider and logo only
    ''' when TestNewNetwork found no record. It depends on recentpublic and FindInDb, which
    ''' TestNewNetwork sets.
    ''' </summary>
    Private Sub ResolveNetwork()
        Dim netIPL As String = ""
        Dim tmp() As String
        Dim c As Integer
        Dim DNSnm$ = ""
        Dim serversArr(20) As String : serversArr(0) = ""
        Dim b() As String
        Dim n As Integer
        Dim NetIP As String
        Dim NetID As String

        NetIP = DNSlookup(recentpublic)
        b = NetIP.Split("."c)
        n = b.GetUpperBound(0)
        If n = 0 Then 'host resolved; fail
            c = GetDNSServers(DNSnm, serversArr)
            NetIP = DNSlookup(DNSnm)
            b = NetIP.Split("."c)
            n = b.GetUpperBound(0)
            If n = 0 Then
                netIPL = recentpublic
                tmp = netIPL.Split("."c)
                n = tmp.GetUpperBound(0)
                If n > 1 Then
                    netIPL = tmp(0) & "." & tmp(1) & "." & tmp(2) & ".1"
                Else
                    ' An address with fewer than three dot-separated parts is looked up as
                    ' 0.0.0.0.
                    netIPL = "0.0.0.0"
                End If
                netIPL = DNSlookup(netIPL)
                b = netIPL.Split("."c)
                n = b.GetUpperBound(0)
            End If
        End If
        ' From "host.provider.de", b has upper bound 2, so NetID is "PROVIDER" and CountryCode is
        ' "de". CompName is reassigned here even when the database matched, but the labels keep
        ' the database text.
        If n > 0 Then
            NetID = b(n - 1).ToUpper
            CompName = FixProvName(NetID)
            CountryCode = b(n).ToLower
        Else
            CompName = ""
            CountryCode = "us"
        End If

        ' A non-empty googletxt overrides the country code taken from DNS.
        If Not googletxt.Text = "" Then CountryCode = googletxt.Text


        'consider the possibility that this is a Azulstar IP-- these are not part of the
        'in.addr.arpa domain and so can't be reversed. We thus have to show a generic display, 
        'even though this is only three networks
        If Mid(recentpublic, 1, 9) = "65.23.89." Then CompName = "Azulstar"
        If Mid(recentpublic, 1, 10) = "199.116.52" Then CompName = "Azulstar"
        If Mid(recentpublic, 1, 10) = "199.116.54" Then CompName = "Azulstar"
        If Mid(recentpublic, 1, 10) = "67.148.226" Then CompName = "Azulstar"

        'set ProvIP if 3G
        'you can plug into ethernet if in car, so must check wireless first!
        If CompName = "" And WirelessType() = "3G" Then CompName = "3G"

        'now Try Finding entry in database
        '  check if network name changed; check if only country format etc.; use default icon
        If FindInDb = True Then GoTo namchng

        'provider not in lisiting, so set manually
        ProvSetup = CompName
        ' Reached only without a database match; the city label is blanked because DNS gives no
        ' location.
        Provider.Text = "Provider: " & CompName

        'set provider graphic
        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif") Then
            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & CompName & ".gif")
        Else
            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\default.gif")
        End If
        Citylbl.Text = " " 'cannot resolve
namchng:
        ' Runs on both paths, so a 3G link whose DNS lookup gave no name shows the generic 3G logo
        ' even over a database logo.
        If CompName = "3G" Then Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\Generic-3G.gif")
    End Sub

    ''' <summary>
    ''' The timer stops itself while it works and restarts at the end, so the next interval is
    ''' counted from when this tick finishes.
    ''' </summary>
    Private Sub tmrAutoping_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrAutoping.Tick
        Dim ElapsedTimeInSeconds As Double
        tmrAutoping.Enabled = False
        If (1000 * AutopingTime) + 1777 = 0 Then
            tmrAutoping.Enabled = False
        Else
            ' The interval is AutopingTime seconds plus 1777 ms; for example, AutopingTime 10
            ' gives 11777 ms.
            tmrAutoping.Interval = (1000 * AutopingTime) + 1777
            tmrAutoping.Enabled = True
        End If
        Label10.Visible = False
        SendAutoPings()

        'wtypelbl adjust--added 5.8.8
        'We can save this to a Hidden Lbl and call it for AutoPing use
        wtypelbl.Text = WirelessType()
        ' A wireless type that has a logo file shows that logo, and an empty type falls back to
        ' wifi.gif. Any other type keeps the previous image.
        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & WirelessType() & ".gif") Then
            Image2.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & WirelessType() & ".gif")
        End If
        If wtypelbl.Text = "" Then
            Image2.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\wifi.gif")
        End If
        'end 5.8.8

        If stat.BackColor.Equals(System.Drawing.Color.Red) = True Then
            ' stat's colour was just set by SendAutoPings, so a red status hides both rank
            ' controls.
            netranklbl.Visible = False : netranktest.Visible = False
        Else
            netranklbl.Visible = True 'On dropped pings ONLY
        End If

        'enable Menu activity if hibercounter set

        ElapsedTimeInSeconds = DateTime.Now.TimeOfDay.TotalSeconds
        ' Uses seconds since midnight. When midnight has passed since the last tick, a day is
        ' added: a last value of 86390 and a current value of 20 give 86420, a gap of 30.
        If ElapsedTimeInSeconds < hibercounter Then
            ElapsedTimeInSeconds = ElapsedTimeInSeconds + 86400
        End If
        ' A gap of more than 170 seconds between ticks restarts the program: the other forms
        ' close, a new copy of the same executable starts, and this form closes.
        If ElapsedTimeInSeconds - hibercounter > 170 Then 'after 170 seconds do a shutdown of connection
            'It hung probably due to a hibernation of PC cannot Ping, Memory Leak on WinSock
            frmchnllist.DefInstance.Close()
            Formtest.DefInstance.Close()
            frmNetRank.DefInstance.Close()
            Me.Hide()
            Dim e As New ProcessStartInfo(Application.ExecutablePath)
            e.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(e)
            Close() 'self shutdown
        Else
            ' Stored only on the normal path; CInt rounds away the fraction of a second.
            hibercounter = CInt(ElapsedTimeInSeconds)
        End If

        Label10.Visible = True
        tmrAutoping.Enabled = True
    End Sub

    ''' <summary>
    ''' The automatic status: pings the gateway and an Internet host, keeps the gateway's time in
    ''' the chart history and shows green, yellow or red in the status and the tray.
    ''' </summary>
    Private Sub SendAutoPings()
        ' The same echo structure serves both pings, so gwTime is read from it before the second
        ' ping overwrites it.
        Dim echo As Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply = Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply.CreateInstance
        Dim inetAddress As String = GetIPFromHostName("www.google.com")
        Dim gwStatus, gwTime, inetStatus As Integer
        If Not SocketsInitialize() Then Exit Sub
        ' A status of 0 means a reply. When the gateway does not answer, gwTime is stored in the
        ' charts as 0.
        gwStatus = PingS(Tadresa.Text, PingCmdSize, echo)
        gwTime = IIf(gwStatus = 0, echo.Roundtriptime, 0)
        inetStatus = PingS(inetAddress, PingCmdSize, echo)
        SocketsCleanup()

        ' The hourly history moves one row toward 0; the day history moves once an hour.
        For i As Integer = 1 To 100
            For c As Integer = 0 To 3
                HourlyChart(i - 1, c) = HourlyChart(i, c)
            Next c
        Next i
        ' Row 100 holds the newest sample: column 0 is the time in ms, 1 the timestamp, 2 the
        ' gateway and 3 the public address.
        HourlyChart(100, 0) = CStr(gwTime)
        HourlyChart(100, 1) = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        HourlyChart(100, 2) = Tadresa.Text
        HourlyChart(100, 3) = MainPublicIp
        ' Compares the first 13 characters ("yyyy-MM-dd HH") of the previous and newest rows, so
        ' DayChart shifts only when the hour changes. DayChart(100) is overwritten on every call
        ' and holds the latest time for the current hour; it moves to index 99 at the next hour
        ' change.
        If Mid(HourlyChart(99, 1), 1, 13) <> Mid(HourlyChart(100, 1), 1, 13) Then
            For i As Integer = 1 To 100
                DayChart(i - 1) = DayChart(i)
            Next i
        End If
        DayChart(100) = CStr(gwTime)
        ' The charts are redrawn only while teststart is visible; the data is collected either
        ' way.
        If teststart.Visible Then
            If grTimeFrame.Text = "1h" Then UpdateHourChart() Else UpdateDayChart()
        End If

        Dim statusText As String
        ' An Internet reply gives green even if the gateway ping failed. The yellow case leaves
        ' InitialRed as it was.
        If inetStatus = 0 Then
            stat.BackColor = System.Drawing.Color.Lime
            tray.Icon = System.Drawing.Icon.FromHandle(New Bitmap(greenicon.Image).GetHicon())
            statusText = IIf(LangSetup = "Spanish", "Conectado a Internet.", "Connected to the Internet.")
            InitialRed = 0
        ElseIf gwStatus = 0 Then
            stat.BackColor = System.Drawing.Color.Yellow
            tray.Icon = System.Drawing.Icon.FromHandle(New Bitmap(yellowicon.Image).GetHicon())
            ' The doubled ampersands display as a single "&" on a WinForms label that uses
            ' mnemonics.
            statusText = IIf(LangSetup = "Spanish", "Conectado a la red, sin Internet. Entre o use Prueba && Arreglo.", "Connected to the network, but not to the Internet. Sign in, or use Test && Fix.")
        Else
            stat.BackColor = System.Drawing.Color.Red
            tray.Icon = System.Drawing.Icon.FromHandle(New Bitmap(redicon.Image).GetHicon())
            statusText = IIf(LangSetup = "Spanish", "Sin conexión. Use Prueba && Arreglo.", "No connection. Use Test && Fix.")
            InitialRed = 1
        End If
        wrdstat.Text = IIf(gwStatus = 0, gwTime & " ms", "")
        ' Four line breaks separate the heading from the status message.
        nstatus.Text = IIf(LangSetup = "Spanish", "  Estado actual:", "  Current status:") + Environment.NewLine + Environment.NewLine + Environment.NewLine + Environment.NewLine + statusText
    End Sub

    ''' <summary>The initial test that nstatus announces, once, after the window settles.</summary>
    Private Sub firstupd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstupd.Tick
        ' Static keeps done between calls, so the startup sequence runs only once even if the
        ' timer is enabled again.
        Static done As Boolean
        firstupd.Enabled = False
        If done Then Exit Sub
        done = True
        ' Order matters: TestNewNetwork sets recentpublic and FindInDb for ResolveNetwork. When
        ' the setting is "local" it is skipped, and ResolveNetwork uses whatever recentpublic
        ' already holds.
        If GetSetting("TornedexLinkTest", "Settings", "NewNetwork", "") <> "local" Then TestNewNetwork()
        ResolveNetwork()
        DisplaySSID()
        SendAutoPings()
    End Sub

    ''' <summary>Fetches the two banners that bannertmr shows in turn.</summary>
    Private Sub OffBannerRotation()
        ' The downloads are asynchronous. The rotation timer starts at once, and a banner file is
        ' loaded only after its progress handler marks it ready.
        WC1.DownloadFileAsync(New Uri(offbannerlink & "banner1.gif"), My.Application.Info.DirectoryPath & "\banner1.gif")
        WC2.DownloadFileAsync(New Uri(offbannerlink & "banner2.gif"), My.Application.Info.DirectoryPath & "\banner2.gif")
        bannertmr.Enabled = True
    End Sub

    Private Sub WC1_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WC1.DownloadProgressChanged
        ' Tag works as a ready flag holding the file path; bannertmr_Tick loads the file once and
        ' then clears the flag.
        If e.ProgressPercentage >= 100 Then offbanner1.Tag = My.Application.Info.DirectoryPath & "\banner1.gif"
    End Sub

    Private Sub WC2_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WC2.DownloadProgressChanged
        If e.ProgressPercentage >= 100 Then offbanner2.Tag = My.Application.Info.DirectoryPath & "\banner2.gif"
    End Sub

    Private Sub bannertmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bannertmr.Tick
        ' offbanner.Tag records which box was shown last, so ticks alternate between the two. When
        ' the Tag is empty, offbanner1 comes first.
        Dim nextBanner As PictureBox = IIf(offbanner.Tag Is offbanner1, offbanner2, offbanner1)
        If nextBanner.Tag IsNot Nothing Then
            nextBanner.Image = ImageFromFile(nextBanner.Tag)
            nextBanner.Tag = Nothing
        End If
        ' If the chosen banner has not been downloaded, whatever image its box already holds
        ' (possibly none) is copied.
        offbanner.Image = nextBanner.Image
        offbanner.Tag = nextBanner
    End Sub

    Private Sub offbanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offbanner.Click
        ' Hands offbannerlink to the shell's "open" verb, which opens it with its default handler.
        Pinger2012PInvoke.SafeNative.shell32.ShellExecute(Me.Handle.ToInt32, "open", offbannerlink, Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
    End Sub

End Class
