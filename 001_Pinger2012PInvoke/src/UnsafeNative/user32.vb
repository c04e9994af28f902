' Declares SetForegroundWindow from user32, taking the window handle as an Integer.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module user32
    Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer

End Module
End Namespace
