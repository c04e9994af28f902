Imports System.Reflection

''' <summary>Calls the forms' private members, as their own events do.</summary>
Friend Module Reach
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
    End Function

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, Flags).SetValue(target, value)
    End Sub

    ''' <summary>Opens Form1 as the program's start does, once for all the tests.</summary>
    Public Function MainWindow() As Form1
        Static started As Boolean
        If Not started Then
            started = True
            Dim app As New Wireless_Wizard.My.MyApplication()
            CallPrivate(app, "OnCreateMainForm")
            Form1.DefInstance.Show()
            Application.DoEvents()
        End If
        Return Form1.DefInstance
    End Function
End Module
