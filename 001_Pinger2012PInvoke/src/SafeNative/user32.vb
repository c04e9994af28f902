' Forwards SetForegroundWindow, which returns nonzero when the window was brought forward.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module user32
    Public Function SetForegroundWindow(ByVal hwnd As Integer) As Integer
        Return UnsafeNative.user32.SetForegroundWindow(hwnd)
    End Function

End Module
End Namespace
