' Forwards sndPlaySound; snd_async carries the sound flags, and a nonzero result means success.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module winmm
    Public Function apisndPlaySound(ByRef FileName As String, ByVal snd_async As Integer) As Integer
        Return UnsafeNative.winmm.apisndPlaySound(FileName, snd_async)
    End Function
End Module
End Namespace
