' Forwards DeleteUrlCacheEntry, removing the URL's cache entry; nonzero means success.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module wininet
    Public Function DeleteUrlCacheEntry(ByRef lpszUrlName As String) As Integer
        Return UnsafeNative.wininet.DeleteUrlCacheEntry(lpszUrlName)
    End Function
End Module
End Namespace
