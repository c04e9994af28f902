Imports System.Runtime.InteropServices
Imports System.Security

Namespace UnsafeNative
<SuppressUnmanagedCodeSecurity()> _
Public Module urlmon
    ''' <summary>
    ''' Returns zero on success. The &amp; suffix marks Long values and $ marks Strings.
    ''' </summary>
    Public Declare Function URLDownloadToFile& Lib "urlmon" Alias "URLDownloadToFileA" (ByVal pCaller&, ByVal szURL$, ByVal szFileName$, ByVal dwReserved&, ByVal lpfnCB&)
End Module
End Namespace
