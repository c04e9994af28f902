' Sets up the main window when it loads and runs its lifecycle events. Loading moves menu items
' into the tray icon's menu and applies the color, provider, location and logo settings. It also
' fills the ping-target list, prepares the ping chart series, reads or seeds the reminder date and
' interval kept in registry settings, and applies Spanish or English captions before calling
' JumpToTray. On the first Shown event the window hides itself if it is set to start in the tray.
' Closing a visible window in the normal state minimizes it to the tray; any other close ends the
' process, and DisplaySSID refreshes the network name through a lookup chosen by Windows version.
Imports System.Math
Imports System.ComponentModel
Imports System.Net.NetworkInformation

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    Public WithEvents stat As System.Windows.Forms.Label
    Public WithEvents stat2 As System.Windows.Forms.Label
    Public WithEvents AdImg As System.Windows.Forms.PictureBox
    Public WithEvents donmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ShapeHelper1 As Artinsoft.VB6.Gui.ShapeHelper
    Public WithEvents testfixlbl As System.Windows.Forms.Label
    Public WithEvents lblRank As System.Windows.Forms.Label
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Private Sub Form1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The tray icon stays hidden during setup; its context menu is attached further down.
        tray.Visible = False
        ' Copy the items first, because each one is taken out of its old menu before it is added
        ' to the tray menu. Doing that while looping over DropDownItems would change the collection
        ' being looped. The items end up only in the tray menu.
        Dim sourceList As New List(Of ToolStripItem)

        For Each i As ToolStripItem In mojemenu.DropDownItems
            sourceList.Add(i)
        Next

        For Each x In sourceList
            mojemenu.DropDownItems.Remove(x)
            Ctx_tray.Items.Add(x)
        Next

        ' From here on, right-clicking the tray icon shows the items moved out of mojemenu.
        tray.ContextMenuStrip = Ctx_tray

        offbanner.BackColor = Color1
        ' Keeps the search button's starting back color as an OLE color integer, for code that
        ' works with that format.
        buttface = ColorTranslator.ToOle(srchbutt.BackColor)
        IP_ADDRESS = MainGateway
        ProvDefault = ProvSetup

        If AutopingInTray = True Then

            tmrAutoping.Enabled = True
        End If

        ' A saved logo of "wifi.gif" is shown as "default.gif" instead; wifi.gif is used as the
        ' network-type fallback for Image2 below.
        If MainLogo = "wifi.gif" Then
            MainLogo = "default.gif"
        End If
        ' Each image loads only when its file exists; otherwise the control keeps its current
        ' image.
        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & MainLogo) Then
            Image1.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & MainLogo)
        End If
        wtypelbl.Text = WirelessType()
        ' The type picture is looked up by type name, so a type of "3G" loads providers\3G.gif.
        If bFileExists(My.Application.Info.DirectoryPath & "\providers\" & WirelessType() & ".gif") Then
            Image2.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & WirelessType() & ".gif")
        End If
        ' With no wireless type, wifi.gif is loaded without the existence check the other images
        ' get.
        If wtypelbl.Text = "" Then
            Image2.Image = ImageFromFile(My.Application.Info.DirectoryPath & "\providers\" & "wifi.gif")
        End If


        Text1.Text = IP_ADDRESS
        BackColor = Color1
        Text = "Wireless Wizard 7.0"
        localsrch.BackColor = Color1
        bandtest.BackColor = Color1
        AddedBy.BackColor = Color1
        Label5.BackColor = Color1
        netinfoLbl.BackColor = Color1
        aimLbl.BackColor = Color1
        Frame2.BackColor = Color1
        Label9.BackColor = Color1
        Frame3.BackColor = Color1
        updLbl.BackColor = Color1
        Picture1.BackColor = Color1
        Picture2.BackColor = Color1
        Picture5.BackColor = Color1
        Citylbl.BackColor = Color1
        netnameLbl.BackColor = Color1
        Provider.BackColor = Color1
        bestchan.BackColor = Color1
        stat.BackColor = Color.White

        WebMailCustom = WebMail
        encChoice = 1
        emailChoice = 1

        NextPing = 0
        ' Holds seconds since midnight, so 13:30:00 gives 48600; the count starts again from 0
        ' after midnight.
        hibercounter = DateTime.Now.TimeOfDay.TotalSeconds

        offbannerlink = "http://www.syberex.com/"

        Provider.Text = "Provider: " & ProvSetup
        NetName = WirelessType()
        netnameLbl.Text = "Network: " & NetName

        Citylbl.Text = LocSetup

        NextPingo = 0
        pingcurr = 5000
        ' The first list entry below reads Tadresa.Text as it stands after CheckGateway.
        CheckGateway()
        ' Only indexes 1 to 11 are filled and added, so Combo1 item n-1 holds addressList(n).
        Dim addressList(12) As String
        addressList(1) = IIf(Tadresa.Text <> "0.0.0.0", "gateway", "-----------------------------------")
        addressList(2) = "dns server"
        addressList(3) = "www.google.com"
        addressList(4) = "www.google.co.uk"
        addressList(5) = "www.google.co.jp"
        addressList(6) = "www.facebook.com"
        addressList(7) = "www.yahoo.com"
        addressList(8) = "www.tornedex.com"
        addressList(9) = "www.akamai.com"
        addressList(10) = "192.168.0.1"
        addressList(11) = "192.168.1.1"
        Combo1.Items.Clear()
        For x = 1 To 11
            Combo1.Items.Add(addressList(x))
        Next x

        If addressList(1) = "gateway" Then
            Combo1.Text = "gateway"
        Else
            Combo1.Text = "www.google.com"
            Tadresa.Text = "74.125.87.99"
        End If
        DayChart(76) = "1"
        PingChart.BackColor = Color1
        PingChart.ChartAreas.Item(0).BackColor = Color1
        ' Clears all series so that the chart holds only the single "pings" line series set up
        ' here.
        PingChart.Series.Clear()
        With s
            .Name = "pings"
            .IsVisibleInLegend = False
            .ChartType = DataVisualization.Charting.SeriesChartType.Line

        End With
        PingChart.Series.Add(s)

        OffBannerRotation()

        ' An empty value marks the first run: today's date and a 15-day interval are saved. On
        ' later runs both are read back as strings and converted when assigned.
        If GetSetting("TornedexLinkTest", "DonationPop", "Last") = "" Then

            StoredDate = DateTime.Today
            StoredInterval = 15
            SaveSetting("TornedexLinkTest", "DonationPop", "Last", StoredDate)
            SaveSetting("TornedexLinkTest", "DonationPop", "Interval", "15")
        Else
            StoredDate = GetSetting("TornedexLinkTest", "DonationPop", "Last")
            StoredInterval = GetSetting("TornedexLinkTest", "DonationPop", "Interval")
        End If

        ' "Automatic" makes DisplaySSID query without an adapter filter.
        frmOptions.DefInstance.wificard.Text = "Automatic"

        nstatus.Text = "  Current status:" + Environment.NewLine + Environment.NewLine + Environment.NewLine + Environment.NewLine + "Running initial test, please wait"

        'INTERNATIONALIZATION

        If LangSetup = "Spanish" Then

            ' Only the exact value "Spanish" selects this branch; any other LangSetup value,
            ' including an empty one, gets the English captions.
            srchbutt.Image = buscarbutt.Image
            srchbutthot.Image = buscarbutthot.Image
            tstnow.Image = probarpic.Image
            tstnowm.Image = probarhotpic.Image
            signinbutt.Image = entrarpic.Image
            signinmbutt.Image = entrarhotpic.Image

            Frame2.Text = "Servicios al Usuario:"
            Frame3.Text = "Servicios al Ping:"
            tmnu.Text = "Herramientas"
            netinfoLbl.Text = "Demonstrar Network Info"
            tnmmnu.Text = "Prueba & Arreglo"
            emnu.Text = "Salida"
            exmnu.Text = "Salida"

            xoptmnu.Text = "Opciones"
            cfumnu.Text = "Chequerar Actualizacion"
            settmnu.Text = "Ajustes"
            setmnu.Text = "Ajustes"
            xtlmnu.Text = "Herramientas"
            tfmnu.Text = "Prueba & Arreglo"
            siamnu.Text = "Demostrar Network Info"
            sicmnu.Text = "IP configuración"
            oncmnu.Text = "Conexiones de red abiertas"
            rbtmnu.Text = "Prueba de la anchura de banda"

            siatmnu.Text = "Demostrar Network Info"
            onctmnu.Text = "Conexiones de red abiertas"
            rbttmnu.Text = "Prueba de la anchura de banda"

            aimLbl.Text = "WiFi Modem Aliniar "
            awmmnu.Text = "Aliniar antenna"
            awmtmnu.Text = "Aliniar antenna"
            nstatus.Text = "  Estado actual:" + Environment.NewLine + Environment.NewLine + Environment.NewLine + Environment.NewLine + "    La prueba inicial corriente, espera por favor "

        Else

            srchbutt.Image = srchpic.Image
            srchbutthot.Image = srchhotpic.Image
            tstnow.Image = tstpic.Image
            tstnowm.Image = tsthotpic.Image
            signinbutt.Image = sinpic.Image
            signinmbutt.Image = sinhotpic.Image

            Frame2.Text = "Tools:"
            Frame3.Text = "Ping Tools:"
            optmnu.Text = "Options"
            netinfoLbl.Text = "Show Network Detail"
            ' A doubled ampersand shows one literal "&" in the menu text, because a single one
            ' marks an access key.
            tnmmnu.Text = "Test && Fix"
            emnu.Text = "Exit"
            exmnu.Text = "Exit"
            xoptmnu.Text = "Options"
            cfumnu.Text = "Check for Update"
            settmnu.Text = "Settings"
            setmnu.Text = "Settings"
            tfmnu.Text = "Test && Fix"
            siamnu.Text = "Show Network Detail"
            sicmnu.Text = "Show IP configuration"
            oncmnu.Text = "Open Network Connections"
            rbtmnu.Text = "Run Bandwidth Test"

            siatmnu.Text = "Show Network Detail"
            onctmnu.Text = "Open Network Connections"
            rbttmnu.Text = "Run Bandwidth Test"
            aimLbl.Text = "Advanced Ping / Aim Wireless"
            awmmnu.Text = "Advanced Ping / Aim Wireless"
            awmtmnu.Text = "Advanced Ping / Aim Wireless"

        End If

        ' Called only after every caption and setting above is in place.
        JumpToTray()
    End Sub
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag makes the start-in-tray hide happen only the first time the window is shown.
        If DidStartupTasks = False Then
            DidStartupTasks = True
            If StartInTray = True Then
                Me.Hide()
                InTray = True
            End If
        End If
    End Sub
    Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        If isInitializingComponent Then
            Exit Sub
        End If

        ' Resizes during component initialization are ignored; any later resize just enables the
        ' firstupd timer.
        firstupd.Enabled = True

    End Sub
    Private Sub Form1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' Moving over the bare form clears the hover effects: AddedBy goes back to a regular font,
        ' and the normal search button replaces the hot one.
        AddedBy.Font = New System.Drawing.Font(AddedBy.Font, System.Drawing.FontStyle.Regular)
        srchbutt.Visible = True
        srchbutthot.Visible = False
    End Sub
    Private Sub Form1_Closing(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles Me.Closing

        ' Closing is cancelled only when the window is both visible and in the normal state. A
        ' minimized or hidden window falls to the exit path.
        If (Me.WindowState = FormWindowState.Normal And Me.Visible = True) Then
            eventArgs.Cancel = True
            MinimizeToTray()
        Else
            ' The autoping timer is stopped and the window is restored and shown before shutdown.
            tmrAutoping.Enabled = False
            WindowState = FormWindowState.Normal
            Me.Show()


            ' The tray icon is hidden so it does not stay in the notification area.
            ' Environment.Exit then ends the process at once with code 0.
            tray.Visible = False
            Environment.Exit(0)
        End If
    End Sub
    Private Sub DisplaySSID()

        If IsWinVistaPlus() = False Then
            ' Builds a filter clause from the chosen adapter name in double quotes. For example, a
            ' card named "Wireless LAN" gives ` AND instancename="Wireless LAN"`.
            Dim instance As String = " AND instancename=" & Chr(34) & frmOptions.DefInstance.wificard.Text & Chr(34)
            If frmOptions.DefInstance.wificard.Text = "Automatic" Then instance = ""
            Dim SSID As String = modWlan.SSID(instance)

            ' On "Not available" from either lookup, the previous NetName and label are kept.
            If SSID <> "Not available" Then

                ' Drops the last character of the returned SSID, so "HomeNetX" becomes "HomeNet".
                NetName = Mid(SSID, 1, SSID.Length - 1)
                netnameLbl.Text = "Network: " & NetName

            End If
        Else
            'VISTA SSID
            Dim SSID As String = VistaSSID()
            If SSID <> "Not available" Then
                netnameLbl.Text = "Network: " & SSID
                NetName = SSID
            End If
        End If

        ' A 3G connection overrides whatever name either lookup produced.
        If WirelessType() = "3G" Then

            NetName = "3G"
            netnameLbl.Text = "Network: " & NetName
        End If

    End Sub
End Class
