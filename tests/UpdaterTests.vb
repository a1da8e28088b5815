Public Class UpdaterTests
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "cv-updater-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Ui.Start()
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Updater.exe"), "")
        File.WriteAllText(Path.Combine(folder, "old.dll"), "")
        Environment.CurrentDirectory = folder
        Serve("http://share.example/files/version.html", "<html><body>2.0</body></html>")
    End Sub

    <Fact>
    Sub ShowsTheServedVersion()
        Dim form As New Updater.Form1()
        form.Show()
        Assert.Equal({"old.dll"}, form.ListBox2.Items.Cast(Of String)())
        Assert.True(WaitFor(Function() form.Button1.Enabled))
        Assert.Equal({"Cloud Voyager Version 2.0"}, form.ListBox1.Items.Cast(Of String)())
        Assert.True(form.Visible)
        form.Close()
    End Sub

    <Fact>
    Sub ClosesWhenTheServedVersionIsInstalled()
        File.WriteAllText(Path.Combine(folder, "Cloud Voyager 2.0.exe"), "")
        Dim form As New Updater.Form1()
        form.Show()
        Assert.True(WaitFor(Function() form.IsDisposed))
        Assert.Equal({"There is no need to update. You are currently running the latest version."}, Messages)
    End Sub
End Class
