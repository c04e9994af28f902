''' <summary>Files of the tests' own: netsh output for the wireless adapter stand-in.</summary>
Friend Module TestData
    Public Function Netsh(Optional networks As String = Nothing) As String
        If networks Is Nothing Then
            networks = "SSID 1 : CafeNet" & vbCrLf &
                       "    Authentication          : WPA2-Personal" & vbCrLf &
                       "    BSSID 1                 : 00:11:22:33:44:66" & vbCrLf &
                       "         Signal             : 87%" & vbCrLf &
                       "         Radio type         : 802.11n" & vbCrLf &
                       "         Channel            : 6" & vbCrLf
        End If
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file,
            "[wlan show interfaces]" & vbLf &
            "There is 1 interface on the system:" & vbLf & vbLf &
            "    Name                   : Wi-Fi" & vbLf &
            "    State                  : connected" & vbLf &
            "    SSID                   : CafeNet" & vbLf &
            "    BSSID                  : 00:11:22:33:44:66" & vbLf &
            "    Authentication         : WPA2-Personal" & vbLf &
            "    Cipher                 : CCMP" & vbLf &
            "    Channel                : 6" & vbLf &
            "    Signal                 : 87%" & vbLf &
            "[wlan show networks mode=bssid]" & vbLf &
            "Interface name : Wi-Fi" & vbLf & networks.Replace(vbCrLf, vbLf))
        Return file
    End Function
End Module
