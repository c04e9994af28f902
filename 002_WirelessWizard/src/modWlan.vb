' Reads the state of the wireless adapter and of nearby networks in two ways: WMI queries against
' the NDIS 802.11 classes in the root\wmi namespace, and netsh wlan commands whose text output is
' parsed. The WMI functions share GetWMI, which runs one query and hands the result set back
' through a ByRef argument; each function then reads fields from the returned instances. The netsh
' functions all get the netsh.exe path from FindNetsh, which builds it from the system directory,
' and they return "Error" when no path is found. Most parsers scan "name : value" lines, clear
' their field on each State line, and stop at the first connected interface that has the value.
' XPInRange writes WMI scan results in the same labelled text form that VistaInRange takes from
' netsh, then filters that text the same way.
Option Strict Off
Option Explicit On

Module modWlan

    ''' <summary>
    ''' Buffer size in characters for the system directory lookup; GetWindowsSystemDirectory passes
    ''' it on both of its calls.
    ''' </summary>
    Private Const MAX_LENGTH As Integer = 512
    Private Const maxstrength As Integer = -50

    ''' <summary>
    ''' Runs a WQL query on the local root\wmi namespace and returns the result set through
    ''' WMIArray. Under Resume Next a failed bind or query leaves WMIArray as the caller passed it,
    ''' so callers create a placeholder object first.
    ''' </summary>
    Private Sub GetWMI(ByRef WMIArray As Object, ByRef WMIQuery As String)
        ' WMI functionality based on WB ZigBird 2430 PCMCIA a WMI supported card.

        On Error Resume Next

        ' The moniker names the local machine (".") with impersonation, so the query runs under
        ' the caller's identity.
        Dim objService As Object = System.Runtime.InteropServices.Marshal.BindToMoniker("winmgmts:{impersonationLevel=impersonate}!\\.\root\wmi")

        WMIArray = objService.ExecQuery(WMIQuery)

    End Sub

    ''' <summary>
    ''' Converts the received signal strength reported by WMI into a percentage from 0 to 100.
    ''' </summary>
    Public Function SigStrengthPercent(ByRef namecard As String) As Integer
        ' Signal strenght in %.

        Dim percsig As Integer

        Dim item As Object
        Dim RSSI As Object
        Dim readdBm As Integer

        percsig = 0

        On Error Resume Next
        item = New Object
        ' namecard is appended straight after "active=true" with no separator, so an empty string
        ' leaves the query filtering on active instances only.
        Dim query As String = "Select * from MSNdis_80211_ReceivedSignalStrength Where active=true" & namecard

        GetWMI(item, query)

        ' When several instances come back, each overwrites readdBm, so the last one decides the
        ' result.
        For Each RSSI In item

            readdBm = RSSI.Ndis80211ReceivedSignalStrength

        Next

        ' Maps dBm linearly onto percent: -100 dBm gives 0, -70 gives 60 and -50 gives 100.
        percsig = (readdBm + 100) * 2


        ' Stronger readings overshoot, for example -40 dBm gives 120 and is capped to 100.
        If percsig > 100 Then percsig = 100

        ' Readings below -100 dBm, such as -110 giving -20, are raised to 0.
        If percsig < 0 Then percsig = 0

        SigStrengthPercent = percsig

    End Function

    ''' <summary>
    ''' Returns the network name from the ServiceSetIdentifier instances, or "Not available" when
    ''' none yields text.
    ''' </summary>
    Public Function SSID(ByRef namecard As String) As String
        Dim item As Object
        Dim byte_ssid As Object
        Dim BytesSSID As New System.Text.StringBuilder

        SSID = String.Empty

        On Error Resume Next
        item = New Object

        Dim query As String = "Select * from MSNdis_80211_ServiceSetIdentifier Where active=true" & namecard

        GetWMI(item, query)

        For Each byte_ssid In item

            BytesSSID = New System.Text.StringBuilder("")

            ' Element 0 holds the name length and the characters start at element 4, so a length
            ' of 3 reads elements 4, 5 and 6.
            Dim counter As Integer = byte_ssid.Ndis80211SsId(0)
            For j As Integer = 0 To counter - 1
                BytesSSID.Append(Chr(byte_ssid.Ndis80211SsId(j + 4)).ToString)
            Next

            ' Each instance replaces the result, so the last instance returned wins.
            SSID = BytesSSID.ToString

        Next

        If SSID = "" Then SSID = "Not available"

    End Function

    ''' <summary>
    ''' Returns the access point MAC from the BaseServiceSetIdentifier instances as six
    ''' colon-separated hex pairs, or "None".
    ''' </summary>
    Public Function MacAP(ByRef namecard As String) As String
        Dim item As Object
        Dim byte_ssid As Object
        Dim i As Integer
        Dim MAC As String = ""
        Dim tempstr As String = ""

        MacAP = String.Empty

        On Error Resume Next
        item = New Object
        Dim query As String = "Select * from MSNdis_80211_BaseServiceSetIdentifier Where active=true" & namecard

        GetWMI(item, query)

        For Each byte_ssid In item
            MAC = ""
            For i = 0 To 5
                ' Each of the six bytes is written in uppercase hex and padded to two digits, so
                ' 10 becomes "0A", giving text like "0A:1B:..." with a trailing colon.
                tempstr = CInt(byte_ssid.Ndis80211MacAddress(i)).ToString("X")
                If tempstr.Length = 1 Then tempstr = "0" & tempstr
                MAC = MAC + tempstr & ":"
            Next i

            ' Drops the trailing colon left by the loop.
            MacAP = Mid(MAC, 1, MAC.Length - 1)
        Next


        ' An address of all zero bytes, and also an empty result when no instance came back, both
        ' reduce to "" here and are reported as "None".
        If MacAP.Replace(":", "").Trim("0"c) = "" Then MacAP = "None"


    End Function

    ''' <summary>
    ''' Returns the channel number, as text, for the configured frequency, or "" when the frequency
    ''' is not in the table.
    ''' </summary>
    Public Function ChnlAP(ByRef namecard As String) As String
        Dim item As Object
        Dim currentconfig As Object
        Dim currentdschnl As Integer
        Dim chnlArray As Integer()
        Dim ChnlCh As String = ""
        Dim intx As Integer

        ChnlAP = String.Empty
        On Error Resume Next
        item = New Object

        ' Eleven frequencies 5000 apart; the channel number is the matching index plus one, so
        ' 2437000 at index 5 gives channel "6".
        chnlArray = New Integer(10) {2412000, 2417000, 2422000, 2427000, 2432000, 2437000, 2442000, 2447000, 2452000, 2457000, 2462000}

        Dim query As String = "Select * from MSNdis_80211_Configuration Where active=true" & namecard

        GetWMI(item, query)

        For Each currentconfig In item
            currentdschnl = currentconfig.Ndis80211Config.DSConfig

            For intx = 0 To chnlArray.GetUpperBound(0)

                ' ChnlCh is not reset for each instance, so the last instance whose frequency
                ' matches decides the result.
                If currentdschnl = chnlArray(intx) Then ChnlCh = CStr(intx + 1)

            Next intx

        Next

        ChnlAP = ChnlCh

    End Function

    ''' <summary>
    ''' Adds the instance name of every active ServiceSetIdentifier instance to the wificard list on
    ''' the options form.
    ''' </summary>
    Public Sub ScanCard()

        Dim item As Object
        Dim onecard As String = ""

        On Error Resume Next
        item = New Object

        ' This query has no namecard suffix, so it lists every active instance.
        Dim query As String = "Select * from MSNdis_80211_ServiceSetIdentifier Where active=true"
        GetWMI(item, query)

        For Each byte_Card As Object In item

            onecard = byte_Card.InstanceName
            ' Items are only appended and the list is never cleared here, so repeated calls add
            ' the same names again.
            frmOptions.DefInstance.wificard.Items.Add(onecard)

        Next

    End Sub

    ''' <summary>
    ''' Returns the SSID of the first connected interface reported by netsh, or "Not available".
    ''' </summary>
    Public Function VistaSSID() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sSSID As String = ""

        stateValue = ""

        ' Each piece is trimmed, which also removes leading spaces and any line-break character
        ' left on the piece before the prefix tests.
        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            ' The 1-based position of the first ": ", or 0 when there is none, so a name holding
            ' ": " is kept whole. For
            ' example, "State : connected" gives 7, and Mid$ from 9 returns "connected". Requiring
            ' more than 1 skips lines with nothing before the colon.
            statePosition = i.IndexOf(": ") + 1

            If statePosition > 1 Then
                ' A State line starts a new interface block, so the SSID collected for the
                ' previous interface is dropped.
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sSSID = ""
                ElseIf i.ToUpper().StartsWith("SSID ") And sSSID = "" Then
                    sSSID = Mid$(i, statePosition + 2)
                End If
            End If

            ' Stops at the first interface that is connected and already has an SSID.
            If stateValue.ToUpper() = "CONNECTED" And sSSID <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sSSID <> "" Then
                Exit For
            End If
        Next
        ' The check is repeated after the loop because the loop can also end without finding a
        ' connected interface.
        If (stateValue.ToUpper() = "CONNECTED" And sSSID <> "") Or (stateValue.ToUpper() = "CONECTADO" And sSSID <> "") Then
            Return sSSID
        Else
            Return "Not available"
        End If
    End Function

    Public Function NetworkCmd(ByRef sCommand As String) As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath & " " & sCommand

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)

        Return commandLineOutput
    End Function
    Private Function FindNetsh() As String
        FindNetsh = String.Empty

        On Error GoTo NoNetsh

        Dim sFile As String

        sFile = FixPath(GetWindowsSystemDirectory()) & "netsh.exe"

        If pFileExists(sFile) Then
            FindNetsh = sFile
        End If

        Exit Function

NoNetsh:
        FindNetsh = ""

    End Function

    Private Function GetWindowsSystemDirectory() As String
        Dim iLen As Integer

        GetWindowsSystemDirectory = New String(Chr(0), MAX_LENGTH)
        iLen = Pinger2012PInvoke.SafeNative.kernel32.GetSystemDirectoryB(GetWindowsSystemDirectory, MAX_LENGTH)

        If iLen > 0 Then

            If iLen > GetWindowsSystemDirectory.Length Then
                GetWindowsSystemDirectory = New String(Chr(32), iLen + 1)
                iLen = Pinger2012PInvoke.SafeNative.kernel32.GetSystemDirectoryB(GetWindowsSystemDirectory, MAX_LENGTH)
            End If
        End If

        GetWindowsSystemDirectory = IIf(iLen > 0, Left(GetWindowsSystemDirectory, iLen), "")

    End Function

    Private Function pFileExists(ByRef sFileName As String) As Boolean
        Dim iAttr As Integer

        If sFileName = "\" Then Return False

        On Error Resume Next
        iAttr = Len(CStr(Dir(sFileName, FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Directory)))

        pFileExists = True
        If (Err.Number Or iAttr = 0) Then pFileExists = False

    End Function

    Private Function FixPath(ByRef in_path As String) As String
        FixPath = String.Empty
        FixPath = in_path.TrimEnd

        If Not FixPath.EndsWith("\") Then
            FixPath = FixPath & "\"
        End If
    End Function

    ''' <summary>
    ''' Returns the BSSID and channel of the first connected interface as "BSSID,channel", or " , "
    ''' when none is connected.
    ''' </summary>
    Public Function VistaCH() As String
        Dim sBssid As String = ""
        Dim NetshPath As String = FindNetsh()
        If NetshPath = "" Then
            Return "Error"
        End If
        NetshPath = NetshPath + " wlan show interfaces"
        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim spos As Integer
        Dim st As String = ""
        Dim sChannel As String = ""

        For Each s As String In commandLineOutput.Split(Environment.NewLine)
            s = s.Trim()
            ' The last ": " is used here; a BSSID value like aa:bb:cc:dd:ee:ff has colons but no
            ' colon-space, so the separator found is still the one after the label.
            spos = s.LastIndexOf(": ") + 1
            If spos > 1 Then
                ' Both fields are cleared at each State line so that they come from the same
                ' interface block.
                If s.ToUpper().StartsWith("STATE ") Or s.ToUpper().StartsWith("ESTADO ") Then
                    st = Mid$(s, spos + 2)
                    sBssid = ""
                    sChannel = ""
                ElseIf s.ToUpper().StartsWith("BSSID ") And sBssid = "" Then
                    sBssid = Mid$(s, spos + 2)
                ElseIf s.ToUpper().StartsWith("CHANNEL ") Or s.ToUpper().StartsWith("CANAL ") Then
                    sChannel = Mid$(s, spos + 2)
                End If
            End If

            ' The early exit needs both fields, but the final test needs only the BSSID, so the
            ' channel part can come back empty.
            If st.ToUpper() = "CONNECTED" And sBssid <> "" And sChannel <> "" Then
                Exit For
            End If
            If st.ToUpper() = "CONECTADO" And sBssid <> "" And sChannel <> "" Then
                Exit For
            End If
        Next

        If (st.ToUpper() = "CONNECTED" And sBssid <> "") Or (st.ToUpper() = "CONECTADO" And sBssid <> "") Then
            ' Only the BSSID is uppercased, for example "AA:BB:CC:DD:EE:FF,6".
            Return sBssid.ToUpper + "," + sChannel
        Else
            Return " , "
        End If
    End Function

    ''' <summary>
    ''' Returns the Signal value, such as "80%", of the first connected interface, or "Unknown %".
    ''' </summary>
    Public Function VistaSIGNAL() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sSignal As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            ' For "Signal : 80%" the colon-space is at index 7, so statePosition is 8 and Mid$
            ' from 10 returns "80%".
            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sSignal = ""
                ElseIf i.ToUpper().StartsWith("SIGNAL ") Or i.StartsWith("Se¤al ") Then
                    sSignal = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sSignal <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sSignal <> "" Then
                Exit For
            End If
        Next

        ' A connected state is enough here, so an empty string is returned when no signal line
        ' followed the State line.
        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sSignal
        Else
            Return "Unknown %"
        End If
    End Function

    ''' <summary>
    ''' Same scan as VistaSIGNAL, applied to the radio type line; returns "Unknown" when no
    ''' interface is connected.
    ''' </summary>
    Public Function VistaTYPE() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sType As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sType = ""
                ElseIf i.ToUpper().StartsWith("RADIO TYPE ") Or i.StartsWith("Tipo de radio ") Then
                    sType = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sType <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sType <> "" Then
                Exit For
            End If
        Next

        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sType
        Else
            Return "Unknown"
        End If
    End Function

    ''' <summary>
    ''' Same scan applied to the authentication line; returns "Unknown" when no interface is
    ''' connected.
    ''' </summary>
    Public Function VistaSEC() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sAuth As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sAuth = ""
                ElseIf i.ToUpper().StartsWith("AUTHENTICATION ") Or i.StartsWith("Autenticaci˘n ") Then
                    sAuth = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sAuth <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sAuth <> "" Then
                Exit For
            End If
        Next
        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sAuth
        Else
            Return "Unknown"
        End If
    End Function

    ''' <summary>
    ''' Same scan applied to the cipher line; returns "Unknown" when no interface is connected.
    ''' </summary>
    Public Function VistaENC() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sCipher As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sCipher = ""
                ElseIf i.ToUpper().StartsWith("CIPHER ") Or i.StartsWith("Cipher ") Then
                    sCipher = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sCipher <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sCipher <> "" Then
                Exit For
            End If
        Next

        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sCipher
        Else
            Return "Unknown"
        End If
    End Function

    ''' <summary>
    ''' Same scan applied to the transmit rate line; the label must include the "(MBPS)" unit text
    ''' to match, and "Unknown Rate" means no connected interface.
    ''' </summary>
    Public Function VistaTX() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sRate As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sRate = ""
                ElseIf i.ToUpper().StartsWith("TRANSMIT RATE (MBPS) ") Or i.StartsWith("Velocidad de transmisi˘n (Mbps) ") Then
                    sRate = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sRate <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sRate <> "" Then
                Exit For
            End If
        Next

        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sRate
        Else
            Return "Unknown Rate"
        End If
    End Function

    ''' <summary>
    ''' Same scan applied to the receive rate line, with the same unit-text requirement and the same
    ''' "Unknown Rate" fallback.
    ''' </summary>
    Public Function VistaRX() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String
        Dim sRate As String = ""

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                    sRate = ""
                ElseIf i.ToUpper().StartsWith("RECEIVE RATE (MBPS) ") Or i.StartsWith("Velocidad de recepci˘n (Mbps) ") Then
                    sRate = Mid$(i, statePosition + 2)
                End If
            End If

            If stateValue.ToUpper() = "CONNECTED" And sRate <> "" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" And sRate <> "" Then
                Exit For
            End If
        Next

        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return sRate
        Else
            Return "Unknown Rate"
        End If
    End Function

    ''' <summary>
    ''' Reports "Active" when any interface block in the netsh output has a connected state,
    ''' otherwise "Disconnected".
    ''' </summary>
    Public Function VistaWLAN() As String
        Dim NetshPath As String = FindNetsh()

        If NetshPath = "" Then
            Return "Error"
        End If

        NetshPath = NetshPath + " wlan show interfaces"

        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        Dim statePosition As Integer
        Dim stateValue As String

        stateValue = ""

        For Each i As String In commandLineOutput.Split(Environment.NewLine)
            i = i.Trim()

            statePosition = i.LastIndexOf(": ") + 1

            If statePosition > 1 Then
                If i.ToUpper().StartsWith("STATE ") Or i.ToUpper().StartsWith("ESTADO ") Then
                    stateValue = Mid$(i, statePosition + 2)
                End If
            End If

            ' Without the exit, a later disconnected interface would overwrite stateValue and hide
            ' an earlier connected one.
            If stateValue.ToUpper() = "CONNECTED" Then
                Exit For
            End If
            If stateValue.ToUpper() = "CONECTADO" Then
                Exit For
            End If
        Next

        If stateValue.ToUpper() = "CONNECTED" Or stateValue.ToUpper() = "CONECTADO" Then
            Return "Active"
        Else
            Return "Disconnected"
        End If
    End Function

    ''' <summary>
    ''' Returns the whole netsh interface report with each line trimmed and rejoined with a newline.
    ''' </summary>
    Public Function VistaDETAIL() As String
        Dim sOutput As New System.Text.StringBuilder
        Dim NetshPath As String = FindNetsh()
        If NetshPath = "" Then
            Return "Error"
        End If
        NetshPath = NetshPath + " wlan show interfaces"
        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        For Each s As String In commandLineOutput.Split(Environment.NewLine)
            s = s.Trim()
            sOutput.Append(s + Environment.NewLine)
        Next
        Return sOutput.ToString()
    End Function

    ''' <summary>
    ''' Returns the SSID, Signal and Channel lines of the netsh network scan in the order they
    ''' appear.
    ''' </summary>
    Public Function VistaInRange() As String
        Dim sOutput As New System.Text.StringBuilder
        Dim NetshPath As String = FindNetsh()
        If NetshPath = "" Then
            Return "Error"
        End If
        NetshPath = NetshPath + " wlan show networks mode=bssid"
        Dim commandLineOutput As String = CmdOutput.GetCommandOutput(NetshPath)
        For Each s As String In commandLineOutput.Split(Environment.NewLine)
            s = s.Trim()
            ' The match is case-sensitive and matches anywhere in the line, so BSSID lines are
            ' kept as well because they contain "SSID".
            If Not s.IndexOf("SSID") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
            If Not s.IndexOf("Signal") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
            If Not s.IndexOf("Channel") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
        Next
        Return sOutput.ToString()
    End Function

    ''' <summary>
    ''' Builds the list of networks in range from the WMI BSSI list and returns it in the same
    ''' labelled line form as VistaInRange.
    ''' </summary>
    Public Function XPInRange() As String
        Dim i As Object
        Dim XPBytes As Object = New Object
        Dim XPBSSID() As Integer
        Dim BytesBSSID As New System.Text.StringBuilder
        Dim item As Object
        Dim Byte_node As Object
        Dim BytesSSID As New System.Text.StringBuilder
        Dim SSID() As Integer
        Dim chnlArray() As Integer
        Dim Rssi As Integer
        Dim ChnlAP As Integer
        Dim ChnlCh As Integer
        Dim PercentSignal As Integer
        Dim listSplit As String()

        On Error Resume Next
        Dim ListWMI As New System.Text.StringBuilder

        ' Queries every MSNdis_80211_BSSIList instance directly; each instance holds a list of
        ' scanned access point entries.
        item = System.Runtime.InteropServices.Marshal.BindToMoniker("winmgmts:root/wmi").InstancesOf("MSNdis_80211_BSSIList")


        For Each i In item
            XPBytes = i.Ndis80211BSSIList

            For Each Byte_node In XPBytes
                ' The identifier and MAC arrays are copied into local Integer arrays before they
                ' are read by index.
                SSID = Microsoft.VisualBasic.Compatibility.VB6.Support.CopyArray(Byte_node.Ndis80211SsId)
                XPBSSID = Microsoft.VisualBasic.Compatibility.VB6.Support.CopyArray(Byte_node.Ndis80211MacAddress)
                ' The configured frequency is looked up in chnlArray below to find the channel
                ' number.
                ChnlAP = Byte_node.Ndis80211Configuration.DSConfig
                Rssi = Byte_node.Ndis80211Rssi

                BytesSSID = New System.Text.StringBuilder("")
                ' Elements 0 to 3 hold the length, so the 32 name elements 4 to 35 are read and only
                ' values above 13 are kept, so zero padding and other low control values are dropped.
                For j As Integer = 4 To 35
                    If (SSID(j) > 13) Then BytesSSID.Append(Chr(SSID(j)).ToString)
                Next

                BytesBSSID = New System.Text.StringBuilder("")

                ' Bytes are written in hex without padding and each is followed by a colon, so a
                ' byte of 10 gives "A:" and the text ends with a colon.
                For k As Integer = 0 To 5
                    BytesBSSID.Append(XPBSSID(k).ToString("X") + ":")
                Next
                BytesBSSID = New System.Text.StringBuilder(BytesBSSID.ToString.ToUpper)

                ' Fourteen frequencies; as in ChnlAP, the index plus one is the channel number,
                ' and 2484000 at index 13 gives channel 14.
                chnlArray = New Integer() {2412000, 2417000, 2422000, 2427000, 2432000, 2437000, 2442000, 2447000, 2452000, 2457000, 2462000, 2467000, 2472000, 2484000}
                ChnlCh = 0

                For iChn As Integer = 0 To chnlArray.GetUpperBound(0)
                    If ChnlAP = chnlArray(iChn) Then ChnlCh = iChn + 1
                Next

                ''''''''''''''''  SIGNAL STRENGTH  ''''''''''''''''
                PercentSignal = (Rssi + 100) * (100 / 135)
                ' The line above maps Rssi linearly, with -100 giving 0 and 35 giving 100. For
                ' example, -60 gives 40 * 100 / 135, about 29.6, which is stored as 30.
                If PercentSignal > 100 Then PercentSignal = 100
                If PercentSignal < 0 Then PercentSignal = 0

                ' Entries whose frequency is not in the table keep channel 0 and are left out of
                ' the list.
                If ChnlCh <> 0 Then
                    ListWMI.Append("SSID    : " & BytesSSID.ToString & Environment.NewLine &
                                    "BSSID 1    : " + BytesBSSID.ToString & Environment.NewLine & "Signal    : " & CStr(PercentSignal) & "%" & Environment.NewLine & "Channel    : " & (ChnlCh) & Environment.NewLine)

                End If

            Next

        Next

        ' Every line built above contains one of the three keywords, so the filter below only
        ' drops the empty pieces and trims the lines.
        listSplit = ListWMI.ToString.Split(Environment.NewLine)
        Dim sOutput As New System.Text.StringBuilder


        For Each s As String In listSplit
            s = s.Trim()
            If Not s.IndexOf("SSID") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
            If Not s.IndexOf("Signal") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
            If Not s.IndexOf("Channel") < 0 Then
                sOutput.Append(s + Environment.NewLine)
            End If
        Next

        Return sOutput.ToString()

    End Function
End Module
