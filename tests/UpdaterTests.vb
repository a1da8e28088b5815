''' <summary>
''' Runs the updater window in a fresh current folder that holds copies named Updater.exe and
''' old.dll, with version 2.0 served inside HTML. The window lists old.dll but not Updater.exe,
''' reads the version from the page and enables Button1. When "Cloud Voyager 2.0.exe" is already
''' present, it instead says no update is needed and closes. Button1 removes old.dll, runs the
''' download as cloudvoyager.exe and then runs the installed version, and a failed download yields a
''' message instead.
''' </summary>
Public Class UpdaterTests
    ''' <summary>
    ''' The initializer runs before the constructor body, giving every test its own current folder.
    ''' </summary>
    Private ReadOnly folder As String = WorkIn("Updater.exe", "old.dll")

    Public Sub New()
        Ui.Start()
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
        File.WriteAllText("Cloud Voyager 2.0.exe", "")
        Dim form As New Updater.Form1()
        form.Show()
        Assert.True(WaitFor(Function() form.IsDisposed))
        Assert.Equal({"There is no need to update. You are currently running the latest version."}, Messages)
    End Sub

    <Fact>
    Sub DownloadsAndStartsTheNewBuild()
        Dim program As String = Reflection.Assembly.GetExecutingAssembly().Location
        ' Serve creates the folders, and the copy then replaces the empty file with this assembly,
        ' so the downloaded program writes its name to started.txt when run.
        Serve("http://k002.kiwi6.com/hotlink/8hkvov77x8", "")
        File.Copy(program, Path.Combine(Pages, "k002.kiwi6.com", "hotlink", "8hkvov77x8"), True)
        Dim form As New Updater.Form1()
        form.Show()
        Assert.True(WaitFor(Function() form.Button1.Enabled))
        form.Button1.PerformClick()
        ' Right after the click, old.dll is gone and only Updater.exe remains.
        Assert.Equal({"Updater.exe"}, Directory.GetFiles(folder).Select(Function(name) Path.GetFileName(name)))
        File.Copy(program, "Cloud Voyager 2.0.exe")
        Assert.True(WaitFor(Function() form.IsDisposed, 20000))
        Assert.Equal(100, form.ProgressBar1.Value)
        Assert.Equal({"cloudvoyager.exe", "Cloud Voyager 2.0.exe"}, Started(2))
        ' The download ran as cloudvoyager.exe and was then deleted.
        Assert.False(File.Exists("cloudvoyager.exe"))
    End Sub

    <Fact>
    Sub SaysWhenTheDownloadFails()
        Dim form As New Updater.Form1()
        form.Show()
        Assert.True(WaitFor(Function() form.Button1.Enabled))
        form.Button1.PerformClick()
        Assert.True(WaitFor(Function() Messages.Contains("Failed to download update.")))
        Assert.False(File.Exists("cloudvoyager.exe"))
        form.Close()
    End Sub
End Class
