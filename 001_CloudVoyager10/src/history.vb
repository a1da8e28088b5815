''' <summary>
''' History window. It lists the addresses in My.Settings.history, which Timer2 and Home record.
''' </summary>
Public Class history

    Private Sub history_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListBox1.Items.Clear()
        For Each item As String In My.Settings.history
            ListBox1.Items.Add(item)
        Next
    End Sub

End Class
