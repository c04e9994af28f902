' Declares the icmp.dll echo functions. Declare without a charset keyword uses ANSI, so
' RequestData goes out as single-byte text.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module icmp
    Declare Function IcmpCloseHandle Lib "icmp.dll" (ByVal IcmpHandle As Integer) As Integer
    Declare Function IcmpCreateFile Lib "icmp.dll" () As Integer
    ''' <summary>
    ''' ReplyBuffer is passed by reference so the native call fills the Icmp_Echo_Reply in place.
    ''' </summary>
    Declare Function IcmpSendEcho Lib "icmp.dll" (ByVal IcmpHandle As Integer, ByVal DestinationAddress As Integer, ByVal RequestData As String, ByVal RequestSize As Integer, ByVal RequestOptions As Integer, ByRef ReplyBuffer As Icmp_Echo_Reply, ByVal ReplySize As Integer, ByVal Timeout As Integer) As Integer
End Module
End Namespace
