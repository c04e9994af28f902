' Resolves host names and addresses and sends ICMP echo requests through the .NET Ping class,
' copying the round-trip time into a caller-supplied echo reply structure and returning the status
' as an Integer. PingS and PingL differ only in their timeout (500 ms versus 2000 ms) and their
' log prefix. On an exception, both append a line to a log in the user's documents folder and
' report a timed-out status. GetStatusCode turns these numeric statuses into text.
' SocketsInitialize and SocketsCleanup wrap Winsock startup and cleanup, which Winsock expects to
' be called in matched pairs.
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports System.Text

Module modPing

    Private Const IP_SUCCESS As Integer = 0
    ''' <summary>
    ''' Statuses are offsets from 11000, matching the Windows IP status numbering, so a cast
    ''' IPStatus lands on these constants; for example IPStatus.TimedOut is 11010, which equals
    ''' IP_REQ_TIMED_OUT.
    ''' </summary>
    Private Const IP_STATUS_BASE As Integer = 11000
    Private Const IP_BUF_TOO_SMALL As Integer = (IP_STATUS_BASE + 1)
    Private Const IP_DEST_NET_UNREACHABLE As Integer = (IP_STATUS_BASE + 2)
    Private Const IP_DEST_HOST_UNREACHABLE As Integer = (IP_STATUS_BASE + 3)
    Private Const IP_DEST_PROT_UNREACHABLE As Integer = (IP_STATUS_BASE + 4)
    Private Const IP_DEST_PORT_UNREACHABLE As Integer = (IP_STATUS_BASE + 5)
    Private Const IP_NO_RESOURCES As Integer = (IP_STATUS_BASE + 6)
    Private Const IP_BAD_OPTION As Integer = (IP_STATUS_BASE + 7)
    Private Const IP_HW_ERROR As Integer = (IP_STATUS_BASE + 8)
    Private Const IP_PACKET_TOO_BIG As Integer = (IP_STATUS_BASE + 9)
    Private Const IP_REQ_TIMED_OUT As Integer = (IP_STATUS_BASE + 10)
    Private Const IP_BAD_REQ As Integer = (IP_STATUS_BASE + 11)
    Private Const IP_BAD_ROUTE As Integer = (IP_STATUS_BASE + 12)
    Private Const IP_TTL_EXPIRED_TRANSIT As Integer = (IP_STATUS_BASE + 13)
    Private Const IP_TTL_EXPIRED_REASSEM As Integer = (IP_STATUS_BASE + 14)
    Private Const IP_PARAM_PROBLEM As Integer = (IP_STATUS_BASE + 15)
    Private Const IP_SOURCE_QUENCH As Integer = (IP_STATUS_BASE + 16)
    Private Const IP_OPTION_TOO_BIG As Integer = (IP_STATUS_BASE + 17)
    Private Const IP_BAD_DESTINATION As Integer = (IP_STATUS_BASE + 18)
    Private Const IP_ADDR_DELETED As Integer = (IP_STATUS_BASE + 19)
    Private Const IP_SPEC_MTU_CHANGE As Integer = (IP_STATUS_BASE + 20)
    Private Const IP_MTU_CHANGE As Integer = (IP_STATUS_BASE + 21)
    Private Const IP_UNLOAD As Integer = (IP_STATUS_BASE + 22)
    Private Const IP_ADDR_ADDED As Integer = (IP_STATUS_BASE + 23)
    Private Const IP_GENERAL_FAILURE As Integer = (IP_STATUS_BASE + 50)
    ''' <summary>
    ''' Shares the value 11050 with IP_GENERAL_FAILURE.
    ''' </summary>
    Private Const MAX_IP_STATUS As Integer = (IP_STATUS_BASE + 50)
    Private Const IP_PENDING As Integer = (IP_STATUS_BASE + 255)

    ''' <summary>
    ''' Both timeouts are in milliseconds. They serve as the Send timeout and also as the round-trip
    ''' time reported when a ping throws.
    ''' </summary>
    Private Const PING_TIMEOUT As Integer = 500
    Private Const PINGL_TIMEOUT As Integer = 2000
    Private Const WS_VERSION_REQD As Integer = &H101
    Private Const MIN_SOCKETS_REQD As Integer = 1
    Private Const SOCKET_ERROR As Integer = -1
    Private Const INADDR_NONE As Integer = &HFFFFFFFF
    Private Const MAX_WSADescription As Integer = 256
    Private Const MAX_WSASYSStatus As Integer = 128
    ''' <summary>
    ''' With &amp;H101, the high byte gives (&amp;H101 &gt;&gt; 8) And &amp;HFF = 1 and the low byte
    ''' gives &amp;H101 And &amp;HFF = 1.
    ''' </summary>
    Private Const WS_VERSION_MAJOR As Integer = (WS_VERSION_REQD >> 8) And &HFF
    Private Const WS_VERSION_MINOR As Integer = WS_VERSION_REQD And &HFF
    Private Const AF_INET As Integer = 2

    Public Function GetIPFromHostName(ByVal sHostName As String) As String
        On Error GoTo L0

        ' InStr is 1-based and returns 0 when no dot is found.
        If InStr(sHostName, ".") > 0 Then
            GetIPFromHostName = System.Net.Dns.GetHostEntry(sHostName).AddressList(0).ToString()
            Exit Function
        End If
L0:
        GetIPFromHostName = "0.0.0.0"
    End Function

    ''' <summary>
    ''' Fills ECHO in place and returns the status code. Datasize is set to 32 on both paths,
    ''' whatever the length of sDataToSend.
    ''' </summary>
    Public Function PingS(ByRef sAddress As String, ByRef sDataToSend As String, ByRef ECHO As Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply) As Integer

        'return result
        Dim lRet As Integer = 0

        'output for ping command in form of IP address
        Dim oPing As New Ping()
        Dim oReply As PingReply
        Try

            ' The payload is the UTF-8 bytes of sDataToSend. A ping that simply gets no answer
            ' comes back as a reply status, so the Catch handles exceptions such as a failed name
            ' resolution or a bad argument.
            oReply = oPing.Send(sAddress, PING_TIMEOUT, Encoding.UTF8.GetBytes(sDataToSend))
            ' An IPStatus cast to Integer, so Success gives 0 (IP_SUCCESS). RoundtripTime is a
            ' Long in milliseconds and is narrowed by CInt.
            lRet = CType(oReply.Status, Integer)

            'return info to calling sub
            ECHO.Roundtriptime = CInt(oReply.RoundtripTime)
            ECHO.Datasize = 32

        Catch ex As Exception
            Dim MyDocsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            ' The log goes to the user's documents folder, which the user can write to, unlike an
            ' install folder. AppendAllText creates the file if it is missing.
            System.IO.File.AppendAllText(MyDocsPath & "\wirelesswizard.log", DateTime.Now.ToString() & " PingS Error occurred: " & ex.Message & Environment.NewLine)
            ' After an exception the caller sees 11010 with a round-trip of 500, which is
            ' indistinguishable from a real timeout.
            lRet = IP_REQ_TIMED_OUT
            ECHO.Datasize = 32
            ECHO.Roundtriptime = PING_TIMEOUT
        End Try
        ' Placed after the Try block so the Ping is disposed on both the success and the
        ' handled-error paths.
        oPing.Dispose()

        PingS = lRet

    End Function

    ''' <summary>
    ''' Same flow as PingS, but it waits up to 2000 ms and reports that value as the round-trip on
    ''' failure.
    ''' </summary>
    Public Function PingL(ByRef sAddress As String, ByRef sDataToSend As String, ByRef ECHO As Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply) As Integer

        'return result
        Dim lRet As Integer = 0

        'output for ping command in form of IP address
        Dim oPing As New Ping()
        Dim oReply As PingReply
        Try

            oReply = oPing.Send(sAddress, PINGL_TIMEOUT, Encoding.UTF8.GetBytes(sDataToSend))
            lRet = CType(oReply.Status, Integer)

            'return info to calling sub
            ECHO.Roundtriptime = CInt(oReply.RoundtripTime)
            ECHO.Datasize = 32

        Catch ex As Exception
            Dim MyDocsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            System.IO.File.AppendAllText(MyDocsPath & "\wirelesswizard.log", DateTime.Now.ToString() & " PingL Error occurred: " & ex.Message & Environment.NewLine)
            lRet = IP_REQ_TIMED_OUT
            ECHO.Datasize = 32
            ECHO.Roundtriptime = PINGL_TIMEOUT
        End Try
        oPing.Dispose()
        PingL = lRet

    End Function

    ''' <summary>
    ''' A nonzero result from WSACleanup means failure. It is only shown to the user in a message
    ''' box, and the caller gets no result back.
    ''' </summary>
    Public Sub SocketsCleanup()

        If (Pinger2012PInvoke.SafeNative.wsock32.WSACleanup() <> 0) Then
            MessageBox.Show("Windows Sockets error occurred in Cleanup.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Requests Winsock 1.1 with a freshly created Wsadata and returns True only when WSAStartup
    ''' returns 0.
    ''' </summary>
    Public Function SocketsInitialize() As Boolean

        Dim WSAD As Pinger2012PInvoke.UnsafeNative.Structures.Wsadata = Pinger2012PInvoke.UnsafeNative.Structures.Wsadata.CreateInstance()

        Return (Pinger2012PInvoke.SafeNative.wsock32.WSAStartup(WS_VERSION_REQD, WSAD) = 0)

    End Function

    ''' <summary>
    ''' status is passed ByRef but never changed. Any value without a matching case yields "unknown
    ''' msg returned".
    ''' </summary>
    Public Function GetStatusCode(ByRef status As Integer) As String

        Dim msg As String
        msg = ""
        Select Case status
            Case IP_SUCCESS
                msg = "ip success"
            ' SOCKET_ERROR is -1.
            Case SOCKET_ERROR
                msg = "inet_addr: bad IP format"
            ' Matches the literal value 500. On failure PingS and PingL report 11010, not this
            ' value.
            Case PING_TIMEOUT
                msg = "ping timeout"
            Case IP_BUF_TOO_SMALL
                msg = "ip buf too_small"
            Case IP_DEST_NET_UNREACHABLE
                msg = "ip dest net unreachable"
            Case IP_DEST_HOST_UNREACHABLE
                msg = "ip dest host unreachable"
            Case IP_DEST_PROT_UNREACHABLE
                msg = "ip dest prot unreachable"
            Case IP_DEST_PORT_UNREACHABLE
                msg = "ip dest port unreachable"
            Case IP_NO_RESOURCES
                msg = "ip no resources"
            Case IP_BAD_OPTION
                msg = "ip bad option"
            Case IP_HW_ERROR
                msg = "ip hw_error"
            Case IP_PACKET_TOO_BIG
                msg = "ip packet too_big"
            Case IP_REQ_TIMED_OUT
                msg = "ip req timed out"
            Case IP_BAD_REQ
                msg = "ip bad req"
            Case IP_BAD_ROUTE
                msg = "ip bad route"
            Case IP_TTL_EXPIRED_TRANSIT
                msg = "ip ttl expired transit"
            Case IP_TTL_EXPIRED_REASSEM
                msg = "ip ttl expired reassem"
            Case IP_PARAM_PROBLEM
                msg = "ip param_problem"
            Case IP_SOURCE_QUENCH
                msg = "ip source quench"
            Case IP_OPTION_TOO_BIG
                msg = "ip option too_big"
            Case IP_BAD_DESTINATION
                msg = "ip bad destination"
            Case IP_ADDR_DELETED
                msg = "ip addr deleted"
            Case IP_SPEC_MTU_CHANGE
                msg = "ip spec mtu change"
            Case IP_MTU_CHANGE
                msg = "ip mtu_change"
            Case IP_UNLOAD
                msg = "ip unload"
            Case IP_ADDR_ADDED
                msg = "ip addr added"
            ' Because IP_GENERAL_FAILURE and MAX_IP_STATUS are both 11050, this case covers both.
            Case IP_GENERAL_FAILURE
                msg = "ip general failure"
            Case IP_PENDING
                msg = "ip pending"
            Case Else
                msg = "unknown  msg returned"
        End Select

        GetStatusCode = msg

    End Function

    Function DNSlookup(ByRef IP As String) As String
        On Error GoTo L0


        Dim hostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(IP)
        Return hostEntry.HostName
' Reached only through On Error, because the successful path returns before this label.
L0:
        Return "0.0.0.0"
    End Function


End Module
