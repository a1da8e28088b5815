''' <summary>
''' The browser's menu items, buttons and timers whose handlers the program lacked.
''' </summary>
Public Class CommandTests
    Private Const A As String = "http://www.example.com/a.html"
    Private ReadOnly form As Cloud_Voyager_1._0.Form1

    Public Sub New()
        Ui.Start()
        Serve(A, "<html><head><title>Page A</title></head><body>Hi</body></html>")
        ' Without keep, OpenBrowser resets every setting first, so each test starts from the
        ' defaults with the welcome dialog marked as seen.
        form = OpenBrowser()
    End Sub

    <Fact>
    Sub ArrowGoesToTheTypedAddress()
        form.TextBox1.Text = A
        ' The arrow picture box navigates the current tab to the text in the address box.
        Handle(form, "PictureBox4_Click", EventArgs.Empty)
        Assert.True(Loaded(form, A))
    End Sub

    <Fact>
    Sub EnterInTheSearchBoxSearches()
        form.TextBox2.Text = "dogs"
        ' With settings at their defaults, Enter searches in a new second tab, using an address
        ' that carries the typed word as q.
        Handle(form, "TextBox2_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(2, form.TabControl1.TabCount)
        Assert.True(WaitFor(Function() Page(form).Url IsNot Nothing AndAlso Page(form).Url.ToString().StartsWith("http://www.google.com/search?hl=en&q=dogs&")))
    End Sub

    <Fact>
    Sub StopKeepsThePageAndReloadFetchesItAgain()
        Go(form, A)
        ' Rewriting the served file before Reload shows that the page is fetched again rather than
        ' kept.
        Serve(A, "<title>Page A again</title>")
        form.ReloadToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() Page(form).DocumentTitle = "Page A again"))
        Page(form).Navigate("http://www.example.com/b.html")
        ' ToolStripButton2 stops the navigation started just before it, so after the pump the tab
        ' still shows A.
        form.ToolStripButton2.PerformClick()
        Pump(500)
        Assert.Equal(A, Page(form).Url.ToString())
    End Sub

    <Fact>
    Sub PageSourceShowsTheHtml()
        Go(form, A)
        form.PageSourceToolStripMenuItem1.PerformClick()
        ' The source window is found among the open forms by its title. Its only text box holds
        ' the served HTML exactly and is read-only.
        Dim source As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Page Source")
        Dim box As TextBox = source.Controls.OfType(Of TextBox)().Single()
        Assert.Equal("<html><head><title>Page A</title></head><body>Hi</body></html>", box.Text)
        Assert.True(box.ReadOnly)
        source.Close()
    End Sub

    <Fact>
    Sub HideToTheTrayAndShowAgain()
        ' Hiding the browser shows the tray icon, and showing the browser again hides the icon.
        form.HideBrowserToolStripMenuItem.PerformClick()
        Assert.False(form.Visible)
        Assert.True(form.NotifyIcon1.Visible)
        form.ShowProgramToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
        Assert.False(form.NotifyIcon1.Visible)
    End Sub

    <Fact>
    Sub ExitClosesAndSaves()
        Go(form, A)
        ' Exit disposes the form and saves the last page, as closing does.
        form.ExitToolStripMenuItem1.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.Equal(A, Settings.lastpage)
    End Sub

    <Fact>
    Sub ClearAllHistoryEmptiesIt()
        Go(form, A)
        ' Reload confirms that the emptied history was saved.
        form.ClearAllHistoryToolStripMenuItem2.PerformClick()
        Settings.Reload()
        Assert.Empty(Settings.history)
    End Sub

    <Fact>
    Sub PrivateBrowsingRecordsNoHistoryUntilClosed()
        ' While private browsing is on, neither the address box nor Home records history, and
        ' closing turns private browsing off.
        form.StartPrivateBrowsingToolStripMenuItem.PerformClick()
        Go(form, A)
        Settings.homepage = A
        form.ToolStripButton1.PerformClick()
        Assert.Empty(Settings.history)
        ' Home started Timer1; closing before it ticks leaves the test runner hanging after the test.
        Pump(1500)
        form.Close()
        Assert.Equal("false", Settings.privatebrowse)
    End Sub

    <Fact>
    Sub SaveLoginTakesTheFirstFreeSlot()
        ' Slot 1 already holds an address, so the login goes to slot 2. The closer timer puts "me"
        ' into the first input dialog and "secret" into the second.
        Settings.savedurl1 = "http://mail.example/"
        Go(form, A)
        Inputs.Enqueue("me")
        Inputs.Enqueue("secret")
        form.Savepasswordmenuitem.PerformClick()
        Assert.Equal({A, "me", "secret"}, {Settings.savedurl2, Settings.savedusername2, Settings.savedpassword2})
    End Sub

    <Fact>
    Sub AddToBookmarksAppendsTitleAndAddress()
        Go(form, A)
        form.AddToBookmarksToolStripMenuItem.PerformClick()
        Assert.Equal({"Page A"}, Settings.bookmarktitles.Cast(Of String)())
        Assert.Equal({A}, Settings.bookmarkurl.Cast(Of String)())
    End Sub

    <Fact>
    Sub AddToToolbarTakesTheFirstEmptyButton()
        ' Slot 1 has a title, so slot 2 takes the page title and address. Its button becomes
        ' visible only later, hence the WaitFor.
        Settings.bm1 = "Taken"
        Go(form, A)
        form.AddToToolbarToolStripMenuItem.PerformClick()
        Assert.Equal({"Page A", A}, {Settings.bm2, Settings.l2})
        Assert.True(WaitFor(Function() form.bm2.Visible))
        Assert.Equal("Page A", form.bm2.Text)
    End Sub

    <Fact>
    Sub ToolbarButtonsGoToTheirAddresses()
        ' Each toolbar button navigates to its own matching address setting, here l3.
        Settings.l3 = A
        form.bm3.PerformClick()
        Assert.True(Loaded(form, A))
    End Sub

    <Fact>
    Sub BookmarksMenuOpensTheBookmarksWindow()
        ' Both menu items open the same bookmarks window.
        form.EditBookmarksToolStripMenuItem.PerformClick()
        Assert.True(Cloud_Voyager_1._0.My.MyProject.Forms.bookmarks.Visible)
        Cloud_Voyager_1._0.My.MyProject.Forms.bookmarks.Close()
        form.GoToBookmarkedPageToolStripMenuItem.PerformClick()
        Assert.True(Cloud_Voyager_1._0.My.MyProject.Forms.bookmarks.Visible)
        Cloud_Voyager_1._0.My.MyProject.Forms.bookmarks.Close()
    End Sub

    <Fact>
    Sub ProgressBarShowsWhileTheFirstTabLoads()
        ' Navigating the first tab's browser shows the progress bar while the page loads and hides
        ' it at 100 when done.
        form.WebBrowser1.Navigate(A)
        Assert.True(WaitFor(Function() form.ProgressBar1.Visible))
        Assert.True(WaitFor(Function() Not form.ProgressBar1.Visible))
        Assert.Equal(100, form.ProgressBar1.Value)
    End Sub

    <Fact>
    Sub UpdateCheckOffersTheUpdaterWhenTheVersionIsMissing()
        ' The window from the constructor is closed first. A copy named Updater.exe is then placed
        ' in a fresh current folder and version 3.0 is served, and Answer = Yes accepts the update
        ' offer made at start.
        form.Close()
        WorkIn("Updater.exe")
        Serve("http://updates.example/files/version.html", "3.0")
        Answer = DialogResult.Yes
        Dim opened As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        Assert.Equal({"Updater.exe"}, Started(1))
        Assert.Equal("Cloud Voyager 3.0 is available. Would you like to update now?", Messages.Last())
        opened.Close()
        ' With started.txt gone and "Cloud Voyager 3.0.exe" in the folder, a further check must
        ' start nothing, so started.txt must not reappear.
        File.Delete("started.txt")
        File.WriteAllText("Cloud Voyager 3.0.exe", "")
        Handle(OpenBrowser(), "updatecheck_Tick", EventArgs.Empty)
        Pump(500)
        Assert.False(File.Exists("started.txt"))
    End Sub

    <Fact>
    Sub CheckForUpdatesStartsTheUpdater()
        WorkIn("Updater.exe")
        ' This menu item starts the updater without asking first.
        form.CheckForUpdatesToolStripMenuItem.PerformClick()
        Assert.Equal({"Updater.exe"}, Started(1))
    End Sub

    <Fact>
    Sub AboutShowsNameAndVersion()
        form.AboutToolStripMenuItem1.PerformClick()
        ' The About message joins the product name and its version.
        Assert.Equal({"Cloud Voyager 1.0 1.0"}, Messages)
    End Sub

    <Fact>
    Sub HelpAndSitePagesOpenInTheCurrentTab()
        Go(form, A)
        ' This item appends the current address, unencoded, to a fixed page. The other items load
        ' fixed pages, and every one of them loads in the current tab.
        form.DownloadYoutubeVideoToolStripMenuItem.PerformClick()
        Assert.True(Loaded(form, "http://share.example/youtube.html?url=" & A))
        form.HelpContentsToolStripMenuItem.PerformClick()
        Assert.True(Loaded(form, "http://updates.example/help.html"))
        form.ReportABugToolStripMenuItem1.PerformClick()
        Assert.True(Loaded(form, "http://updates.example/bugreport.html"))
        form.TermsAndConditionsToolStripMenuItem.PerformClick()
        Assert.True(Loaded(form, "http://updates.example/terms.html"))
        form.WeatherStripButton.PerformClick()
        Assert.True(Loaded(form, "http://weather.example/"))
    End Sub
End Class
