' Forwards kernel32 calls to UnsafeNative.kernel32 with no checks added. The memory calls go
' together: GlobalAlloc returns a handle, GlobalLock turns it into a pointer that lstrlenA,
' lstrlenW and lstrcpyA can read, and GlobalFree releases the handle.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module kernel32
    Public Function GetCurrentProcess() As Integer
        Return UnsafeNative.kernel32.GetCurrentProcess()
    End Function
    ''' <summary>
    ''' Path must already be at least cbBytes characters long, since the native call writes into it;
    ''' the result is the length written, or the size needed when the buffer is too short.
    ''' </summary>
    Public Function GetSystemDirectoryB(ByRef Path As String, ByVal cbBytes As Integer) As Integer
        Return UnsafeNative.kernel32.GetSystemDirectoryB(Path, cbBytes)
    End Function
    Public Function GlobalAlloc(ByVal wFlags As Integer, ByVal dwBytes As Integer) As Integer
        Return UnsafeNative.kernel32.GlobalAlloc(wFlags, dwBytes)
    End Function
    Public Function GlobalFree(ByVal hMem As Integer) As Integer
        Return UnsafeNative.kernel32.GlobalFree(hMem)
    End Function
    Public Function GlobalLock(ByVal hMem As Integer) As Integer
        Return UnsafeNative.kernel32.GlobalLock(hMem)
    End Function
    Public Function lstrcpyA(ByRef RetVal As String, ByVal ptr As Integer) As Integer
        Return UnsafeNative.kernel32.lstrcpyA(RetVal, ptr)
    End Function
    Public Function lstrlenA(ByVal lpString As Integer) As Integer
        Return UnsafeNative.kernel32.lstrlenA(lpString)
    End Function
    Public Function lstrlenW(ByVal lpString As Integer) As Integer
        Return UnsafeNative.kernel32.lstrlenW(lpString)
    End Function
    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        UnsafeNative.kernel32.Sleep(dwMilliseconds)
    End Sub
End Module
End Namespace
