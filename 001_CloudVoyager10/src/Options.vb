''' <summary>
''' Options window. It sets the home page and the startup choice normalstartup, one of
''' "homepage", "blank" and "restore", which Form1_Load reads. They are saved only on OK.
''' </summary>
Public Class Options

    Private Sub Options_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = My.Settings.homepage
        RadioButton1.Checked = (My.Settings.normalstartup = "homepage")
        RadioButton2.Checked = (My.Settings.normalstartup = "blank")
        RadioButton3.Checked = (My.Settings.normalstartup = "restore")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.homepage = TextBox1.Text
        If RadioButton1.Checked Then
            My.Settings.normalstartup = "homepage"
        End If
        If RadioButton2.Checked Then
            My.Settings.normalstartup = "blank"
        End If
        If RadioButton3.Checked Then
            My.Settings.normalstartup = "restore"
        End If
        My.Settings.Save()
    End Sub

End Class
