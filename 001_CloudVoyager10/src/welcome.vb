''' <summary>
''' First-run greeting. Form1_Load shows it while firstrun is "false"; closing it marks the first
''' run as done, so it shows once.
''' </summary>
Public Class welcome

    Private Sub welcome_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.firstrun = "true"
        My.Settings.Save()
    End Sub

End Class
