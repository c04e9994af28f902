' Declares kernel32 functions for the system path, global memory, string reads from raw pointers
' and sleeping; string arguments use Declare's default ANSI form.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module kernel32
    'Win API
    Public Declare Function GetCurrentProcess Lib "kernel32" () As Integer
    Public Declare Function GetSystemDirectoryB Lib "kernel32" Alias "GetSystemDirectoryA" (ByVal Path As String, ByVal cbBytes As Integer) As Integer
    Declare Function GlobalAlloc Lib "kernel32" (ByVal wFlags As Integer, ByVal dwBytes As Integer) As Integer
    Public Declare Function GlobalFree Lib "kernel32" (ByVal hMem As Integer) As Integer
    ''' <summary>
    ''' Turns a GlobalAlloc handle into a pointer for lstrlenA and lstrcpyA; 0 means failure.
    ''' </summary>
    Declare Function GlobalLock Lib "kernel32" (ByVal hMem As Integer) As Integer
    ''' <summary>
    ''' Copies the null-terminated ANSI text at ptr into RetVal, which must already be long enough
    ''' to hold it.
    ''' </summary>
    Public Declare Function lstrcpyA Lib "kernel32" (ByVal RetVal As String, ByVal ptr As Integer) As Integer
    Public Declare Function lstrlenA Lib "kernel32" (ByVal lpString As Integer) As Integer
    Declare Function lstrlenW Lib "kernel32" (ByVal lpString As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

End Module
End Namespace
