' Forwards URLDownloadToFile; its Long (&) arguments narrow to Integer on the call, raising
' OverflowException when out of range.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module urlmon
    Public Function URLDownloadToFile&(ByVal pCaller&, ByRef szURL$, ByRef szFileName$, ByVal dwReserved&, ByVal lpfnCB&)
        Return UnsafeNative.urlmon.URLDownloadToFile(pCaller, szURL, szFileName, dwReserved, lpfnCB)
    End Function

End Module
End Namespace
