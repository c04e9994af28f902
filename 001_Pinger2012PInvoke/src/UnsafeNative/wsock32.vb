Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module wsock32

    ''' <summary>
    ''' Returns zero on success. Each successful call needs a matching WSACleanup.
    ''' </summary>
    Public Declare Function WSAStartup Lib "wsock32.dll" (ByVal wVersionRequired As Integer, ByRef lpWSADATA As Wsadata) As Integer
    Public Declare Function WSACleanup Lib "wsock32.dll" () As Integer
    Public Declare Function inet_addr Lib "wsock32.dll" (ByRef s As String) As Integer

End Module
End Namespace
