' Forwards the two IP Helper queries unchanged; each writes into a caller's byte buffer and, when
' it is too small, returns an error and sets the size argument to the bytes needed.
Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module iphlpapi
    Public Function GetAdaptersInfo(ByRef pAdapterInfo As Byte, ByRef pdwSize As Integer) As Integer
        Return UnsafeNative.iphlpapi.GetAdaptersInfo(pAdapterInfo, pdwSize)
    End Function
    Public Function GetNetworkParams(ByRef pFixedInfo As Byte, ByRef pOutBufLen As Integer) As Integer
        Return UnsafeNative.iphlpapi.GetNetworkParams(pFixedInfo, pOutBufLen)
    End Function
End Module
End Namespace
