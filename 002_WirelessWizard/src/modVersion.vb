''' <summary>
''' Combines the OS platform value with a check that the major version is at least 6.
''' </summary>
Module modVersion
    Public Function IsWinVistaPlus() As Boolean
        Dim IsVista As Boolean = False
        Dim OSInfo As System.OperatingSystem = System.Environment.OSVersion

        IsVista = OSInfo.Platform And
          OSInfo.Version.Major >= 6

        Return IsVista
    End Function
End Module
