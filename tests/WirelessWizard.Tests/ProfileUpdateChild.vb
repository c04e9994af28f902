''' <summary>
''' Run as "WirelessWizard.Tests.exe --profile-update" by FetchTests: the profile update ends the
''' process and starts the program again, so it runs in a process of its own. Started again with
''' no arguments, it leaves restarted.txt beside itself.
''' </summary>
Module ProfileUpdateChild
    Sub Main(args As String())
        If args.Length = 0 Then
            IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "restarted.txt"), "restarted")
            Return
        End If
        Using answers As New Dialogs()
            frmOptions.DefInstance.netprof_Click(Nothing, EventArgs.Empty)
        End Using
    End Sub
End Module
