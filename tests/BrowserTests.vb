Imports Browser = Cloud_Voyager_1._0

Public Class BrowserTests
    Private ReadOnly settings As Browser.My.MySettings = Browser.My.MySettings.Default

    Public Sub New()
        Ui.Start()
        settings.Reset()
        settings.firstrun = "true"
    End Sub

    Private Function Open() As Browser.Form1
        Browser.My.MyProject.Forms.Form1 = Nothing
        Dim form As Browser.Form1 = Browser.My.MyProject.Forms.Form1
        form.Show()
        Pump(200)
        Return form
    End Function

    Private Sub Handle(form As Form, handler As String, e As EventArgs)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, e})
    End Sub

    Private Sub Go(form As Browser.Form1, address As String)
        form.TextBox1.Text = address
        Handle(form, "TextBox1_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Sub WindowOpensOnTheHomePage()
        Serve("http://www.example.com/", "<html><head><title>Example Home</title></head><body>Hi</body></html>")
        settings.homepage = "http://www.example.com/"
        Dim form As Browser.Form1 = Open()
        Assert.True(WaitFor(Function() form.WebBrowser1.DocumentTitle = "Example Home"))
        form.Close()
    End Sub

    <Fact>
    Sub WelcomeShowsOnce()
        settings.firstrun = "false"
        Open().Close()
        Assert.Equal({"Welcome"}, Messages)
        Assert.Equal("true", settings.firstrun)
        Open().Close()
        Assert.Equal({"Welcome"}, Messages)
    End Sub

    <Fact>
    Sub OptionsAreSavedAndUsedAtTheNextStart()
        Serve("http://www.example.com/last.html", "<title>Last</title>")
        Dim form As Browser.Form1 = Open()
        Go(form, "http://www.example.com/last.html")
        Assert.True(WaitFor(Function() form.TextBox1.Text = "http://www.example.com/last.html"))
        Inputs.Enqueue("http://www.example.com/home.html")
        AddHandler Browser.My.MyProject.Forms.Options.Load, Sub(sender, e) Browser.My.MyProject.Forms.Options.RadioButton3.Checked = True
        form.OptionsToolStripMenuItem.PerformClick()
        form.Close()
        settings.Reload()
        Assert.Equal("http://www.example.com/home.html", settings.homepage)
        Assert.Equal("restore", settings.normalstartup)
        form = Open()
        Assert.True(WaitFor(Function() form.WebBrowser1.DocumentTitle = "Last"))
        form.Close()
    End Sub

    <Fact>
    Sub HistoryListsRecordedAddresses()
        Serve("http://www.example.com/a.html", "<title>A</title>")
        Dim form As Browser.Form1 = Open()
        Go(form, "http://www.example.com/a.html")
        Assert.True(WaitFor(Function() settings.history.Count = 1))
        form.ViewHistoryToolStripMenuItem.PerformClick()
        Assert.Equal({"http://www.example.com/a.html"}, Browser.My.MyProject.Forms.history.ListBox1.Items.Cast(Of String)())
        form.Close()
    End Sub
End Class
