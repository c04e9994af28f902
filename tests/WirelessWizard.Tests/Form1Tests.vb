''' <summary>The main window through the program's own start, and the rules of its ping rank.</summary>
<Collection("Forms")>
Public Class Form1Tests
    <Fact>
    Public Sub StartOpensTheDefaultInstanceWithTheNetworkFilledIn()
        Dim window As Form1 = MainWindow()
        Assert.Same(Form1.DefInstance, window)
        Assert.True(window.Visible)
        Assert.Equal(modIP.WirelessType(), window.wtypelbl.Text)
        Assert.StartsWith("Network: ", window.netnameLbl.Text)
        Assert.StartsWith("Provider: ", window.Provider.Text)
        Assert.StartsWith("  Current status:", window.nstatus.Text)
        Assert.Equal(11, window.Combo1.Items.Count)
        ' In the isolated namespace there is a gateway, and the list shows it as the target.
        Assert.Equal("gateway", window.Combo1.Text)
        Assert.True(PublicData > 0, "publicdb.ini is read at the start")
        Assert.Equal(PublicData + 1, pipi)
    End Sub

    <Fact>
    Public Sub AddPingSeedsTheRingThenAveragesTheLastFifteen()
        Dim window As Form1 = MainWindow()
        SetField(window, "NextPingo", 0)
        Assert.Equal(255, CallPrivate(window, "AddPing", 255))
        Assert.Equal(238, CallPrivate(window, "AddPing", 0))
        For i As Integer = 1 To 14
            CallPrivate(window, "AddPing", 0)
        Next
        ' Fifteen zeros have pushed every 255 out of the ring.
        Assert.Equal(0, CallPrivate(window, "AddPing", 0))
    End Sub

    <Fact>
    Public Sub RankPercentBandsFollowRepliesAndMisses()
        Dim window As Form1 = MainWindow()
        SetField(window, "NextPingo", 0)
        window.Tadresa.Text = "127.0.0.1"
        CallPrivate(window, "SendTPing")
        Assert.Equal("100%", window.lblRank.Text)
        Assert.Equal(Color.Lime, window.lblRank.BackColor)
        window.Tadresa.Text = "unanswered.invalid"
        ' The error of each miss is logged outside the program's folder, which may be read-only.
        Dim blocked As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wirelesswizard.log")
        IO.Directory.CreateDirectory(blocked)
        Try
            For i As Integer = 1 To 6
                CallPrivate(window, "SendTPing")
            Next
        Finally
            IO.Directory.Delete(blocked)
        End Try
        Assert.Equal("74%", window.lblRank.Text)
        Assert.Equal(Color.Yellow, window.lblRank.BackColor)
        CallPrivate(window, "SendTPing")
        CallPrivate(window, "SendTPing")
        Assert.Equal("62%", window.lblRank.Text)
        Assert.Equal(Color.Red, window.lblRank.BackColor)
        window.tmrPing.Enabled = False
    End Sub
End Class
