''' <summary>
''' The browser's jobs that its first files already hold, and its start and dialogs.
''' </summary>
Public Class BrowserTests
    Private Const A As String = "http://www.example.com/a.html"
    Private Const B As String = "http://www.example.com/b.html"

    Public Sub New()
        Ui.Start()
        ResetSettings()
        ' "true" means the welcome dialog counts as seen, so tests that open with keep:=True
        ' record no welcome message.
        Settings.firstrun = "true"
        Serve(A, "<html><head><title>Page A</title></head><body>Hi</body></html>")
        Serve(B, "<title>Page B</title>")
    End Sub

    <Fact>
    Sub WindowOpensOnTheHomePage()
        Settings.homepage = A
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        ' The home page set before the form is created is loaded into the first tab at start.
        Assert.True(Loaded(form, A))
        Assert.Equal("Page A", form.WebBrowser1.DocumentTitle)
        form.Close()
    End Sub

    <Fact>
    Sub WelcomeShowsOnce()
        ' After a plain reset, firstrun is back at its default. The first start then shows Welcome
        ' and sets firstrun to "true", so the second start adds nothing.
        ResetSettings()
        OpenBrowser(keep:=True).Close()
        Assert.Equal({"Welcome"}, Messages)
        Assert.Equal("true", Settings.firstrun)
        OpenBrowser(keep:=True).Close()
        Assert.Equal({"Welcome"}, Messages)
    End Sub

    <Fact>
    Sub OptionsAreSavedAndUsedAtTheNextStart()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        Go(form, A)
        ' The closer timer types B into the Options dialog's text box, and this Load handler ticks
        ' RadioButton3 before the dialog is answered. Saving the dialog therefore stores home page
        ' B and startup "restore".
        Inputs.Enqueue(B)
        AddHandler Cloud_Voyager_1._0.My.MyProject.Forms.Options.Load, Sub(sender, e) Cloud_Voyager_1._0.My.MyProject.Forms.Options.RadioButton3.Checked = True
        form.OptionsToolStripMenuItem.PerformClick()
        form.Close()
        ' Reload rereads the saved file, so the asserts show that the values were saved and not
        ' only held in memory.
        Settings.Reload()
        Assert.Equal(B, Settings.homepage)
        Assert.Equal("restore", Settings.normalstartup)
        form = OpenBrowser(keep:=True)
        ' With "restore", the next start loads the last page, A, and not the home page, B.
        Assert.True(Loaded(form, A))
        form.Close()
    End Sub

    <Fact>
    Sub HistoryListsRecordedAddresses()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        Go(form, A)
        form.ViewHistoryToolStripMenuItem.PerformClick()
        Assert.Equal({A}, Cloud_Voyager_1._0.My.MyProject.Forms.history.ListBox1.Items.Cast(Of String)())
        form.Close()
    End Sub

    <Fact>
    Sub AddressBoxGoesAndTimer2RecordsAndTitles()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        Go(form, A)
        ' The tab takes the page title, the window title adds " - Cloud Voyager", and the visit is
        ' added to history.
        Assert.Equal("Page A", form.TabControl1.SelectedTab.Text)
        Assert.Equal("Page A - Cloud Voyager", form.Text)
        Assert.Equal({A}, Settings.history.Cast(Of String)())
        ' A page with an icon, loaded in a tab that is not the last one, leaves that tab selected.
        Using icon As Stream = File.Create(Path.Combine(Pages, "www.example.com", "favicon.ico"))
            Drawing.SystemIcons.Application.Save(icon)
        End Using
        form.NewTabToolStripMenuItem.PerformClick()
        ' There are now two tabs, and selecting the first makes the loading tab one that is not
        ' the last.
        form.TabControl1.SelectedIndex = 0
        Go(form, B)
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        Assert.Equal("Page B", form.TabControl1.SelectedTab.Text)
        form.Close()
    End Sub

    <Fact>
    Sub AddressBoxRefusesAnEmptyAddressAndAsksBeforeAnExe()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        ' The first Enter meets an empty box and gives "Invalid URL". The second names an .exe;
        ' Answer is left at OK rather than Yes, which ends in the 'No' message with the tab still
        ' on about:blank.
        Handle(form, "TextBox1_KeyDown", New KeyEventArgs(Keys.Enter))
        form.TextBox1.Text = "http://www.example.com/setup.exe"
        Handle(form, "TextBox1_KeyDown", New KeyEventArgs(Keys.Enter))
        ' The closer timer answers one round of dialogs every 100 ms, so this pump gives it time
        ' to answer both.
        Pump(500)
        Assert.Equal({"Invalid URL", "Would you like to download this file?  setup.exe", "You selected 'No'."}, Messages)
        Assert.Equal("about:blank", Page(form).Url.ToString())
        form.Close()
    End Sub

    <Fact>
    Sub SearchOpensATabAtTheChosenSite()
        Settings.searchdefault = "yahoo"
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        ' Worked example: "cats & dogs" is sent as p=cats%20%26%20dogs, with the space as %20 and
        ' & as %26. The search opens in a new second tab, which becomes selected.
        form.TextBox2.Text = "cats & dogs"
        form.ToolStripButton6.PerformClick()
        Assert.Equal(2, form.TabControl1.TabCount)
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        Assert.True(WaitFor(Function() Page(form).Url IsNot Nothing AndAlso Page(form).Url.AbsoluteUri.StartsWith("http://search.yahoo.com/search?p=cats%20%26%20dogs&")))
        form.Close()
    End Sub

    <Fact>
    Sub SearchIconMenuSavesTheChoiceAndTheNextStartShowsIt()
        Settings.searchdefault = "none"
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        ' With "none", the search icon starts empty.
        Assert.Null(form.PictureBox2.Image)
        Handle(form, "PictureBox2_Click", EventArgs.Empty)
        Assert.True(form.ContextMenuStrip1.Visible)
        ' Choosing an item hides the menu, shows the item's icon and stores "youtube", which the
        ' Reload below reads back from the saved file.
        form.YouTubeToolStripMenuItem.PerformClick()
        Assert.False(form.ContextMenuStrip1.Visible)
        Assert.NotNull(form.PictureBox2.Image)
        form.Close()
        Settings.Reload()
        Assert.Equal("youtube", Settings.searchdefault)
        Assert.NotNull(OpenBrowser(keep:=True).PictureBox2.Image)
    End Sub

    <Fact>
    Sub BackForwardAndHome()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        Go(form, A)
        Go(form, B)
        ' ToolStripButton5 goes back to A, ToolStripButton4 goes forward to B, and
        ' ToolStripButton1 goes to the home page.
        form.ToolStripButton5.PerformClick()
        Assert.True(Loaded(form, A))
        form.ToolStripButton4.PerformClick()
        Assert.True(Loaded(form, B))
        Settings.homepage = A
        form.ToolStripButton1.PerformClick()
        Assert.Equal(A, form.TextBox1.Text)
        Assert.True(Loaded(form, A))
        ' Five loads happened (A, B, A, B, A), yet history holds three entries.
        Assert.Equal({A, B, A}, Settings.history.Cast(Of String)())
        form.Close()
    End Sub

    <Fact>
    Sub TabsOpenAndCloseButNeverTheLast()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        ' A new tab is appended and selected. Two CloseTab clicks leave one tab, since the last
        ' tab is never closed; T and W on the tab strip behave the same way.
        form.NewTabToolStripMenuItem.PerformClick()
        Assert.Equal(2, form.TabControl1.TabCount)
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        form.CloseTab.PerformClick()
        form.CloseTab.PerformClick()
        Assert.Equal(1, form.TabControl1.TabCount)
        Handle(form, "TabControl1_KeyDown", New KeyEventArgs(Keys.T))
        Assert.Equal(2, form.TabControl1.TabCount)
        Handle(form, "TabControl1_KeyDown", New KeyEventArgs(Keys.W))
        Handle(form, "TabControl1_KeyDown", New KeyEventArgs(Keys.W))
        Assert.Equal(1, form.TabControl1.TabCount)
        form.Close()
    End Sub

    <Fact>
    Sub NewWindowStartsAnotherCopyFromItsFolder()
        ' WorkIn copies this test assembly under the browser's file name into a fresh current
        ' folder. When started, the copy writes that name to started.txt, which Started(1) waits
        ' for.
        WorkIn("Cloud Voyager 1.0.exe")
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        form.NewWindowToolStripMenuItem.PerformClick()
        Assert.Equal({"Cloud Voyager 1.0.exe"}, Started(1))
        form.Close()
    End Sub

    <Fact>
    Sub Timer2FillsSavedLogins()
        ' The email field is found by its name and the password field by its id, both through
        ' Document.All.
        Serve("http://mail.example/login.html", "<form><input type=""text"" name=""email""><input type=""password"" id=""Passwd""></form>")
        Settings.savedurl2 = "http://mail.example/login.html"
        Settings.savedusername2 = "me"
        Settings.savedpassword2 = "secret"
        ' keep:=True preserves slot 2's address, user name and password, and Timer2 fills them in
        ' once that address has loaded.
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        Go(form, "http://mail.example/login.html")
        Assert.Equal("me", Page(form).Document.All("email").InnerText)
        Assert.Equal("secret", Page(form).Document.All("Passwd").InnerText)
        form.Close()
    End Sub

    <Fact>
    Sub ClosingSavesTheWindowAndThePageForTheNextStart()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser()
        ' These settings are made after the start, so only closing acts on them. Closing saves the
        ' last page and the size, and turns private browsing back to "false".
        Settings.normalstartup = "restore"
        Settings.privatebrowse = "true"
        form.WindowState = FormWindowState.Normal
        form.Size = New Drawing.Size(700, 400)
        form.Location = New Drawing.Point(10, 20)
        Go(form, A)
        form.Close()
        Assert.Equal(A, Settings.lastpage)
        Assert.Equal("false", Settings.privatebrowse)
        form = OpenBrowser(keep:=True)
        Assert.Equal(New Drawing.Size(700, 400), form.Size)
        ' The second start restores the saved size and, because of "restore", page A.
        Assert.True(Loaded(form, A))
        form.Close()
    End Sub

    <Fact>
    Sub WindowOpensWhereItWasClosed()
        ' The saved location and size are applied when the window is created.
        Settings.closedlocation = New Drawing.Point(40, 60)
        Settings.closedsize = New Drawing.Size(800, 500)
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        Assert.Equal(New Drawing.Point(40, 60), form.Location)
        Assert.Equal(New Drawing.Size(800, 500), form.Size)
        form.Close()
    End Sub

    <Fact>
    Sub StartShowsSavedBookmarksAndStartupChoiceAndChecksForUpdates()
        ' At start, the main window's updater browser fetches this page, whose body text is the
        ' version string.
        Serve("http://updates.example/files/version.html", "7.0")
        Settings.bm5 = "Five"
        Settings.normalstartup = "blank"
        Settings.homepage = A
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        ' Only slots with a non-empty title show their toolbar button, so bm5 shows while the
        ' empty bm4 stays hidden.
        Assert.True(form.bm5.Visible)
        Assert.Equal("Five", form.bm5.Text)
        Assert.False(form.bm4.Visible)
        ' "blank" startup loads about:blank even though a home page is set.
        Assert.True(Loaded(form, "about:blank"))
        Assert.True(WaitFor(Function() form.updater.Document IsNot Nothing AndAlso form.updater.Document.Body.InnerText = "7.0"))
        form.Close()
    End Sub
End Class

''' <summary>
''' The browser started as a first run has its settings: no user.config, no setting assigned.
''' </summary>
Public Class FirstRunTests
    Private Const A As String = "http://www.example.com/a.html"

    <Fact>
    Sub FirstRunKeepsTheDefaultsTheHistoryAndTheBookmarks()
        Ui.Start()
        Serve(A, "<title>Page A</title>")
        ' Deletes the file that Mono's settings provider reads (ConfigurationManager names another);
        ' the provider works out its folder when a setting is first read.
        Dim unused As String = Settings.firstrun
        Dim provider As Type = GetType(Configuration.LocalFileSettingsProvider).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
        File.Delete(Path.Combine(CStr(provider.GetField("userLocalPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)), "user.config"))
        ' Reload drops the values held in memory, so every setting now takes its default.
        Settings.Reload()
        Dim form As Cloud_Voyager_1._0.Form1 = OpenBrowser(keep:=True)
        ' Welcome shows because firstrun is back at its default.
        Assert.Equal({"Welcome"}, Messages)
        Go(form, A)
        form.AddToBookmarksToolStripMenuItem.PerformClick()
        ' Rereading after one visit and one bookmark shows that history and bookmarks were saved
        ' to a file that started absent, and that privatebrowse holds "false".
        Settings.Reload()
        Assert.Equal("false", Settings.privatebrowse)
        Assert.Equal({A}, Settings.history.Cast(Of String)())
        Assert.Equal({"Page A"}, Settings.bookmarktitles.Cast(Of String)())
        Assert.Equal({A}, Settings.bookmarkurl.Cast(Of String)())
        form.Close()
    End Sub
End Class
