Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module wininet
    ''' <summary>
    ''' Returns nonzero when the cached entry for the URL was removed.
    ''' </summary>
    Declare Function DeleteUrlCacheEntry Lib "wininet" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer
End Module
End Namespace
