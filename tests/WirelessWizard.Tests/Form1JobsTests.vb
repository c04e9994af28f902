''' <summary>The main window's jobs that have logic of their own, through its handlers.</summary>
<Collection("Forms")>
Public Class Form1JobsTests
    Private Shared Function Reported(action As Action) As String
        Dim log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("WINAPI_LOG", log)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("WINAPI_LOG", Nothing)
        End Try
        Return IO.File.ReadAllText(log)
    End Function

    <Fact>
    Public Sub SearchAsksForTheBoxWordsNearTheNetworkWhenLocal()
        Dim window As Form1 = MainWindow()
        window.googletxt.Text = "pizza"
        LocalSrchTxt = "IL, Springfield"
        window.localsrch.CheckState = CheckState.Checked
        Assert.Contains("file=""http://www.google.com/search?q=pizza%20IL%2C%20Springfield""",
                        Reported(Sub() CallPrivate(window, "srchbutt_Click", window.srchbutt, EventArgs.Empty)))
        window.localsrch.CheckState = CheckState.Unchecked
        Assert.Contains("file=""http://www.google.com/search?q=pizza""",
                        Reported(Sub() CallPrivate(window, "srchbutt_Click", window.srchbutt, EventArgs.Empty)))
    End Sub

    <Fact>
    Public Sub NetworkDetailAndIpConfigurationShowThisMachine()
        Dim window As Form1 = MainWindow()
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh())
        Using answers As New Dialogs()
            CallPrivate(window, "siamnu_Click", window.siamnu, EventArgs.Empty)
            CallPrivate(window, "sicmnu_Click", window.sicmnu, EventArgs.Empty)
            Environment.SetEnvironmentVariable("NETSH_DATA", Nothing)
            Assert.Contains("SSID                   : CafeNet", answers.Said(0))
            Dim loopback As String = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()(0).Description
            Assert.StartsWith(window.sicmnu.Text & ": ", answers.Said(1))
            Assert.Contains(loopback, answers.Said(1))
            Assert.Contains("DNS:", answers.Said(1))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingGoesToTheTrayAndTheTrayRestores()
        Dim window As Form1 = MainWindow()
        Assert.Equal(0, window.mojemenu.DropDownItems.Count)
        Assert.Equal(8, window.Ctx_tray.Items.Count)
        Assert.Contains(window.emnu, window.Ctx_tray.Items.Cast(Of ToolStripItem)())
        window.Close()
        Assert.False(window.IsDisposed)
        Assert.False(window.Visible)
        Assert.True(window.tray.Visible)
        CallPrivate(window, "tray_MouseClick", window.tray, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(window.Visible)
        Assert.Equal(FormWindowState.Normal, window.WindowState)
    End Sub
End Class
