Imports UnsafeNative = Pinger2012PInvoke.UnsafeNative

Namespace SafeNative
Public Module advapi32
    Public Function RegCloseKey(ByVal hKey As Integer) As Integer
        Return UnsafeNative.advapi32.RegCloseKey(hKey)
    End Function
    ''' <summary>
    ''' Zero means phkResult holds an open key, to be closed with RegCloseKey.
    ''' </summary>
    Public Function RegOpenKeyEx(ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
        Return UnsafeNative.advapi32.RegOpenKeyEx(hKey, lpSubKey, ulOptions, samDesired, phkResult)
    End Function
    ''' <summary>
    ''' lpData must already hold lpcbData characters; lpcbData comes back as the byte count needed
    ''' or written.
    ''' </summary>
    Public Function RegQueryValueEx(ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData As String, ByRef lpcbData As Integer) As Integer
        Return UnsafeNative.advapi32.RegQueryValueEx(hKey, lpValueName, lpReserved, lpType, lpData, lpcbData)
    End Function
    Public Function RegSetValueEx(ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal lpValue As String, ByVal cbData As Integer) As Integer
        Return UnsafeNative.advapi32.RegSetValueEx(hKey, lpValueName, Reserved, dwType, lpValue, cbData)
    End Function
End Module
End Namespace
