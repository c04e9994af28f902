' A donation prompt form: on load it paints the form and both labels with Module1.Color1 and sets
' the appeal text. One button passes DonnUrl to the shell and closes; the other only closes.
Option Strict On
Option Explicit On

Imports Pinger2012PInvoke

Friend Class frmDonate

    ' Color values
    Private Sub frmDonate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = Module1.Color1
        Label1.BackColor = Module1.Color1
        Label2.BackColor = Module1.Color1
        Label2.Text = "It has taken many nights to develop this application. If you enjoy using it, plase consider a donation to me and my work. It will help to make Wireless Wizard even better!"
    End Sub

    ' ** End of frmDonate_Load

    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        Me.Close() ' ** Simply close form
    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        ' ShellExecute with the open verb hands DonnUrl to whatever the system has registered for
        ' it. Its result is discarded, so the form closes either way.
        Call SafeNative.shell32.ShellExecute(Me.Handle.ToInt32, "open", DonnUrl, vbNullString, vbNullString, ShowCommands.SW_SHOWNORMAL)
        Me.Close() ' ** Simply close form
    End Sub

End Class
