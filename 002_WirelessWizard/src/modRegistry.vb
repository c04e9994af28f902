Imports Pinger2012PInvoke.SafeNative.advapi32

Module modRegistry
    'Predefined keys' values:
    Private Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Private Const HKEY_CURRENT_USER As Integer = &H80000001

    'Value types
    Private Const REG_SZ As Integer = 1

    'Error code of RegQueryValueEx
    Private Const ERROR_MORE_DATA As Integer = 234
    Private Const ERROR_SUCCESS As Integer = 0

    'Key Access
    Private Const KEY_QUERY_VALUE As Integer = &H1
    Private Const KEY_ENUMERATE_SUB_KEYS As Integer = &H8
    Private Const KEY_NOTIFY As Integer = &H10
    Private Const STANDARD_RIGHTS_READ As Integer = &H20000
    Private Const SYNCHRONIZE As Integer = &H100000
    ''' <summary>
    ''' Read rights with SYNCHRONIZE cleared: &amp;H20000 Or &amp;H1 Or &amp;H8 Or &amp;H10 =
    ''' &amp;H20019, and the And Not leaves it at &amp;H20019.
    ''' </summary>
    Private Const KEY_READ As Integer = ((STANDARD_RIGHTS_READ Or KEY_QUERY_VALUE Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY) And (Not SYNCHRONIZE))
    Private Const KEY_ALL_ACCESS As Integer = &HF003F

    ' --- Public Functions --- 
    Public Function GetHKCURegistryInfo(ByRef regPath As String, _
                                        ByRef kPath As String) As String
        ' Purpose : To get the registry entries at the specific path under 
        ' hKey_Current_User.
        ' Takes   : regPath - the location to read ("Software\XXX").
        '           kPath - the key name for the registry entry ("Setting1").
        ' Returns : The string matching the key name or an empty string if not
        '           found or found but had no string value.
        Dim rValue As String = String.Empty
        Dim hSubKey As Integer

        ' OpenRegKey returns 0 when the key cannot be opened, and a nonzero handle counts as True
        ' in the If below.
        hSubKey = OpenRegKey(HKEY_CURRENT_USER, regPath)

        If hSubKey Then
            rValue = GetRegValue(hSubKey, kPath)
            RegCloseKey(hSubKey)
        End If

        GetHKCURegistryInfo = rValue
    End Function

    Private Function GetRegValue(ByRef hSubKey As Integer, _
                                 ByRef sKeyName As String) As String
        Dim retval As String = String.Empty
        Dim receive As String = ""
        Dim dataSize As Integer

        ' Purpose : Return string values for the input subkey of a key.
        ' Takes   : hSubKey - Handle to an open subkey of a key.
        '           sKeyname - The name of the subkey.
        ' Returns : The String value for the subkey.

        If hSubKey Then
            receive = ""
            dataSize = 0

            ' The first query uses an empty buffer, so ERROR_MORE_DATA means the value exists.
            ' dataSize comes back with the needed length, which sizes the buffer below.
            If RegQueryValueEx(hSubKey, sKeyName, 0, 0, receive, dataSize) = ERROR_MORE_DATA Then
                receive = New String(" ", dataSize)

                ' Only a successful second query sets a value. Any other result leaves the empty
                ' string.
                If RegQueryValueEx(hSubKey, sKeyName, 0, 0, receive, dataSize) = ERROR_SUCCESS Then
                    retval = TrimNull(receive)
                End If
            End If
        End If

        GetRegValue = retval
    End Function
    Private Function OpenRegKey(ByVal hKey As Integer, ByVal lpSubKey As String) As Integer
        Dim hSubKey As Integer
        Dim ret As Integer

        ' Purpose: Open a registry key for read
        ' Takes:   hKey - handle of the key to open
        '          lpSubKey - name of the subkey
        ' Returns: Handle of the subkey to open
        '
        ret = RegOpenKeyEx(hKey, lpSubKey, 0, KEY_ALL_ACCESS, hSubKey)

        ' Every failure code becomes 0, which callers test as "not opened".
        If ret = ERROR_SUCCESS Then
            OpenRegKey = hSubKey
        Else
            OpenRegKey = 0
        End If

    End Function

    Private Function TrimNull(ByRef startstr As String) As String
        ' Purpose: Trim off nulls from a string
        ' Takes:   startstr - the string to work on
        '
        ' Returns: Query result

        Dim pos As Integer = 0
        Dim ret As String = String.Empty

        ' An empty input returns an empty string.
        If Len(startstr) Then

            ' Keeps the text before the first null. For example, "abc" & vbNullChar & "  " gives
            ' pos 4 and returns "abc".
            pos = InStr(startstr, vbNullChar)

            Select Case pos
                Case 0
                    ret = startstr
                Case 1
                    ret = ""
                Case Else
                    ret = Left(startstr, pos - 1)
            End Select

        End If

        TrimNull = ret

    End Function

    Private Function RegWriteStringValue(ByRef hKey As Integer, _
                                         ByRef sValue As String, _
                                         ByRef dwdatatype As Integer, _
                                         ByRef sNewValue As String) As Integer
        Dim lResult As Integer = 0
        Dim iValueLength As Integer

        ' When called from SetHKCURegistryInfo the length includes the appended null, so it is at
        ' least 1 and the write always runs.
        iValueLength = sNewValue.Length

        ' An empty value is not written and lResult stays 0.
        If iValueLength > 0 Then
            lResult = RegSetValueEx(hKey, sValue, 0, dwdatatype, sNewValue, iValueLength)
        End If

        RegWriteStringValue = lResult

    End Function
    Public Function SetHKCURegistryInfo(ByRef regPath As String, _
                                        ByRef kPath As String, _
                                        ByVal sNewValue As String) As String
        Dim hSubKey As Integer
        Dim dwDataType As Integer
        Dim lResult As Integer

        'Locals.
        Dim sReturn As String = String.Empty
        dwDataType = REG_SZ

        'Add the Null character to make it a C string since
        'it is presumed the using programs will be, in the 
        'widest use. In VB the Null character is simply not
        'needed.
        sNewValue = sNewValue & Chr(0).ToString

        'Get a handle to a sub key of hKey_Current_User.
        hSubKey = OpenRegKey(HKEY_CURRENT_USER, regPath)

        'Make sure the sub key was opened.
        If hSubKey <> 0 Then

            'Write the key value.
            lResult = RegWriteStringValue(hSubKey, kPath, dwDataType, sNewValue)

            ' Defaults to "Failed". Only a zero result from the write changes it to "OK".
            sReturn = "Failed"

            'Test the success of the operation.
            If lResult = 0 Then sReturn = "OK"

            'Close the subkey.
            RegCloseKey(hSubKey)
        End If

        ' An empty result means the key could not be opened. The key is never created here, so
        ' regPath must already exist.
        SetHKCURegistryInfo = sReturn
    End Function

End Module
