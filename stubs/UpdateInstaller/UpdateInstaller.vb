''' <summary>
''' Stand-in for the update installer that the update check downloads (tornedex8.upd, saved as
''' update.exe) and starts: the maker's installer can't be had here, so the web stand-in serves
''' this program's build in its place. It writes one line naming the update it stands for, to
''' stderr and to $WINAPI_LOG when set, and installs nothing.
''' </summary>
Module UpdateInstaller
    Sub Main()
        Dim line As String = "update installer stand-in for tornedex8.upd: nothing installed"
        Console.Error.WriteLine(line)
        Dim log As String = Environment.GetEnvironmentVariable("WINAPI_LOG")
        If Not String.IsNullOrEmpty(log) Then IO.File.AppendAllText(log, line & vbLf)
    End Sub
End Module
