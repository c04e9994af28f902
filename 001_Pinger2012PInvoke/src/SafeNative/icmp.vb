' Forwards the ICMP echo functions unchanged to their UnsafeNative declarations. A caller opens a
' handle with IcmpCreateFile, sends echoes on it with IcmpSendEcho, then releases it with
' IcmpCloseHandle.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module icmp
    Public Function IcmpCloseHandle(ByVal IcmpHandle As Integer) As Integer
        Return UnsafeNative.icmp.IcmpCloseHandle(IcmpHandle)
    End Function
    Public Function IcmpCreateFile() As Integer
        Return UnsafeNative.icmp.IcmpCreateFile()
    End Function
    ''' <summary>
    ''' ReplySize tells the native side how many bytes of ReplyBuffer it may fill; the result is the
    ''' number of replies stored, 0 on failure.
    ''' </summary>
    Public Function IcmpSendEcho(ByVal IcmpHandle As Integer, ByVal DestinationAddress As Integer, ByRef RequestData As String, ByVal RequestSize As Integer, ByVal RequestOptions As Integer, _
    ByRef ReplyBuffer As UnsafeNative.Structures.Icmp_Echo_Reply, ByVal ReplySize As Integer, ByVal Timeout As Integer) As Integer
        Return UnsafeNative.icmp.IcmpSendEcho(IcmpHandle, DestinationAddress, RequestData, RequestSize, RequestOptions, _
    ReplyBuffer, ReplySize, Timeout)

    End Function
End Module
End Namespace
