' Declares URLDownloadToFileA, which saves the resource at szURL to szFileName and returns 0 on
' success. Pass 0 for pCaller, dwReserved and lpfnCB when there is no caller object or progress
' callback.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module urlmon
    <DllImport("urlmon", EntryPoint:="URLDownloadToFileA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function URLDownloadToFile(ByVal pCaller As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef szURL As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef szFileName As String, ByVal dwReserved As Integer, ByVal lpfnCB As Integer) As Integer
    End Function

End Module
End Namespace
