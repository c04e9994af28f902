' Reads the machine's network interfaces and DNS data to report the connection type, local
' addresses, gateways and DNS servers as text. Each function takes a fresh interface list and
' builds its own result. LocalGateways and GetDNSServers both count into the module-level
' addressCount, and LocalGateways also leaves its addresses in gatewayip. Read addressCount right
' after the call that set it, because the other function starts by resetting it to zero. TrimName
' shortens adapter descriptions for display.
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Text
Imports System.Net.Dns

Module modIP
    ''' <summary>
    ''' Count set by whichever of LocalGateways or GetDNSServers ran last.
    ''' </summary>
    Public addressCount As Integer
    ''' <summary>
    ''' Holds 11 slots (0 to 10). LocalGateways fills from slot 1 upward and never clears the array,
    ''' so slots above addressCount can still hold addresses from an earlier call.
    ''' </summary>
    Public gatewayip(10) As String

    ''' <summary>
    ''' Goes through the interfaces once per kind, so an active kind wins by priority, not by
    ''' adapter order. The order is WiFi, then WiMAX, then Ethernet, then GSM or 4G. For example,
    ''' with Ethernet and WiFi both Up, the result is "WiFi".
    ''' </summary>
    Public Function WirelessType() As String
        Dim allNetworkInterfaces() As NetworkInterface
        Dim netname As String
        Dim netstat As String
        Dim netadapt As Integer
        Dim networkstatus(20) As String


        allNetworkInterfaces = NetworkInterface.GetAllNetworkInterfaces()

        If allNetworkInterfaces Is Nothing OrElse allNetworkInterfaces.Length < 1 Then
            WirelessType = "No network"
            Exit Function
        End If

        For Each nicNetInterface In allNetworkInterfaces
            netname = nicNetInterface.NetworkInterfaceType.ToString()
            netstat = nicNetInterface.OperationalStatus.ToString()

            ' Matches the enum member names as strings, so only an adapter whose status is exactly
            ' Up counts.
            If netstat = "Up" And netname = "Wireless80211" Then
                WirelessType = "WiFi"
                Exit Function
            End If
        Next

        For Each nicNetInterface In allNetworkInterfaces
            netname = nicNetInterface.NetworkInterfaceType.ToString()
            netstat = nicNetInterface.OperationalStatus.ToString()

            If netstat = "Up" And netname = "Wman" Then
                WirelessType = "WiMAX"
                Exit Function
            End If
        Next

        For Each nicNetInterface In allNetworkInterfaces
            netname = nicNetInterface.NetworkInterfaceType.ToString()
            netstat = nicNetInterface.OperationalStatus.ToString()

            If netstat = "Up" And netname = "Ethernet" Then
                WirelessType = "Ethernet"
                Exit Function
            End If
        Next

        For Each nicNetInterface In allNetworkInterfaces
            netname = nicNetInterface.NetworkInterfaceType.ToString()
            netstat = nicNetInterface.OperationalStatus.ToString()

            If netstat = "Up" Then
                ' Wwanpp maps to "GSM" and Wwanpp2 to "4G" here, and both are checked in the same
                ' pass.
                If netname = "Wwanpp" Then
                    WirelessType = "GSM"
                    Exit Function
                ElseIf netname = "Wwanpp2" Then
                    WirelessType = "4G"
                    Exit Function
                End If
            End If
        Next

        ' An empty string means adapters exist but none of the checked kinds is Up, unlike "No
        ' network", which means no adapters at all.
        WirelessType = ""
        Exit Function

    End Function

    ''' <summary>
    ''' Returns the first address that name resolution lists for this machine's host name. If that
    ''' list were empty, the index would throw.
    ''' </summary>
    Public Function GetLocalIPAddress() As String
        ' Can only be used for Ipv4
        Dim strHostName As String
        Dim strIPAddress As String

        strHostName = System.Net.Dns.GetHostName()
        strIPAddress = System.Net.Dns.GetHostByName(strHostName).AddressList(0).ToString
        GetLocalIPAddress = strIPAddress
    End Function

    ''' <summary>
    ''' Builds two lines of text for each IPv4-capable adapter. The first is the description, cut to
    ''' 50 characters. The second is the status and type, then the first gateway, then the MAC
    ''' address.
    ''' </summary>
    Public Function LocalIPAddresses(ByVal sDelim As String) As String
        Dim allNetworkInterfaces() As NetworkInterface
        Dim sIPAddress As String
        Dim sAdapterDescription As String
        Dim sAdapterDescriptio As String
        Dim sIPTxt As New StringBuilder
        Dim sMac As String
        Dim i As Integer
        Dim sNetStatus As String
        Dim gatewayips(20) As String

        sMac = ""
        sNetStatus = ""

        Dim Ethernet As IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        Dim getadd As IPAddress() = Ethernet.AddressList

        For i = 0 To getadd.GetUpperBound(0)

            sIPAddress = Ethernet.AddressList.GetValue(i).ToString()

            If (sIPAddress = "0.0.0.0") Then
                sIPAddress = "Disconnected"
            End If

        Next


        ' Find the Active adapter

        allNetworkInterfaces = NetworkInterface.GetAllNetworkInterfaces()

        ' If no adapters return false
        If allNetworkInterfaces Is Nothing OrElse allNetworkInterfaces.Length < 1 Then
            LocalIPAddresses = "No network interfaces found."
            Exit Function
        End If


        ' Obtain the adapters Description and check all their addresses


        For Each nicNetInterface In allNetworkInterfaces

            ' Figure out if  IPv4 is supported on this interface 
            ' as taken from http://bytes.com/forum/thread930324.html
            If Not nicNetInterface.Supports(NetworkInterfaceComponent.IPv4) Then
                Continue For
            End If

            sAdapterDescriptio = nicNetInterface.Description
            ' Descriptions over 50 characters become their first 47 characters plus "...".
            sAdapterDescription = modIP.TrimName(sAdapterDescriptio, 50)

            sIPAddress = ""

            ' Get the Mac address
            sMac = nicNetInterface.GetPhysicalAddress().ToString()

            ' Get the gateway address
            Dim ipProperties As IPInterfaceProperties = nicNetInterface.GetIPProperties()
            Dim gatewayAddresses As GatewayIPAddressInformationCollection = ipProperties.GatewayAddresses
            ' The count restarts for each adapter, so gatewayips(0) always holds this adapter's
            ' first gateway.
            Dim count As Integer = 0
            For Each gatewayAddress As GatewayIPAddressInformation In gatewayAddresses
                gatewayips(count) = gatewayAddress.Address.ToString
                count = count + 1
            Next

            ' An adapter with no gateway shows no address, because sIPAddress was cleared above.
            If count > 0 Then sIPAddress = gatewayips(0)
            sNetStatus = nicNetInterface.OperationalStatus.ToString _
                        & " " & nicNetInterface.NetworkInterfaceType.ToString

            sIPTxt.Append(sAdapterDescription & System.Environment.NewLine _
            & sNetStatus & sIPAddress & " (Mac:" & sMac & ")" _
            & System.Environment.NewLine)
        Next

        LocalIPAddresses = sIPTxt.ToString
        Exit Function

    End Function

    ''' <summary>
    ''' Returns 0 when there are no interfaces and True otherwise. Results go to the shared
    ''' gatewayip and addressCount.
    ''' </summary>
    Public Function LocalGateways()
        ' Count the number of gateways

        addressCount = 0

        Dim allNetworkInterfaces() As NetworkInterface

        allNetworkInterfaces = NetworkInterface.GetAllNetworkInterfaces()

        If allNetworkInterfaces Is Nothing OrElse allNetworkInterfaces.Length < 1 Then
            LocalGateways = 0
            Exit Function
        End If

        ' Gather gateways
        For Each nicNetInterface In allNetworkInterfaces


            ' From http://msdn.microsoft.com/en-us/library/system.net.networkinformation(v=vs.80).aspx
            Dim ipProperties As IPInterfaceProperties = nicNetInterface.GetIPProperties()
            Dim gatewayAddresses As GatewayIPAddressInformationCollection = ipProperties.GatewayAddresses
            ' Collects the gateways of every adapter in list order, whatever the adapter's status.
            For Each gatewayAddress As GatewayIPAddressInformation In gatewayAddresses
                ' Slot 0 is never written. Once addressCount reaches 9, every further gateway overwrites slot
                ' 9, so addressCount holds at most 9 and the last gateway wins.
                If addressCount < 9 Then addressCount = addressCount + 1
                ' With three gateways in total, slots 1 to 3 are filled and addressCount ends at
                ' 3.
                gatewayip(addressCount) = gatewayAddress.Address.ToString
            Next

        Next

        LocalGateways = True
        Exit Function

    End Function

    ''' <summary>
    ''' Writes into the caller's array starting at index 0, so the array must have a slot for every
    ''' DNS address it might receive, or the write throws.
    ''' </summary>
    Public Function GetDNSServers(ByRef sCurrentDNSServer As String, _
                                  ByRef dnssvr() As String) As Integer
        ' from http://www.codeproject.com/KB/IP/ns_lookup.aspx

        ' Purpose: Find all connected adapters' DNS servers
        'Returns the number of DNS servers found.
        Dim allNetworkInterfaces() As NetworkInterface

        ' addressCount is shared with LocalGateways, so each call resets the other's count.
        addressCount = 0

        allNetworkInterfaces = NetworkInterface.GetAllNetworkInterfaces()

        If allNetworkInterfaces Is Nothing OrElse allNetworkInterfaces.Length < 1 Then
            GetDNSServers = 0
            Exit Function
        End If

        For Each nicNetInterface In allNetworkInterfaces
            Dim ipProperties As IPInterfaceProperties = nicNetInterface.GetIPProperties()
            Dim dnsAddresses As IPAddressCollection = ipProperties.DnsAddresses

            For Each dnsAddress As IPAddress In dnsAddresses
                dnssvr(addressCount) = dnsAddress.ToString

                ' Keeps only addresses whose text contains a dot, which is how IPv4 addresses are
                ' written. IPv6 addresses use colons and are dropped.
                If InStr(dnssvr(addressCount), ".") > 0 Then
                    addressCount = addressCount + 1
                Else
                    ' Blanking the slot without moving the count lets the next address reuse that
                    ' slot.
                    dnssvr(addressCount) = ""
                End If

            Next dnsAddress

            ' Once an IPv4 server has been stored, this is always the first one found. Before
            ' that, it takes whatever slot 0 holds, which can be the caller's old value or an
            ' empty string.
            sCurrentDNSServer = dnssvr(0)

        Next nicNetInterface

        ' The return value and addressCount are equal, and they count only the kept IPv4 servers.
        GetDNSServers = addressCount
        Exit Function


    End Function

    ''' <summary>
    ''' The result is never longer than maxLength. The last three characters become "..." when the
    ''' name is cut, so 60 characters with a limit of 50 gives 47 plus "...". A limit below 3 makes
    ''' the length given to Left negative, and Left throws.
    ''' </summary>
    Public Function TrimName(ByRef sName As String, ByRef maxLength As Integer) As String
        ' Purpose: Trim off too long names
        ' Takes: String and indication how long could be this string
        ' Returns: Trimmed string
        If sName.Length > maxLength Then
            TrimName = Microsoft.VisualBasic.Left(sName, maxLength - 3) & "..."
        Else : TrimName = sName
        End If

    End Function


    ''' <summary>
    ''' Lists only adapters that have at least one DNS server, each description followed by its
    ''' servers, one per CRLF-ended line.
    ''' </summary>
    Public Function DisplayDnsAddresses1() As String
        ' From http://msdn.microsoft.com/en-us/library/system.net.networkinformation(v=vs.80).aspx
        Dim t As String = ""
        ' Obtain a reference to each network interface.
        Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        For Each adapter As NetworkInterface In adapters
            Dim properties As IPInterfaceProperties = adapter.GetIPProperties()
            ' Write the IP address of each DNS server associated with the network interface.
            Dim dnsServers As IPAddressCollection = properties.DnsAddresses
            If dnsServers.Count > 0 Then
                t = t & adapter.Description & vbCrLf
                For Each dns As IPAddress In dnsServers
                    t = t & (dns.ToString() + vbCrLf)
                Next
            End If
        Next
        Return t


    End Function

    ''' <summary>
    ''' Unlike DisplayDnsAddresses1, lists every adapter, including those with no DNS servers.
    ''' </summary>
    Function DisplayDnsAddresses2() As String
        ' From http://msdn.microsoft.com/en-us/library/system.net.networkinformation.systemnetworkinterfaces.aspx
        Dim t As String = ""

        Dim allNetworkInterfaces() As NetworkInterface

        allNetworkInterfaces = NetworkInterface.GetAllNetworkInterfaces()

        If allNetworkInterfaces Is Nothing OrElse allNetworkInterfaces.Length < 1 Then
            ' The numeric 0 converts to the string "0", so callers receive "0" when there are no
            ' adapters.
            Return 0
        End If

        ' Look at each NIC...
        For Each nicNetInterface In allNetworkInterfaces
            t = t & nicNetInterface.Description + vbCrLf

            ' By now, we've got something to look at...
            Dim ipProperties As IPInterfaceProperties = nicNetInterface.GetIPProperties
            For Each address As IPAddress In ipProperties.DnsAddresses
                t = t & (address.ToString() + vbCrLf)
            Next
        Next
        Return t

    End Function

End Module
