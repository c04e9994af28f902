' Forwards the Winsock calls; WSAStartup must succeed before other socket calls, and each
' successful WSAStartup is balanced by one WSACleanup.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module wsock32
    Public Function WSAStartup(ByVal wVersionRequired As Integer, ByRef lpWSADATA As UnsafeNative.Structures.Wsadata) As Integer
        Return UnsafeNative.wsock32.WSAStartup(wVersionRequired, lpWSADATA)
    End Function
    Public Function WSACleanup() As Integer
        Return UnsafeNative.wsock32.WSACleanup()
    End Function
    Public Function inet_addr(ByRef s As String) As Integer
        Return UnsafeNative.wsock32.inet_addr(s)
    End Function

End Module
End Namespace
