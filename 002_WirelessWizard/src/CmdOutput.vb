' Runs a command line in a hidden cmd.exe and returns all the text the shell wrote to its standard
' output.
Option Strict On
Option Explicit On

Module CmdOutput

    Public Function GetCommandOutput(ByRef sCommandLine As String) As String

        Dim sOutput As String = ""
        Dim aProcStartInfo As ProcessStartInfo
        Dim sInput As String

        aProcStartInfo = New ProcessStartInfo("cmd.exe")
        sInput = sCommandLine

        With aProcStartInfo
            .UseShellExecute = False
            .RedirectStandardInput = True
            .RedirectStandardOutput = True
            .CreateNoWindow = True

        End With

        Using aProc As Process = Process.Start(aProcStartInfo)

            With aProc
                ' Disposing the input stream closes it, so cmd reaches end of input and exits
                ' after running the command; without this, the ReadToEnd below would never return.
                Using (.StandardInput)
                    .StandardInput.WriteLine(sInput)
                End Using
                Using (.StandardOutput)
                    sOutput = .StandardOutput.ReadToEnd()
                End Using
            End With

        End Using

        Return sOutput

    End Function

End Module
