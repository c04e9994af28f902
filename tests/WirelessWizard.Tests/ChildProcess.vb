''' <summary>
''' Run by FetchTests as "WirelessWizard.Tests.exe --profile-update" or "--update": those jobs end
''' the process and start another program, so each runs in a process of its own. Started again
''' with no arguments, it leaves restarted.txt beside itself.
''' </summary>
Module ChildProcess
    Sub Main(args As String())
        If args.Length = 0 Then
            IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "restarted.txt"), "restarted")
        ElseIf args(0) = "--update" Then
            MainWindow()
            Using answers As New Dialogs(DialogResult.Yes)
                frmOptions.DefInstance.chkupdate_Click(Nothing, EventArgs.Empty)
            End Using
            ' Reached only when the program's window did not close.
            Environment.Exit(1)
        Else
            Using answers As New Dialogs()
                frmOptions.DefInstance.netprof_Click(Nothing, EventArgs.Empty)
            End Using
        End If
    End Sub
End Module
