' Declares wsock32 functions through explicit ANSI DllImport.
Imports System.Runtime.InteropServices
Imports System.Security
Imports Pinger2012PInvoke.UnsafeNative.Structures

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module wsock32
    <DllImport("wsock32", EntryPoint:="inet_addr", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function inet_addr(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef s As String) As Integer
    End Function
    <DllImport("wsock32", EntryPoint:="WSACleanup", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function WSACleanup() As Integer
    End Function
    ''' <summary>
    ''' wVersionRequired packs the major version in the low byte and the minor version in the high
    ''' byte, for example &amp;H101 for 1.1. A result of 0 means success, and lpWSADATA is then
    ''' filled.
    ''' </summary>
    <DllImport("wsock32", EntryPoint:="WSAStartup", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function WSAStartup(ByVal wVersionRequired As Integer, ByRef lpWSADATA As Wsadata) As Integer
    End Function
End Module
End Namespace
