' Declares sndPlaySoundA with FileName sent as an ANSI VBByRefStr buffer. snd_async carries the
' play flags, such as whether the call returns before the sound ends.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module winmm
    <DllImport("winmm", EntryPoint:="sndPlaySoundA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Function apisndPlaySound(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef FileName As String, ByVal snd_async As Integer) As Integer
    End Function
End Module
End Namespace
