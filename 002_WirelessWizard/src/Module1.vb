Option Strict Off
Option Explicit On

Module Module1
    ' Colours of the windows: the background the designers use and the hover colour of links.
    Public Color1 As Color = Color.FromArgb(0, 0, 192)
    Public ColorLink As Color = Color.Yellow
    ''' <summary>OLE colour of the search button face, kept by Form1_Load.</summary>
    Public buttface As Integer

    ' Pages the links open.
    Public BannUrl As String = "http://www.syberex.com/"
    Public DonnUrl As String = "http://www.tornedex.com/donate/"
    Public MainSignIn As String = "http://www.tornedex.com/signin/"
    Public WebMail As String = "http://www.tornedex.com/webmail/"
    Public WebMailCustom As String = ""
    Public emailChoice As Integer
    Public encChoice As Integer

    ' Settings, read at the start by LoadSettings and changed by frmOptions.
    Public LangSetup As String = "English"
    Public AutopingInTray As Boolean = True
    Public AutopingTime As Integer = 30
    Public StartInTray As Boolean
    Public DidStartupTasks As Boolean
    Public Adapter As String = "Automatic"

    ' The network in use, as the start and TestNewNetwork/ResolveNetwork find it.
    Public ProvSetup As String = ""
    Public LocSetup As String = ""
    Public MainLogo As String = "default.gif"
    Public MainGateway As String = ""
    Public MainPublicIp As String = ""
    Public CompName As String = ""
    Public CountryCode As String = "us"
    Public NetName As String = ""
    Public LocalSrchTxt As String = ""
    Public USonly As Boolean
    Public FindInDb As Boolean
    Public InitialRed As Integer
    Public NetRankScore As String = ""

    ''' <summary>Payload of each ping; Formtest's packet size changes it.</summary>
    Public PingCmdSize As String = Space(32)
    ''' <summary>Seconds since midnight at the last automatic ping, watched for a hung program.</summary>
    Public hibercounter As Double

    ' Ping history of the chart: slots 0 to 100, the newest at 100.
    Public MinuteChart(100) As Integer
    ''' <summary>Columns: 0 ping time, 1 date and time, 2 the "To IP", 3 the "From IP".</summary>
    Public HourlyChart(100, 3) As String
    Public DayChart(100) As String

    ''' <summary>
    ''' The profile database publicdb.ini: lines 1 to PublicData, in records of public IP, network
    ''' name, provider, "City, State, Country", gateway and added-by. pipi is the line after the last.
    ''' </summary>
    Public pipfile() As String = New String(6) {}
    Public pipi As Integer = 1
    Public PublicData As Integer

    ''' <summary>ShowWindow's normal show, as ShellExecute takes it.</summary>
    Public Enum ShowCommands
        SW_SHOWNORMAL = 1
    End Enum

    ' The file that netprof_Click and chkupdate_Click download.
    Public DWNsource As String = ""
    Public DWNdest As String = ""

    ''' <summary>Reads the settings that frmOptions saves.</summary>
    Public Sub LoadSettings()
        AutopingInTray = (GetSetting("TornedexLinkTest", "Settings", "Autoping", "0") = "0")
        AutopingTime = CInt(Val(GetSetting("TornedexLinkTest", "Settings", "AutopingTime", "30")))
        Dim noStartInTray As String = GetSetting("TornedexLinkTest", "Settings", "NoStartInTray", "")
        StartInTray = Not (Val(noStartInTray) = CheckState.Checked Or noStartInTray = "")
    End Sub

    ''' <summary>Reads publicdb.ini beside the program into pipfile, one line an entry from 1.</summary>
    Public Sub LoadPublicDb()
        Dim dbFile As String = My.Application.Info.DirectoryPath & "\publicdb.ini"
        Dim lines As New List(Of String)
        If bFileExists(dbFile) Then
            Dim fNum As Integer = FreeFile()
            FileOpen(fNum, dbFile, OpenMode.Input)
            Do While Not EOF(fNum)
                lines.Add(LineInput(fNum))
            Loop
            FileClose(fNum)
        End If
        PublicData = lines.Count
        pipi = PublicData + 1
        ' Room after the last line, so that a record cut short reads empty lines.
        ReDim pipfile(PublicData + 6)
        For i As Integer = 1 To PublicData
            pipfile(i) = lines(i - 1)
        Next i
    End Sub

    Public Function bFileExists(ByVal sFile As String) As Boolean
        Return System.IO.File.Exists(sFile)
    End Function

    ''' <summary>
    ''' Loads an image from a path written with the code's backslashes, on any system: read through
    ''' the file system, which takes such paths where GDI+ does not, and kept in memory.
    ''' </summary>
    Public Function ImageFromFile(ByVal sFile As String) As Image
        Return Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFile)))
    End Function

    ''' <summary>
    ''' Downloads the URL to the file, fresh rather than from the cache, while popdown says so.
    ''' True when the file arrived.
    ''' </summary>
    Public Function DownloadFile(ByVal sURL As String, ByVal sDest As String) As Boolean
        popdown.DefInstance.Show()
        popdown.DefInstance.Refresh()
        Try
            Pinger2012PInvoke.SafeNative.wininet.DeleteUrlCacheEntry(sURL)
            Return Pinger2012PInvoke.SafeNative.urlmon.URLDownloadToFile(0, sURL, sDest, 0, 0) = 0
        Finally
            popdown.DefInstance.Close()
        End Try
    End Function

    ''' <summary>
    ''' Provider names come from the database or, upper case, from a reverse DNS name: "EXAMPLE"
    ''' becomes "Example", the form of the logo files in providers.
    ''' </summary>
    Public Function FixProvName(ByVal sName As String) As String
        Dim s As String = Trim(sName)
        If s <> "" And s = s.ToUpper And s <> s.ToLower Then s = StrConv(s, VbStrConv.ProperCase)
        Return s
    End Function

    ''' <summary>Shows who added a network without the mail domain: "ann@example.com" gives "ann".</summary>
    Public Function StripEmail(ByVal sAddedBy As String) As String
        Dim at As Integer = InStr(sAddedBy, "@")
        If at > 0 Then Return Left(sAddedBy, at - 1)
        Return sAddedBy
    End Function
End Module
