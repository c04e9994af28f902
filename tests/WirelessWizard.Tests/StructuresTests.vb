Imports Pinger2012PInvoke.UnsafeNative.Structures

''' <summary>The rules of UnsafeNative.Structures that the callers of the library rest on.</summary>
Public Class StructuresTests
    <Fact>
    Public Sub WsadataBuffersAreAllocatedAndCloneCopiesThem()
        Dim original As Wsadata = Wsadata.CreateInstance()
        Assert.Equal(257, original.Szdescription.Length)
        Assert.Equal(129, original.Szsystemstatus.Length)
        original.Szdescription(0) = 65
        Dim copy As Wsadata = original.Clone()
        Assert.Equal(CByte(65), copy.Szdescription(0))
        copy.Szdescription(0) = 66
        copy.Szsystemstatus(0) = 67
        Assert.Equal(CByte(65), original.Szdescription(0))
        Assert.Equal(CByte(0), original.Szsystemstatus(0))
    End Sub

    <Fact>
    Public Sub NotifyIconTipKeepsTheWholeBufferAndCloneDoesNotShareIt()
        Dim data As Notifyicondata = Notifyicondata.CreateInstance()
        data.Sztip = "Wizard"
        Assert.Equal(65, data.Sztip.Length)
        Assert.Equal("Wizard" & New String(Chr(0), 59), data.Sztip)
        Dim copy As Notifyicondata = data.Clone()
        copy.Sztip = "Other"
        Assert.StartsWith("Wizard" & Chr(0), data.Sztip)
        Assert.StartsWith("Other" & Chr(0), copy.Sztip)
        data.Sztip = New String("x"c, 80)
        Assert.Equal(New String("x"c, 65), data.Sztip)
    End Sub

    <Fact>
    Public Sub EchoReplyDataIsEmptyUntilAllocatedAndCloneDoesNotShareIt()
        Assert.Equal("", (New Icmp_Echo_Reply()).Data)
        Dim reply As Icmp_Echo_Reply = Icmp_Echo_Reply.CreateInstance()
        Assert.Equal(2051, reply.Data.Length)
        reply.Data = "echo"
        Dim copy As Icmp_Echo_Reply = reply.Clone()
        copy.Data = "other"
        Assert.StartsWith("echo" & Chr(0), reply.Data)
        Assert.StartsWith("other" & Chr(0), copy.Data)
    End Sub

    <Fact>
    Public Sub NestedBuffersOfTheAdapterStructuresAreAllocated()
        Dim info As FIXED_INFO = FIXED_INFO.CreateInstance()
        Assert.Equal(132, info.HostName.Length)
        Assert.Equal(260, info.ScopeId.Length)
        Assert.Equal(16, info.DnsServerList.IpAddress.IpAddr.Length)
        Dim adapter As IP_ADAPTER_INFO = IP_ADAPTER_INFO.CreateInstance()
        Assert.Equal(260, adapter.sAdapterName.Length)
        Assert.Equal(8, adapter.sIpAddress.Length)
        Assert.Equal(16, adapter.GatewayList.IpMask.IpMask.Length)
        Assert.Equal(String.Empty, Startupinfo.CreateInstance().Lptitle)
    End Sub
End Class
