' Stand-in for Artinsoft.VB6.Utils.MemoryHelper (VB6 migration support, not served by any
' registry): only the member that the project calls.
Namespace Artinsoft.VB6.Utils
    Public Module MemoryHelper
        ''' <summary>
        ''' Copies the text into the fixed character buffer, as VB6 did for a fixed-length string
        ''' inside a structure: the text is cut at the buffer's length and the rest is cleared to
        ''' null characters. A buffer never allocated gets one of the text's length.
        ''' </summary>
        Public Sub CopyValueToArray(ByRef buffer() As Char, ByVal value As String)
            If value Is Nothing Then value = ""
            If buffer Is Nothing Then buffer = New Char(value.Length - 1) {}
            Dim count As Integer = Math.Min(value.Length, buffer.Length)
            value.CopyTo(0, buffer, 0, count)
            Array.Clear(buffer, count, buffer.Length - count)
        End Sub
    End Module
End Namespace
