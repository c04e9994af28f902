' Defines value types shaped like the Win32 and Winsock records that this program's native
' declarations fill or read, such as Wsadata for WSAStartup, Icmp_Echo_Reply for IcmpSendEcho and
' Notifyicondata for Shell_NotifyIcon. VB structures cannot give instance fields starting values,
' so a New instance leaves every array field Nothing. Types with arrays therefore offer a shared
' CreateInstance that allocates them, and callers should build instances through it before handing
' them to native code. Clone, where present, copies the value and then gives the copy its own
' arrays. Fields declared with Dim are Public, and structures are laid out sequentially by
' default.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module Structures

    ''' <summary>
    ''' Receives Winsock details from WSAStartup; ByValArray makes the two byte arrays inline blocks
    ''' inside the record rather than pointers.
    ''' </summary>
    Public Structure Wsadata
        Dim Wversion As Short
        Dim Whighversion As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=256)> _
        Public Szdescription() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> _
        Public Szsystemstatus() As Byte
        Dim Wmaxsockets As Integer
        Dim Wmaxudpdg As Integer
        Dim Dwvendorinfo As Integer
        'Maximum lengths of the text fields in the WSADATA structure
        Private Const MAX_WSADescription As Integer = 256
        Private Const MAX_WSASYSStatus As Integer = 128

        ''' <summary>
        ''' The init flag is not used, since both callers need fresh arrays. New Byte(256) has 257
        ''' elements because a VB array bound is the highest index, not the length.
        ''' </summary>
        Private Shared Sub InitStruct(ByRef result As Wsadata, ByVal init As Boolean)
            result.Szdescription = New Byte(MAX_WSADescription) {}
            result.Szsystemstatus = New Byte(MAX_WSASYSStatus) {}
        End Sub

        ''' <summary>
        ''' Allocates both arrays so the value is ready to pass to WSAStartup.
        ''' </summary>
        Public Shared Function CreateInstance() As Wsadata
            Dim result As New Wsadata()
            InitStruct(result, True)
            Return result
        End Function

        ''' <summary>
        ''' Assigning Me copies the numbers but also the array references, so InitStruct swaps in
        ''' new arrays before Array.Copy fills them; without that step the copy and the original
        ''' would share buffers. The counts 257 and 129 are the full array lengths.
        ''' </summary>
        Public Function Clone() As Wsadata
            Dim result As Wsadata = Me
            InitStruct(result, False)
            Array.Copy(Me.Szdescription, result.Szdescription, 257)
            Array.Copy(Me.Szsystemstatus, result.Szsystemstatus, 129)
            Return result
        End Function
    End Structure

    ''' <summary>
    ''' With CharSet.Auto, szPname marshals as a pointer to a string whose character width follows
    ''' the platform, Unicode on NT-based Windows.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Public Structure Target
        Public dwType As Integer
        Public dwDeviceID As Integer
        Public wMid As Integer
        Public wPid As Integer
        Public vDriverVersion As Integer
        Public szPname As String
    End Structure

    Public Structure System_Info
        Dim Dwoemid As Integer
        Dim Dwpagesize As Integer
        Dim Lpminimumapplicationaddress As Integer
        Dim Lpmaximumapplicationaddress As Integer
        Dim Dwactiveprocessormask As Integer
        Dim Dwnumberofprocessors As Integer
        Dim Dwprocessortype As Integer
        Dim Dwallocationgranularity As Integer
        Dim Wprocessorlevel As Short
        Dim Wprocessorrevision As Short
    End Structure

    ''' <summary>
    ''' nLength should hold the record's size, 12 bytes for three Integers.
    ''' </summary>
    Public Structure SECURITY_ATTRIBUTES
        Dim nLength As Integer
        Dim lpSecurityDescriptor As Integer
        Dim bInheritHandle As Integer
    End Structure

    ''' <summary>
    ''' Receives the handles and ids of a process and its primary thread.
    ''' </summary>
    Public Structure Process_Information
        'thread and process information
        Dim Hprocess As Integer
        Dim Hthread As Integer
        Dim Dwprocessid As Integer
        Dim Dwthreadid As Integer
    End Structure

    ''' <summary>
    ''' Cb should hold the marshalled size; the three strings marshal as pointers, not inline text.
    ''' </summary>
    Public Structure Startupinfo
        Dim Cb As Integer
        Dim Lpreserved As String
        Dim Lpdesktop As String
        Dim Lptitle As String
        Dim Dwx As Integer
        Dim Dwy As Integer
        Dim Dwxsize As Integer
        Dim Dwysize As Integer
        Dim Dwxcountchars As Integer
        Dim Dwycountchars As Integer
        Dim Dwfillattribute As Integer
        Dim Dwflags As Integer
        Dim Wshowwindow As Short
        Dim Cbreserved2 As Short
        Dim Lpreserved2 As Integer
        Dim Hstdinput As Integer
        Dim Hstdoutput As Integer
        Dim Hstderror As Integer

        ''' <summary>
        ''' Only CreateInstance passes True. Clone passes False and keeps the copied strings, and
        ''' because strings are immutable, sharing them cannot let one copy change the other.
        ''' </summary>
        Private Shared Sub InitStruct(ByRef result As Startupinfo, ByVal init As Boolean)
            If init Then
                result.Lpreserved = String.Empty
                result.Lpdesktop = String.Empty
                result.Lptitle = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The strings start as String.Empty, so they marshal as pointers to empty text rather than
        ''' null pointers.
        ''' </summary>
        Public Shared Function CreateInstance() As Startupinfo
            Dim result As New Startupinfo()
            InitStruct(result, True)
            Return result
        End Function
        Public Function Clone() As Startupinfo
            Dim result As Startupinfo = Me
            InitStruct(result, False)
            Return result
        End Function
    End Structure

    ''' <summary>
    ''' The tip text is an inline block of 64 characters (ByValArray) inside the record, reached
    ''' through the Sztip property.
    ''' </summary>
    Public Structure Notifyicondata
        Dim Cbsize As Integer
        Dim Hwnd As Integer
        Dim Uid As Integer
        Dim Uflags As Integer
        Dim Ucallbackmessage As Integer
        Dim Hicon As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=64)> _
        Private _Sztip() As Char

        Public Property Sztip() As String
            Get
                ' New String over the whole array keeps trailing NUL characters, so a short tip
                ' comes back padded with them up to the array length.
                Return New String(_Sztip)
            End Get
            Set(ByVal value As String)
                Artinsoft.VB6.Utils.MemoryHelper.CopyValueToArray(_Sztip, value)
            End Set
        End Property

        ''' <summary>
        ''' The init flag is not used; New Char(64) allocates 65 elements.
        ''' </summary>
        Private Shared Sub InitStruct(ByRef result As Notifyicondata, ByVal init As Boolean)
            result._Sztip = New Char(64) {}
        End Sub

        Public Shared Function CreateInstance() As Notifyicondata
            Dim result As New Notifyicondata()
            InitStruct(result, True)
            Return result
        End Function

        ''' <summary>
        ''' Follows the same pattern as Wsadata.Clone: the fresh array comes first, then the first
        ''' 64 characters are copied.
        ''' </summary>
        Public Function Clone() As Notifyicondata
            Dim result As Notifyicondata = Me
            InitStruct(result, False)
            Array.Copy(Me._Sztip, result._Sztip, 64)
            Return result
        End Function
    End Structure

    Public Structure IP_ADDRESS_STRING
        <VBFixedArray(15)> Public IpAddr() As Byte
        Public Shared Function CreateInstance() As IP_ADDRESS_STRING
            Dim result As New IP_ADDRESS_STRING()
            result.IpAddr = New Byte(15) {}
            Return result
        End Function
    End Structure
    Public Structure IP_MASK_STRING
        <VBFixedArray(15)> Public IpMask() As Byte
        Public Shared Function CreateInstance() As IP_MASK_STRING
            Dim result As New IP_MASK_STRING()
            result.IpMask = New Byte(15) {}
            Return result
        End Function
    End Structure
    ''' <summary>
    ''' dwNext holds the native address of the next entry in a list, 0 at the end. CreateInstance
    ''' also allocates the arrays inside the nested address and mask records.
    ''' </summary>
    Public Structure IP_ADDR_STRING
        Dim dwNext As Integer
        Public IpAddress As IP_ADDRESS_STRING
        Public IpMask As IP_MASK_STRING
        Dim dwContext As Integer
        Public Shared Function CreateInstance() As IP_ADDR_STRING
            Dim result As New IP_ADDR_STRING()
            result.IpAddress = IP_ADDRESS_STRING.CreateInstance()
            result.IpMask = IP_MASK_STRING.CreateInstance()
            Return result
        End Function
    End Structure

    ''' <summary>
    ''' Each name array has its length constant plus 4 elements, because the bound given is length
    ''' plus 3; for example, HostName gets 132 for 128.
    ''' </summary>
    Public Structure FIXED_INFO
        Private Const MAX_HOSTNAME_LEN As Integer = 128
        Private Const MAX_DOMAIN_NAME_LEN As Integer = 128
        Private Const MAX_SCOPE_ID_LEN As Integer = 256
        <VBFixedArray(MAX_HOSTNAME_LEN + 3)> Public HostName() As Byte
        <VBFixedArray(MAX_DOMAIN_NAME_LEN + 3)> Public DomainName() As Byte
        Dim CurrentDnsServer As Integer
        Public DnsServerList As IP_ADDR_STRING
        Dim NodeType As Integer
        <VBFixedArray(MAX_SCOPE_ID_LEN + 3)> Public ScopeId() As Byte
        Dim EnableRouting As Integer
        Dim EnableProxy As Integer
        Dim EnableDns As Integer

        ''' <summary>
        ''' Allocates every array, including those inside DnsServerList, since New leaves all of
        ''' them Nothing.
        ''' </summary>
        Public Shared Function CreateInstance() As FIXED_INFO
            Dim result As New FIXED_INFO()
            result.HostName = New Byte(MAX_HOSTNAME_LEN + 3) {}
            result.DomainName = New Byte(MAX_DOMAIN_NAME_LEN + 3) {}
            result.DnsServerList = IP_ADDR_STRING.CreateInstance()
            result.ScopeId = New Byte(MAX_SCOPE_ID_LEN + 3) {}
            Return result
        End Function
    End Structure
    ''' <summary>
    ''' Uses the same layout as IP_ADDR_STRING, but holds the two 16-byte arrays directly instead of
    ''' through wrapper records.
    ''' </summary>
    Public Structure IP_ADDR_STRING_DNS
        Dim dwNext As Integer
        <VBFixedArray(15)> Public IpAddress() As Byte
        <VBFixedArray(15)> Public IpMask() As Byte
        Dim dwContext As Integer
        Public Shared Function CreateInstance() As IP_ADDR_STRING_DNS
            Dim result As New IP_ADDR_STRING_DNS()
            result.IpAddress = New Byte(15) {}
            result.IpMask = New Byte(15) {}
            Return result
        End Function
    End Structure

    ''' <summary>
    ''' Holds one entry of the adapter list, and dwNext links to the next entry. sAdapterName gets
    ''' 260 elements and sDescription 132; sIpAddress gets 8 (bound 7), and dwAddressLength tells
    ''' how many of them are used.
    ''' </summary>
    Public Structure IP_ADAPTER_INFO
        Private Const MAX_ADAPTER_NAME_LENGTH As Integer = 256
        Private Const MAX_ADAPTER_DESCRIPTION_LENGTH As Integer = 128
        Private Const MAX_ADAPTER_ADDRESS_LENGTH As Integer = 8
        Dim dwNext As Integer
        Dim ComboIndex As Integer
        <VBFixedArray(MAX_ADAPTER_NAME_LENGTH + 3)> Public sAdapterName() As Byte
        <VBFixedArray(MAX_ADAPTER_DESCRIPTION_LENGTH + 3)> Public sDescription() As Byte
        Dim dwAddressLength As Integer
        <VBFixedArray(MAX_ADAPTER_ADDRESS_LENGTH - 1)> Public sIpAddress() As Byte
        Dim dwIndex As Integer
        Dim uType As Integer
        Dim uDhcpEnabled As Integer
        Dim CurrentIpAddress As Integer
        Public IpAddressList As IP_ADDR_STRING
        Public GatewayList As IP_ADDR_STRING
        Public DhcpServer As IP_ADDR_STRING
        Dim bHaveWins As Integer
        Public PrimaryWinsServer As IP_ADDR_STRING
        Public SecondaryWinsServer As IP_ADDR_STRING
        Dim LeaseObtained As Integer
        Dim LeaseExpires As Integer

        Public Shared Function CreateInstance() As IP_ADAPTER_INFO
            Dim result As New IP_ADAPTER_INFO()
            result.sAdapterName = New Byte(MAX_ADAPTER_NAME_LENGTH + 3) {}
            result.sDescription = New Byte(MAX_ADAPTER_DESCRIPTION_LENGTH + 3) {}
            result.sIpAddress = New Byte(MAX_ADAPTER_ADDRESS_LENGTH - 1) {}
            result.IpAddressList = IP_ADDR_STRING.CreateInstance()
            result.GatewayList = IP_ADDR_STRING.CreateInstance()
            result.DhcpServer = IP_ADDR_STRING.CreateInstance()
            result.PrimaryWinsServer = IP_ADDR_STRING.CreateInstance()
            result.SecondaryWinsServer = IP_ADDR_STRING.CreateInstance()
            Return result
        End Function
    End Structure

    ''' <summary>
    ''' Four single bytes followed by an Integer give 8 bytes with no padding, and the Integer lands
    ''' on a 4-byte boundary.
    ''' </summary>
    Public Structure ICMP_OPTIONS
        Dim Ttl As Byte
        Dim Tos As Byte
        Dim Flags As Byte
        Dim OptionsSize As Byte
        Dim OptionsData As Integer
    End Structure

    ''' <summary>
    ''' Five Integers plus the 8-byte options make a 28-byte reply header. _Data reserves room after
    ''' it for the echoed payload, which Datapointer addresses and Datasize measures. Status 0 means
    ''' the echo succeeded, and Roundtriptime is in milliseconds.
    ''' </summary>
    Public Structure Icmp_Echo_Reply
        Dim Address As Integer
        Dim Status As Integer
        Dim Roundtriptime As Integer
        Dim Datasize As Integer
        Dim Datapointer As Integer
        Dim Options As ICMP_OPTIONS
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2050)> _
        Private _Data() As Char

        Public Property Data() As String
            Get
                ' Like Sztip, the whole array is turned into text, trailing NUL characters
                ' included.
                Return New String(_Data)
            End Get
            Set(ByVal value As String)
                Artinsoft.VB6.Utils.MemoryHelper.CopyValueToArray(_Data, value)
            End Set
        End Property

        ''' <summary>
        ''' The init flag is not used; New Char(2050) allocates 2051 elements.
        ''' </summary>
        Private Shared Sub InitStruct(ByRef result As Icmp_Echo_Reply, ByVal init As Boolean)
            result._Data = New Char(2050) {}
        End Sub

        Public Shared Function CreateInstance() As Icmp_Echo_Reply
            Dim result As New Icmp_Echo_Reply()
            InitStruct(result, True)
            Return result
        End Function

        ''' <summary>
        ''' The fresh array comes first so the copy owns its buffer, then 2050 characters are
        ''' copied.
        ''' </summary>
        Public Function Clone() As Icmp_Echo_Reply
            Dim result As Icmp_Echo_Reply = Me
            InitStruct(result, False)
            Array.Copy(Me._Data, result._Data, 2050)
            Return result
        End Function
    End Structure

End Module
End Namespace
