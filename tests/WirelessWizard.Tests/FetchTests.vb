''' <summary>The jobs that fetch, against the web stand-in, with data of the tests' own.</summary>
<Collection("Forms")>
Public Class FetchTests
    Private Shared ReadOnly WebData As String = Environment.GetEnvironmentVariable("WEB_DATA")

    <Fact>
    Public Sub PublicAddressFoundInTheDatabaseNamesTheNetwork()
        Dim window As Form1 = MainWindow()
        ' The stand-in answers with the caller's address, here the loopback one.
        pipfile = {"", "192.0.2.1", "Elsewhere", "OTHER", "Porto, Portugal", "10.0.0.1", "",
                   "127.0.0.1", "TestNet", "EXAMPLE NET", "Anytown, CA, US", "192.168.7.1", "ann@example.com", "", "", "", "", ""}
        PublicData = 12
        pipi = 13
        window.TestNewNetwork()
        Assert.Equal("127.0.0.1", MainPublicIp)
        Assert.Equal("Network: TestNet", window.netnameLbl.Text)
        Assert.Equal("Provider: Example Net", window.Provider.Text)
        Assert.Equal("US - CA, Anytown", window.Citylbl.Text)
        Assert.Equal("192.168.7.1", MainGateway)
        Assert.Equal("Network added by ann (1)", window.AddedBy.Text)
        Assert.False(USonly)
        ' An entry matched by its first nine characters alone, in a two-letter place.
        pipfile(7) = "127.0.0.10"
        pipfile(10) = "NY, US"
        window.TestNewNetwork()
        Assert.Equal("US, NY", window.Citylbl.Text)
        Assert.True(USonly)
        ' An address file with an empty first line keeps what was found before.
        IO.File.WriteAllText(IO.Path.Combine(WebData, "publicip.php"), vbCrLf)
        Try
            window.TestNewNetwork()
        Finally
            IO.File.Delete(IO.Path.Combine(WebData, "publicip.php"))
        End Try
        Assert.Equal("127.0.0.1", MainPublicIp)
        Assert.Equal("Network: TestNet", window.netnameLbl.Text)
        LoadPublicDb()
    End Sub

    <Fact>
    Public Sub UpdateCheckComparesTheServedVersion()
        Dim window As Form1 = MainWindow()
        IO.File.WriteAllText(IO.Path.Combine(WebData, "ver8.txt"), window.Text)
        Using answers As New Dialogs(DialogResult.No)
            frmOptions.DefInstance.chkupdate_Click(Nothing, EventArgs.Empty)
            IO.File.WriteAllText(IO.Path.Combine(WebData, "ver8.txt"), "Wireless Wizard 6.0")
            frmOptions.DefInstance.chkupdate_Click(Nothing, EventArgs.Empty)
            Assert.Equal({"Update Info: You are using current version.",
                          "Update Info: New version available! Download and install Wireless Wizard 6.0 ?"}, answers.Said)
        End Using
        IO.File.Delete(IO.Path.Combine(WebData, "ver8.txt"))
    End Sub

    ''' <summary>Runs this test program as ChildProcess with the argument, until it ends.</summary>
    Private Shared Function Child(argument As String) As Process
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WirelessWizard.Tests.exe") & """ " & argument) With {.UseShellExecute = False}
        Dim started As Process = Process.Start(start)
        Assert.True(started.WaitForExit(60000))
        Return started
    End Function

    ''' <summary>Whether the check holds within ten seconds, for what the ended child or a form's timers started.</summary>
    Private Shared Function Eventually(check As Func(Of Boolean)) As Boolean
        For waited As Integer = 1 To 100
            If check() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        Return check()
    End Function

    <Fact>
    Public Sub UpdateStartsTheDownloadedInstallerAndCloses()
        Dim log As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(IO.Path.Combine(WebData, "ver8.txt"), "Wireless Wizard 9.0")
        Environment.SetEnvironmentVariable("WINAPI_LOG", log)
        Try
            Assert.Equal(0, Child("--update").ExitCode)
            Assert.True(Eventually(Function() IO.File.ReadAllText(log).Contains("update installer stand-in for tornedex8.upd")), "the installer started")
        Finally
            Environment.SetEnvironmentVariable("WINAPI_LOG", Nothing)
            IO.File.Delete(IO.Path.Combine(WebData, "ver8.txt"))
        End Try
    End Sub

    <Fact>
    Public Sub ProfileUpdateReplacesTheDatabaseAndRestarts()
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim database As String = IO.Path.Combine(folder, "publicdb.ini")
        Dim original As String = IO.File.ReadAllText(database)
        IO.File.WriteAllText(IO.Path.Combine(WebData, "sync.php"), "198.51.100.9" & vbCrLf & "FreshNet" & vbCrLf)
        Dim marker As String = IO.Path.Combine(folder, "restarted.txt")
        IO.File.Delete(marker)
        Try
            Child("--profile-update")
            Assert.Equal("198.51.100.9" & vbCrLf & "FreshNet" & vbCrLf, IO.File.ReadAllText(database))
            Assert.True(Eventually(Function() IO.File.Exists(marker)), "the program started again")
        Finally
            IO.File.WriteAllText(database, original)
            IO.File.Delete(IO.Path.Combine(WebData, "sync.php"))
        End Try
    End Sub

    <Fact>
    Public Sub NetRankScoresEachStageAndSubmitsTheTotal()
        Dim rank As frmNetRank = frmNetRank.DefInstance
        rank.tmrStart.Enabled = False
        SetField(rank, "s1", 100.0R)
        SetField(rank, "s2", 102.0R)
        SetField(rank, "totalrank", 0)
        CallPrivate(rank, "DWNLComplete")
        Assert.Equal("31628kbps", rank.bndwLbl.Text)
        Assert.Equal("30/50", rank.partrank(0).Text)
        rank.avgtime.Text = "25.5"
        rank.jittpack.Text = "3"
        rank.misspack.Text = "0.5"
        SetField(rank, "testcount", 105)
        CallPrivate(rank, "Resulting")
        Assert.Equal("9/15", rank.partrank(1).Text)
        SetField(rank, "testcount", 205)
        CallPrivate(rank, "Resulting")
        Assert.Equal("11/15", rank.partrank(3).Text)
        SetField(rank, "testcount", 300)
        CallPrivate(rank, "Resulting")
        Assert.Equal("12/15", rank.partrank(2).Text)
        Dim security As Integer = If(WirelessType() = "Ethernet", 5, 0)
        Assert.Equal("Network Score = " & (62 + security) & "/100" & Environment.NewLine & "Very Good Connection", rank.Label5.Text)
        Dim scores As String = IO.File.ReadAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "web", "scores.txt"))
        Assert.Contains("score=" & (62 + security), scores)
        rank.Close()
    End Sub

    <Fact>
    Public Sub NetRankGoesOnPastAFailedDownloadAndAPingErrorAndClosingResumesAutoping()
        MainWindow()
        Dim rank As frmNetRank = frmNetRank.DefInstance
        rank.tmrStart.Enabled = False
        rank.Show()
        Assert.False(Form1.DefInstance.tmrAutoping.Enabled)
        ' Folders stand where the speed file and the log would be written.
        Dim speedFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "speed.jpg")
        Dim log As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wirelesswizard.log")
        IO.Directory.CreateDirectory(speedFile)
        IO.Directory.CreateDirectory(log)
        Try
            CallPrivate(rank, "starthot_Click", rank.starthot, EventArgs.Empty)
            Assert.True(Eventually(Function() rank.tmrPing.Enabled), "the ping stages started")
            rank.tmrPing.Enabled = False
            Assert.Equal("Not tested", rank.bndwLbl.Text)
            Assert.Equal("", rank.partrank(0).Text)
            rank.Text1.Text = "unanswered.invalid"
            CallPrivate(rank, "SendAPing")
            Assert.Equal("ip req timed out", rank.Text3(0).Text)
        Finally
            IO.Directory.Delete(speedFile)
            IO.Directory.Delete(log)
        End Try
        rank.Close()
        Assert.True(Form1.DefInstance.tmrAutoping.Enabled)
    End Sub
End Class
