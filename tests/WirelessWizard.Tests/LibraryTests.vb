Imports System.Runtime.InteropServices
Imports Pinger2012PInvoke.SafeNative
Imports Pinger2012PInvoke.UnsafeNative.Structures

''' <summary>Each job of the library, through SafeNative, as the program and its example call it.</summary>
Public Class LibraryTests
    <Fact>
    Public Sub PingLoopbackFillsTheReply()
        Dim handle As Integer = icmp.IcmpCreateFile()
        Dim reply As Icmp_Echo_Reply = Icmp_Echo_Reply.CreateInstance()
        Dim address As Integer = wsock32.inet_addr("127.0.0.1")
        Assert.Equal(1, icmp.IcmpSendEcho(handle, address, "Echo This", 9, 0, reply, Marshal.SizeOf(reply), 1000))
        icmp.IcmpCloseHandle(handle)
        Assert.Equal(0, reply.Status)
        Assert.Equal(address, reply.Address)
        Assert.Equal(9, reply.Datasize)
        Assert.StartsWith("Echo This" & Chr(0), reply.Data)
    End Sub

    <Fact>
    Public Sub SocketsStartParseAndCleanUp()
        Dim data As Wsadata = Wsadata.CreateInstance()
        Assert.Equal(0, wsock32.WSAStartup(&H101, data))
        Assert.NotEqual(CByte(0), data.Szdescription(0))
        Assert.Equal(&H201C000, wsock32.inet_addr("0.192.1.2"))
        Assert.Equal(-1, wsock32.inet_addr("no address"))
        Assert.Equal(0, wsock32.WSACleanup())
    End Sub

    <Fact>
    Public Sub RegistryValueIsStoredAndReadBack()
        Assert.Equal("OK", modRegistry.SetHKCURegistryInfo("Software\Tornedex\Tray", "Start", "1"))
        Assert.Equal("1", modRegistry.GetHKCURegistryInfo("Software\Tornedex\Tray", "Start"))
        Assert.Equal("", modRegistry.GetHKCURegistryInfo("Software\Tornedex\Tray", "Missing"))
    End Sub

    <Fact>
    Public Sub SystemFolderHoldsNetshAndAdaptersFillTheBufferTheyAskFor()
        Dim folder As String = New String(Chr(0), 512)
        Dim length As Integer = kernel32.GetSystemDirectoryB(folder, 512)
        Assert.True(IO.File.Exists(IO.Path.Combine(Left(folder, length), "netsh.exe")))
        Dim size As Integer
        Assert.Equal(111, iphlpapi.GetAdaptersInfo(0, size))
        ' The second call gets a buffer of that size, by its first byte.
        Dim adapters(size - 1) As Byte
        Assert.Equal(0, iphlpapi.GetAdaptersInfo(adapters(0), size))
        Dim adapterName As String = Text.Encoding.ASCII.GetString(adapters, 8, 260).Split(Chr(0))(0)
        Assert.Contains(adapterName, Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(Function(adapter) adapter.Name))
        size = 0
        Assert.Equal(111, iphlpapi.GetNetworkParams(0, size))
        Dim params(size - 1) As Byte
        Assert.Equal(0, iphlpapi.GetNetworkParams(params(0), size))
        Assert.Equal(Net.Dns.GetHostName(), Text.Encoding.ASCII.GetString(params, 0, 132).Split(Chr(0))(0))
    End Sub

    <Fact>
    Public Sub MemoryAndStringsWorkOnRealMemory()
        Dim handle As Integer = kernel32.GlobalAlloc(0, 64)
        Dim pointer As Integer = kernel32.GlobalLock(handle)
        Marshal.Copy(Text.Encoding.ASCII.GetBytes("wizard" & Chr(0)), 0, New IntPtr(pointer), 7)
        Assert.Equal(6, kernel32.lstrlenA(pointer))
        Dim copy As String = Space(7)
        kernel32.lstrcpyA(copy, pointer)
        Assert.Equal("wizard" & Chr(0), copy)
        Marshal.Copy(Text.Encoding.Unicode.GetBytes("wiz" & Chr(0)), 0, New IntPtr(pointer), 8)
        Assert.Equal(3, kernel32.lstrlenW(pointer))
        Assert.Equal(0, kernel32.GlobalFree(handle))
        Dim watch As Stopwatch = Stopwatch.StartNew()
        kernel32.Sleep(200)
        Assert.True(watch.ElapsedMilliseconds >= 190)
    End Sub

    <Fact>
    Public Sub NetshReadersTakeTheWirelessAdapterFromItsOutput()
        Environment.SetEnvironmentVariable("NETSH_DATA", TestData.Netsh())
        Try
            Assert.Equal("CafeNet", modWlan.VistaSSID())
            Assert.Equal("87%", modWlan.VistaSIGNAL())
            Dim inRange() As String = modWlan.VistaInRange().Split(Environment.NewLine)
            Assert.Equal("SSID 1 : CafeNet", inRange(0).Trim())
            Assert.Equal("Channel            : 6", inRange(3).Trim())
        Finally
            Environment.SetEnvironmentVariable("NETSH_DATA", Nothing)
        End Try
        Assert.Equal("Not available", modWlan.VistaSSID())
    End Sub
End Class
