Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module shell32
    ''' <summary>
    ''' Returns True on success.
    ''' </summary>
    Public Function Shell_NotifyIcon(ByVal dwMessage As Integer, ByRef pnid As UnsafeNative.Structures.Notifyicondata) As Boolean
        Return UnsafeNative.shell32.Shell_NotifyIcon(dwMessage, pnid)
    End Function
    ''' <summary>
    ''' A result of 32 or less is an error code; higher values mean the launch succeeded.
    ''' </summary>
    Public Function ShellExecute(ByVal hwnd As Integer, ByRef lpOperation As String, ByRef lpFile As String, ByRef lpParameters As String, ByRef lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        ' Mono's VBByRefStr marshalling fails on Nothing; an empty string means the same to the shell.
        Return UnsafeNative.shell32.ShellExecute(hwnd, lpOperation, lpFile, If(lpParameters, ""), If(lpDirectory, ""), nShowCmd)
    End Function
End Module
End Namespace
