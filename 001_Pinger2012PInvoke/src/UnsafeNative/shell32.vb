Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module shell32
    ''' <summary>
    ''' Cbsize must be set to the structure size before the call.
    ''' </summary>
    Public Declare Function Shell_NotifyIcon Lib "shell32" (ByVal dwMessage As Integer, ByRef pnid As Notifyicondata) As Boolean
    ''' <summary>
    ''' Results above 32 mean success.
    ''' </summary>
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByRef lpOperation As String, ByRef lpFile As String, ByRef lpParameters As String, ByRef lpDirectory As String, ByVal nShowCmd As Integer) As Integer
End Module
End Namespace
