Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module winmm
    ''' <summary>
    ''' The second argument is the flags value. Returns nonzero on success.
    ''' </summary>
    Public Declare Function apisndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" (ByRef FileName As String, ByVal snd_async As Integer) As Integer

End Module
End Namespace
