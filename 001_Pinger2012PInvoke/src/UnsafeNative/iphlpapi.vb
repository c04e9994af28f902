' Declares the IP Helper queries with ByRef Byte, so callers pass the first element of a byte
' buffer whose length is in the size argument.
Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module iphlpapi
    Declare Function GetAdaptersInfo Lib "iphlpapi.dll" (ByRef pAdapterInfo As Byte, ByRef pdwSize As Integer) As Integer
    Declare Function GetNetworkParams Lib "iphlpapi.dll" (ByRef pFixedInfo As Byte, ByRef pOutBufLen As Integer) As Integer
End Module
End Namespace
