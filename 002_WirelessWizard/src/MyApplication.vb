Namespace My
    ''' <summary>
    ''' The start: loads what the program keeps, then opens Form1's default instance, so that every
    ''' Form1.DefInstance in the code is the window on screen.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            LoadSettings()
            LoadPublicDb()
            Me.MainForm = Global.Wireless_Wizard.Form1.DefInstance
        End Sub
    End Class
End Namespace
