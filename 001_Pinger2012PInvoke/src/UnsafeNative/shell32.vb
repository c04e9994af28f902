' Declares two ANSI shell32 entry points through explicit DllImport, so the entry names and
' marshalling are fixed rather than left to Declare defaults.
Imports System.Runtime.InteropServices
Imports System.Security
Imports Pinger2012PInvoke.UnsafeNative.Structures

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module shell32
    ''' <summary>
    ''' dwMessage selects whether the icon is added, modified or deleted, and pnid.Cbsize must hold
    ''' the record's marshalled size.
    ''' </summary>
    <DllImport("shell32", EntryPoint:="Shell_NotifyIconA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function Shell_NotifyIcon(ByVal dwMessage As Integer, ByRef pnid As Notifyicondata) As Boolean
    End Function
    ''' <summary>
    ''' VBByRefStr passes each string as an ANSI buffer and copies any change back into the caller's
    ''' variable, as VB6 ByRef strings behaved. A result above 32 means success.
    ''' </summary>
    <DllImport("shell32.dll", EntryPoint:="ShellExecuteA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function ShellExecute(ByVal hwnd As Integer,
                                 <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpOperation As String,
                                 <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpFile As String,
                                 <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpParameters As String,
                                 <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpDirectory As String,
                                 ByVal nShowCmd As Integer) As Integer
    End Function
End Module
End Namespace
