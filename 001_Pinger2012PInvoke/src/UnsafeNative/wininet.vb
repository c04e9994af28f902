' Declares DeleteUrlCacheEntryA with the URL sent as an ANSI VBByRefStr buffer. SetLastError lets
' Marshal.GetLastWin32Error report why a zero result failed.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module wininet
    <DllImport("Wininet.dll", EntryPoint:="DeleteUrlCacheEntryA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function DeleteUrlCacheEntry(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszUrlName As String) As Integer
    End Function
End Module
End Namespace
