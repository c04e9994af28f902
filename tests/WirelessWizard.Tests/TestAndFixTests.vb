''' <summary>Test &amp; Fix and advanced ping (Formtest), the channel scan and the settings.</summary>
<Collection("Forms")>
Public Class TestAndFixTests
    Private Shared Function Checklist() As Formtest
        MainWindow()
        Dim test As Formtest = Formtest.DefInstance
        For Each verdict As Label In {test.cip, test.clink, test.cinet, test.cazul, test.csign}
            verdict.Text = ""
        Next
        For i As Integer = 1 To 5
            CallPrivate(test, "tmrtest_Tick", test.tmrtest, EventArgs.Empty)
        Next
        Return test
    End Function

    <Fact>
    Public Sub ChecklistAsksTheGatewayAndAnInternetHostInTheChosenLanguage()
        ' In the isolated namespace the gateway answers and no Internet host does.
        Dim test As Formtest = Checklist()
        Assert.Equal("OK", test.cip.Text)
        Assert.Equal("OK", test.cazul.Text)
        Assert.Equal("Failed", test.cinet.Text)
        Assert.Equal(Color.Red, test.cinet.ForeColor)
        Assert.Equal("Sign in", test.csign.Text)
        Assert.StartsWith("You are on the network but not on the Internet.", test.sumar.Text)
        LangSetup = "Spanish"
        test = Checklist()
        LangSetup = "English"
        Assert.Equal("Falló", test.cinet.Text)
        Assert.Equal("Entrar", test.csign.Text)
        Assert.StartsWith("Está en la red pero no en Internet.", test.sumar.Text)
    End Sub

    <Fact>
    Public Sub PingStatisticsCountRepliesAndMisses()
        MainWindow()
        Dim test As Formtest = Formtest.DefInstance
        CallPrivate(test, "teststartLBL_Click", test.teststartLBL, EventArgs.Empty)
        test.Text1.Text = "127.0.0.1"
        CallPrivate(test, "tmrPing_Tick", test.tmrPing, EventArgs.Empty)
        CallPrivate(test, "tmrPing_Tick", test.tmrPing, EventArgs.Empty)
        test.Text1.Text = "unanswered.invalid"
        CallPrivate(test, "tmrPing_Tick", test.tmrPing, EventArgs.Empty)
        CallPrivate(test, "teststopLBL_Click", test.teststopLBL, EventArgs.Empty)
        Assert.Equal("3", test.spack.Text)
        Assert.Equal("2", test.rpack.Text)
        Assert.Equal("1", test.misspack.Text)
        Assert.Equal("97%", test.lblRank.Text)
        Assert.Equal("ip req timed out", test.Text3(0).Text)
        Assert.False(test.tmrPing.Enabled)
    End Sub

    <Fact>
    Public Sub PacketSizeSetsThePayloadOfEachPing()
        MainWindow()
        Dim test As Formtest = Formtest.DefInstance
        test.Combo2.Text = "128"
        CallPrivate(test, "Combo2_SelectedIndexChanged", test.Combo2, EventArgs.Empty)
        Assert.Equal(128, PingCmdSize.Length)
        Assert.StartsWith(test.Text2.Text & test.Text2.Text, PingCmdSize)
        test.Combo2.Text = "32"
        CallPrivate(test, "Combo2_SelectedIndexChanged", test.Combo2, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub SignalBarsLightForTheNetshStrength()
        MainWindow()
        Dim test As Formtest = Formtest.DefInstance
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh())
        CallPrivate(test, "tmrSSID_Tick", test.tmrSSID, EventArgs.Empty)
        Environment.SetEnvironmentVariable("NETSH_DATA", Nothing)
        Assert.Equal("SSID: CafeNet", test.lblSSID.Text)
        Assert.Equal("Signal: 87%", test.lblStrength.Text)
        Assert.Equal({Color.Lime, Color.Lime, Color.Lime, Color.Lime, Color.Gray},
                     {test.barr20.BackColor, test.barr40.BackColor, test.barr60.BackColor, test.barr80.BackColor, test.barr100.BackColor})
    End Sub

    <Fact>
    Public Sub ChannelScanNamesTheLeastCrowdedChannel()
        MainWindow()
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh(
            "SSID 1 : CafeNet" & vbCrLf & "    BSSID 1 : 00:11:22:33:44:66" & vbCrLf & "         Signal : 90%" & vbCrLf & "         Channel : 1" & vbCrLf &
            "SSID 2 : HarborNet" & vbCrLf & "    BSSID 1 : 00:11:22:33:44:77" & vbCrLf & "         Signal : 40%" & vbCrLf & "         Channel : 11" & vbCrLf))
        Dim scan As frmchnllist = frmchnllist.DefInstance
        ' Showing the form scans once, as its Load does.
        scan.Show()
        Assert.Equal(2, scan.ListView1.Items.Count)
        Assert.Equal("HarborNet", scan.ListView1.Items(1).SubItems(1).Text)
        Assert.Equal("Your best channel = 6", scan.Label7.Text)
        ' A network the user hides stays hidden when the scan is refreshed.
        scan.ListView1.Items(0).Checked = False
        scan.LoadChan()
        Assert.False(scan.ListView1.Items(0).Checked)
        Assert.False(scan.Labelssid(0).Visible)
        ' A refresh that finds fewer networks, or none, leaves nothing of the others.
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh(
            "SSID 1 : CafeNet" & vbCrLf & "    BSSID 1 : 00:11:22:33:44:66" & vbCrLf & "         Signal : 90%" & vbCrLf & "         Channel : 1" & vbCrLf))
        scan.LoadChan()
        Assert.Equal(1, scan.ListView1.Items.Count)
        Assert.False(scan.Labelssid(1).Visible)
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh(""))
        scan.LoadChan()
        Environment.SetEnvironmentVariable("NETSH_DATA", Nothing)
        Assert.Equal(0, scan.ListView1.Items.Count)
        scan.Close()
    End Sub

    <Fact>
    Public Sub SettingsAreSavedForTheNextStartAndSpanishTurnsTheWindow()
        Dim window As Form1 = MainWindow()
        Dim options As frmOptions = frmOptions.DefInstance
        options.Show()
        options.chkStartTray.CheckState = CheckState.Checked
        options.chkAutoping.CheckState = CheckState.Unchecked
        options.databaseChk.CheckState = CheckState.Unchecked
        options.apingCombo.Text = "60 sec"
        options.langbox.Text = "Espanol"
        CallPrivate(options, "langbox_SelectionChangeCommitted", options.langbox, EventArgs.Empty)
        options.Close()
        Assert.Equal("Ajustes", window.setmnu.Text)
        Assert.Equal("Salida", window.exmnu.Text)
        StartInTray = False
        AutopingInTray = True
        LoadSettings()
        Assert.True(StartInTray)
        Assert.False(AutopingInTray)
        Assert.Equal(60, AutopingTime)
        Assert.Equal("local", GetSetting("TornedexLinkTest", "Settings", "NewNetwork", ""))
        LangSetup = "English"
        SaveSetting("TornedexLinkTest", "Settings", "NoStartInTray", "1")
        SaveSetting("TornedexLinkTest", "Settings", "Autoping", "0")
        SaveSetting("TornedexLinkTest", "Settings", "AutopingTime", "30")
        LoadSettings()
    End Sub
End Class
