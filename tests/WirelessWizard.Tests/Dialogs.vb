''' <summary>Answers the message boxes that a form's code opens, keeping what they said.</summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private WithEvents watch As New Timer With {.Interval = 100}

    Public Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.answer = answer
        watch.Start()
    End Sub

    Private Sub watch_Tick(sender As Object, e As EventArgs) Handles watch.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                Said.Add(open.Text & ": " & CStr(Field(open, "msgbox_text")))
                open.DialogResult = answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watch.Stop()
    End Sub
End Class
