' Main window of a tabbed web browser built on WinForms WebBrowser controls, with My.Settings as
' the state shared by every handler and kept across runs. Each tab page holds one WebBrowser, and
' the navigation, search, bookmark and login handlers all reach the page through the selected tab.
' Load restores window geometry, the search icon, the toolbar bookmarks and the start page, then
' starts a background update check. FormClosed writes geometry and the last address back. One-shot
' timers defer work to a later tick: bmhold redraws the bookmark buttons, holdprogressbar hides
' the progress bar and updatecheck reads the downloaded version page.
Imports System.IO
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to these controls' events.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllHistoryToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadAcceleratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportABugToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents progresslabel As System.Windows.Forms.Label
    ''' <summary>
    ''' One-shot timer started by Form1_Load once the version page request has been sent; its tick
    ''' stops it before reading that page.
    ''' </summary>
    Friend WithEvents updatecheck As System.Windows.Forms.Timer
    Friend WithEvents Savepasswordmenuitem As System.Windows.Forms.ToolStripMenuItem

#Region "Save last Location and Size"

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The window state is stored as one of two strings, "maximized" or "normal", and
        ' Form1_Load checks only for "maximized".
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.defaultsize = "maximized"
            My.Settings.Save()
        Else
            My.Settings.defaultsize = "normal"
            ' A minimized window keeps its normal size and place in RestoreBounds.
            Dim bounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
            My.Settings.closedsize = bounds.Size
            My.Settings.closedlocation = bounds.Location
            My.Settings.Save()
        End If
        ' The last page is read from the selected tab's first control, so every tab page must keep
        ' its WebBrowser at Controls(0). The "restore" startup option navigates to this saved URL;
        ' a tab that has no page yet saves none.
        My.Settings.lastpage = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Url?.ToString
        ' Private browsing is switched off on every close, so it lasts only until the window
        ' closes.
        My.Settings.privatebrowse = "false"
        My.Settings.Save()
    End Sub

#End Region

#Region "Load"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than "maximized" restores the saved size and location instead.
        If My.Settings.defaultsize = "maximized" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Size = My.Settings.closedsize
            ' A Manual start position is needed, or the form's default placement would override
            ' the saved Location.
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = My.Settings.closedlocation
        End If

#Region "SearchIcon"

        ' Each engine has its own check, so a searchdefault matching none of the three leaves the
        ' designer's image in place.
        If My.Settings.searchdefault = "google" Then
            PictureBox2.Image = My.Resources.google
        End If
        If My.Settings.searchdefault = "yahoo" Then
            PictureBox2.Image = My.Resources.yahooicon
        End If
        If My.Settings.searchdefault = "youtube" Then
            PictureBox2.Image = My.Resources.youtube_icon
        End If

#End Region

#Region "FavoritesLoadOnStartup"

        ShowBookmarkButtons()

#End Region

#Region "StartupPage"

        'Homepage
        Try
            If My.Settings.normalstartup = "homepage" Then
                WebBrowser1.Navigate(My.Settings.homepage)
            End If
        Catch
        End Try

        'Blank
        Try
            If My.Settings.normalstartup = "blank" Then
                WebBrowser1.Navigate("about:blank")
            End If
        Catch
        End Try

        'Restore
        Try
            If My.Settings.normalstartup = "restore" Then
                ' With "restore", the address saved by Form1_FormClosed on the last close is
                ' reopened here.
                WebBrowser1.Navigate(My.Settings.lastpage)
            End If
        Catch
        End Try
#End Region

#Region "First Run"

        ' The welcome dialog is modal, so the rest of Load, including the update check, waits
        ' until it is closed.
        If My.Settings.firstrun = "false" Then
            welcome.ShowDialog()
        End If

#End Region

#Region "Updates"
        Try
            ' The updater browser stays hidden and only fetches the version page; updatecheck_Tick
            ' reads its text later, and an error at that point is caught there.
            Me.updater.Visible = False
            Me.updater.Navigate("http://updates.example/files/version.html")
            Me.updatecheck.Start()
        Catch
        End Try
#End Region

    End Sub

#End Region

#Region "Add a Tab with a search query"
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' changedtab is reset to "false" and saved whenever a tab is added or closed.
        My.Settings.changedtab = "false"
        My.Settings.Save()
        ' Each of the three branches builds a tab the same way and differs only in the search
        ' address. If searchdefault matches none of them, no tab is made, but Timer2 still starts.
        If My.Settings.searchdefault = "google" Then
            Dim NewTab As New WebBrowser()
            ' The new page gets the key "1" and the text "Untitled", and it is selected before the
            ' browser is added, so SelectedTab below is the new page.
            Me.TabControl1.TabPages.Add("1", "Untitled")
            Me.TabControl1.SelectTab(Me.TabControl1.TabCount - 1)
            NewTab.Name = "WebBrowser"
            NewTab.Dock = DockStyle.Fill
            ' Adding the WebBrowser to an empty page puts it at Controls(0), where every other
            ' handler looks for it.
            Me.TabControl1.SelectedTab.Controls.Add(NewTab)
            Me.TabControl1.SelectedTab.ImageIndex = Me.TabControl1.SelectedIndex
            ' ImageCollection.Add takes a string key and an image, so both indexes become keys and
            ' both images are appended to the list. For example, with two tabs open, the new tab
            ' has index 2 and TabCount 3, so images keyed "2" and "3" are appended.
            ImageList1.Images.Add(Me.TabControl1.SelectedIndex, My.Resources.page)
            ImageList1.Images.Add(Me.TabControl1.TabCount, My.Resources.page)
            ' The search box text is escaped into the query string.
            CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.google.com/search?hl=en&q=" & Uri.EscapeDataString(Me.TextBox2.Text) & "&btnG=Google+Search&meta=")
        End If

        If My.Settings.searchdefault = "yahoo" Then
            Dim NewTab As New WebBrowser()
            Me.TabControl1.TabPages.Add("1", "Untitled")
            Me.TabControl1.SelectTab(Me.TabControl1.TabCount - 1)
            NewTab.Name = "WebBrowser"
            NewTab.Dock = DockStyle.Fill
            Me.TabControl1.SelectedTab.Controls.Add(NewTab)
            Me.TabControl1.SelectedTab.ImageIndex = Me.TabControl1.SelectedIndex
            ImageList1.Images.Add(Me.TabControl1.SelectedIndex, My.Resources.page)
            ImageList1.Images.Add(Me.TabControl1.TabCount, My.Resources.page)
            CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(Me.TextBox2.Text) & "&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8&fp_ip=IN&vc=")

        End If

        If My.Settings.searchdefault = "youtube" Then
            Dim NewTab As New WebBrowser()
            Me.TabControl1.TabPages.Add("1", "Untitled")
            Me.TabControl1.SelectTab(Me.TabControl1.TabCount - 1)
            NewTab.Name = "WebBrowser"
            NewTab.Dock = DockStyle.Fill
            Me.TabControl1.SelectedTab.Controls.Add(NewTab)
            Me.TabControl1.SelectedTab.ImageIndex = Me.TabControl1.SelectedIndex
            ImageList1.Images.Add(Me.TabControl1.SelectedIndex, My.Resources.page)
            ImageList1.Images.Add(Me.TabControl1.TabCount, My.Resources.page)
            CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(Me.TextBox2.Text) & "&search_type=&aq=-1&oq=")

        End If
        Timer2.Start()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ' Both points are equal, so their difference is (0, 0), and the menu ends up exactly at
        ' the cursor.
        Dim ptLowerLeft As New Point(12, 0)
        Dim ptUpperLeft As New Point(12, 0)
        ' The menu is shown first and then moved to the cursor position.
        ContextMenuStrip1.Show()
        ContextMenuStrip1.Location = (ptLowerLeft - ptUpperLeft) + Cursor.Position
    End Sub

    Private Sub GoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleToolStripMenuItem.Click
        ' Each engine choice is saved at once, and the icon is changed to match, so later searches
        ' and the next Form1_Load agree with the menu.
        My.Settings.searchdefault = "google"
        My.Settings.Save()
        ContextMenuStrip1.Hide()
        PictureBox2.Image = My.Resources.google
    End Sub

    Private Sub YahooToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooToolStripMenuItem.Click
        My.Settings.searchdefault = "yahoo"
        My.Settings.Save()
        ContextMenuStrip1.Hide()
        PictureBox2.Image = My.Resources.yahooicon
    End Sub

    Private Sub YouTubeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YouTubeToolStripMenuItem.Click
        My.Settings.searchdefault = "youtube"
        My.Settings.Save()
        ContextMenuStrip1.Hide()
        PictureBox2.Image = My.Resources.youtube_icon
    End Sub

#End Region

#Region "Back Button"

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' When the page has no earlier entry, GoBack returns False and nothing changes.
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

#End Region

#Region "URL box"

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only empty text is refused. Any other text, including text that is not an address,
            ' goes to the checks and the navigation below.
            If TextBox1.Text = "" Then
                MsgBox("Invalid URL")
            Else
                ' Addresses with any of these four prefixes are passed to Process.Start. No branch
                ' returns, so they still go through the .exe check and the navigation below.
                If TextBox1.Text.StartsWith("http://rapidshare.com/") Then
                    Process.Start(TextBox1.Text)
                End If
                If TextBox1.Text.StartsWith("http://megaupload.com/") Then
                    Process.Start(TextBox1.Text)
                End If
                If TextBox1.Text.StartsWith("http://yousendit.com/") Then
                    Process.Start(TextBox1.Text)
                End If
                If TextBox1.Text.StartsWith("http://mediafire.com/") Then
                    Process.Start(TextBox1.Text)
                End If

                Dim FILENAME As String = TextBox1.Text
                ' GetFileName returns the text after the last slash, for example setup.exe for an
                ' address ending in /files/setup.exe. It is used only in the prompt and the
                ' console line.
                Dim PureFile As String = System.IO.Path.GetFileName(FILENAME)
                Console.WriteLine("GetFileName ('{0}') returns '{1}' ", FILENAME, PureFile)

                ' The match is case-sensitive, so an address ending in ".EXE" skips the prompt and
                ' is navigated to.
                If TextBox1.Text.EndsWith(".exe") Then
                    Dim msg, style, response
                    msg = "Would you like to download this file?  " + PureFile
                    style = vbYesNo
                    response = MsgBox(msg, style)
                    If response = vbYes Then
                        MsgBox("You selected 'Yes'.")
                    Else
                        MsgBox("You selected 'No'.")
                    End If
                Else
                    Try
                        ' Navigate throws on text it cannot treat as an address, and the catch
                        ' reports that. Timer2 starts only when navigation began without error.
                        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(TextBox1.Text)
                        Timer2.Start()
                    Catch
                        MsgBox("Invalid URL. Failed.")
                    End Try
                End If
            End If
        End If
    End Sub

#End Region

#Region "Addtab"

    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        My.Settings.changedtab = "false"
        My.Settings.Save()
        Dim NewTab As New WebBrowser()
        Me.TabControl1.TabPages.Add("1", "Untitled")
        ' The new page is selected first, so SelectedTab below is the new page and its WebBrowser
        ' ends up at Controls(0).
        Me.TabControl1.SelectTab(Me.TabControl1.TabCount - 1)
        NewTab.Name = "WebBrowser"
        NewTab.Dock = DockStyle.Fill
        ' With drops disabled, a file dragged onto the page does not replace it, and script error
        ' dialogs are suppressed. Tabs made by the search button set neither option.
        NewTab.AllowWebBrowserDrop = False
        NewTab.ScriptErrorsSuppressed = True
        Me.TabControl1.SelectedTab.Controls.Add(NewTab)
        Me.TabControl1.SelectedTab.ImageIndex = Me.TabControl1.SelectedIndex
        Me.Text = "Cloud Voyager"
        ' The title and address box are reset, since the new tab has no page yet.
        Me.TextBox1.Text = ""
    End Sub

#End Region

#Region "Forward"

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()
    End Sub

#End Region

#Region "Homepage"

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The home address is navigated to and copied into the address box. It is added to history
        ' only outside private browsing, and the settings are saved either way.
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.homepage)
        TextBox1.Text = My.Settings.homepage
        Timer1.Start()
        If My.Settings.privatebrowse = "false" Then
            My.Settings.history.Add(My.Settings.homepage)
        End If
        My.Settings.Save()
    End Sub

#End Region

#Region "History"

    Private Sub ViewHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem.Click
        history.ShowDialog()
    End Sub

#End Region

#Region "CloseTab"

    Private Sub CloseTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTab.Click
        My.Settings.changedtab = "false"
        My.Settings.Save()
        ' The last remaining tab is never closed.
        If TabControl1.TabCount = 1 Then

        Else
            ' After removing the selected page, selection moves to the last remaining tab,
            ' whichever tab was closed.
            Me.TabControl1.TabPages.Remove(Me.TabControl1.SelectedTab)
            TextBox1.Clear()
            Me.TabControl1.SelectedIndex = (Me.TabControl1.TabCount - 1)
        End If

    End Sub

#End Region

#Region "Options"

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.ShowDialog()
    End Sub

#End Region


#Region "Toolbar bookmarks"

    ''' <summary>
    ''' Each of the 17 toolbar buttons bmN shows the saved title bmN, and an empty title hides that
    ''' button, so a cleared slot disappears from the toolbar. Form1_Load and bmhold_Tick both call
    ''' this.
    ''' </summary>
    Private Sub ShowBookmarkButtons()
        If My.Settings.bm1 = "" Then
            bm1.Visible = False
        Else
            bm1.Visible = True
            bm1.Text = My.Settings.bm1
        End If
        If My.Settings.bm2 = "" Then
            bm2.Visible = False
        Else
            bm2.Visible = True
            bm2.Text = My.Settings.bm2
        End If
        If My.Settings.bm3 = "" Then
            bm3.Visible = False
        Else
            bm3.Visible = True
            bm3.Text = My.Settings.bm3
        End If
        If My.Settings.bm4 = "" Then
            bm4.Visible = False
        Else
            bm4.Visible = True
            bm4.Text = My.Settings.bm4
        End If
        If My.Settings.bm5 = "" Then
            bm5.Visible = False
        Else
            bm5.Visible = True
            bm5.Text = My.Settings.bm5
        End If
        If My.Settings.bm6 = "" Then
            bm6.Visible = False
        Else
            bm6.Visible = True
            bm6.Text = My.Settings.bm6
        End If
        If My.Settings.bm7 = "" Then
            bm7.Visible = False
        Else
            bm7.Visible = True
            bm7.Text = My.Settings.bm7
        End If
        If My.Settings.bm8 = "" Then
            bm8.Visible = False
        Else
            bm8.Visible = True
            bm8.Text = My.Settings.bm8
        End If
        If My.Settings.bm9 = "" Then
            bm9.Visible = False
        Else
            bm9.Visible = True
            bm9.Text = My.Settings.bm9
        End If
        If My.Settings.bm10 = "" Then
            bm10.Visible = False
        Else
            bm10.Visible = True
            bm10.Text = My.Settings.bm10
        End If
        If My.Settings.bm11 = "" Then
            bm11.Visible = False
        Else
            bm11.Visible = True
            bm11.Text = My.Settings.bm11
        End If
        If My.Settings.bm12 = "" Then
            bm12.Visible = False
        Else
            bm12.Visible = True
            bm12.Text = My.Settings.bm12
        End If
        If My.Settings.bm13 = "" Then
            bm13.Visible = False
        Else
            bm13.Visible = True
            bm13.Text = My.Settings.bm13
        End If
        If My.Settings.bm14 = "" Then
            bm14.Visible = False
        Else
            bm14.Visible = True
            bm14.Text = My.Settings.bm14
        End If
        If My.Settings.bm15 = "" Then
            bm15.Visible = False
        Else
            bm15.Visible = True
            bm15.Text = My.Settings.bm15
        End If
        If My.Settings.bm16 = "" Then
            bm16.Visible = False
        Else
            bm16.Visible = True
            bm16.Text = My.Settings.bm16
        End If
        If My.Settings.bm17 = "" Then
            bm17.Visible = False
        Else
            bm17.Visible = True
            bm17.Text = My.Settings.bm17
        End If
    End Sub

    Private Sub bmhold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmhold.Tick
        ' Stopping first makes the timer one-shot, so the buttons are redrawn once per start.
        bmhold.Stop()
        ShowBookmarkButtons()
    End Sub

#End Region

#Region "Go, Search, Stop and Reload"

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' The Go picture runs the same code as pressing Enter, by passing a made-up Enter
        ' KeyEventArgs to the address box handler.
        TextBox1_KeyDown(TextBox1, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box works like the search button; other keys are ignored.
            ToolStripButton6_Click(ToolStripButton6, e)
        End If
    End Sub

    ''' <summary>
    ''' The menu item and the toolbar button share this handler and act on the selected tab only.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click, ToolStripButton2.Click
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Stop()
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click, ToolStripButton3.Click
        ' Refresh reloads the current document of the selected tab without changing its history.
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()
    End Sub

#End Region

#Region "Page Source"

    Private Sub PageSourceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSourceToolStripMenuItem1.Click, PageSourceToolStripMenuItem.Click
        ' Each call opens a separate, non-modal window that shows the page text as it was when the
        ' menu was clicked; it does not update afterwards.
        Dim source As New Form
        Dim box As New TextBox
        box.Multiline = True
        box.ReadOnly = True
        box.ScrollBars = ScrollBars.Both
        box.Dock = DockStyle.Fill
        box.Text = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentText
        source.Text = "Page Source"
        source.Size = New Size(640, 480)
        source.Controls.Add(box)
        source.Show()
    End Sub

#End Region

#Region "Tray"

    Private Sub HideBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideBrowserToolStripMenuItem.Click
        ' Hiding the form and showing the tray icon go together, and
        ' ShowProgramToolStripMenuItem_Click reverses both.
        Me.Hide()
        NotifyIcon1.Visible = True
    End Sub

    Private Sub ShowProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowProgramToolStripMenuItem.Click
        Me.Show()
        NotifyIcon1.Visible = False
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click, ExitToolStripMenuItem.Click
        ' Close raises FormClosed, so leaving from the tray menu also saves the window geometry
        ' and last page.
        Me.Close()
    End Sub

#End Region

#Region "History and privacy"

    Private Sub ClearAllHistoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllHistoryToolStripMenuItem1.Click, ClearAllHistoryToolStripMenuItem2.Click, ClearAllHistoryToolStripMenuItem.Click
        ' All three Clear History menu items share this handler. The list is emptied and saved at
        ' once.
        My.Settings.history.Clear()
        My.Settings.Save()
    End Sub

    Private Sub StartPrivateBrowsingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartPrivateBrowsingToolStripMenuItem.Click
        ' Timer2 and Home record no history until Form1_FormClosed turns this off again.
        My.Settings.privatebrowse = "true"
        My.Settings.Save()
    End Sub

#End Region

#Region "Saved logins"

    ''' <summary>
    ''' The current address and the typed credentials go into the first free slot of six, which
    ''' Timer2 fills into that page's login fields.
    ''' </summary>
    Private Sub Savepasswordmenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savepasswordmenuitem.Click
        ' InputBox returns an empty string when cancelled, and that is stored like any other
        ' value.
        Dim url As String = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString
        Dim username As String = InputBox("User name for " & url, "Save Login Credentials")
        Dim password As String = InputBox("Password for " & url, "Save Login Credentials")
        ' A slot is free when its savedurlN is empty. The first free one is filled and the loop
        ' stops. When all six are taken, nothing is saved and no message is shown.
        For i As Integer = 1 To 6
            If My.Settings("savedurl" & i) = "" Then
                My.Settings("savedurl" & i) = url
                My.Settings("savedusername" & i) = username
                My.Settings("savedpassword" & i) = password
                My.Settings.Save()
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Bookmarks"

    Private Sub AddToBookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToBookmarksToolStripMenuItem.Click
        Dim page As WebBrowser = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser)
        ' Titles and addresses are kept in two parallel lists. They are added in the same order,
        ' so the same index pairs a title with its address.
        My.Settings.bookmarktitles.Add(page.DocumentTitle)
        My.Settings.bookmarkurl.Add(page.Url.ToString)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The page goes into the first empty toolbar slot; bmhold then shows the buttons.
    ''' </summary>
    Private Sub AddToToolbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToToolbarToolStripMenuItem.Click
        Dim page As WebBrowser = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser)
        ' A slot counts as empty when its title bmN is empty, and the address goes into the
        ' matching lN. When all 17 are taken, nothing is stored, but bmhold still starts.
        For i As Integer = 1 To 17
            If My.Settings("bm" & i) = "" Then
                My.Settings("bm" & i) = page.DocumentTitle
                My.Settings("l" & i) = page.Url.ToString
                My.Settings.Save()
                Exit For
            End If
        Next
        bmhold.Start()
    End Sub

    ''' <summary>
    ''' Button bmN goes to the address lN.
    ''' </summary>
    Private Sub bm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bm1.Click, bm2.Click, bm3.Click, bm4.Click, bm5.Click, bm6.Click, bm7.Click, bm8.Click, bm9.Click, bm10.Click, bm11.Click, bm12.Click, bm13.Click, bm14.Click, bm15.Click, bm16.Click, bm17.Click
        ' Substring(2) drops the "bm" prefix of the button's Name, for example "bm12" gives "12"
        ' and so the setting "l12". This depends on each button's Name following that pattern.
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings("l" & CType(sender, ToolStripButton).Name.Substring(2)))
    End Sub

    Private Sub GoToBookmarkedPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToBookmarkedPageToolStripMenuItem.Click, EditBookmarksToolStripMenuItem.Click
        ' Both menu items open the same non-modal bookmarks window.
        bookmarks.Show()
    End Sub

#End Region

#Region "Progress"

    ''' <summary>
    ''' This handles only WebBrowser1's event.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' A zero maximum is skipped to avoid dividing by zero.
        If e.MaximumProgress > 0 Then
            ProgressBar1.Visible = True
            ' The current value is clamped to the maximum before scaling to percent. For example,
            ' 50 of 200 gives 25, and 300 of 200 is clamped to 200 and gives 100, which stays
            ' within the bar's range.
            ProgressBar1.Value = CInt(Math.Min(e.CurrentProgress, e.MaximumProgress) * 100 / e.MaximumProgress)
        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' The bar stays up until holdprogressbar's first tick instead of hiding the moment the
        ' document completes.
        holdprogressbar.Start()
    End Sub

    Private Sub holdprogressbar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdprogressbar.Tick
        ' Stopping first makes the hide happen once per completed document.
        holdprogressbar.Stop()
        ProgressBar1.Visible = False
    End Sub

#End Region

#Region "Check for Updates"

    ''' <summary>
    ''' The hidden updater page holds the newest version. As in the updater, no update is needed
    ''' when "Cloud Voyager [version].exe" is in the program's folder. Any failure here is ignored.
    ''' </summary>
    Private Sub updatecheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatecheck.Tick
        ' The timer is stopped first, so the check runs only once per start.
        updatecheck.Stop()
        Try
            ' If the page has not loaded yet, Document or Body can be Nothing; the error that
            ' follows goes to the empty Catch, and no prompt appears.
            Dim newversion As String = updater.Document.Body.InnerText.Trim()
            ' The relative file name is resolved against the process's current directory.
            If Not My.Computer.FileSystem.FileExists("Cloud Voyager " & newversion & ".exe") Then
                If MsgBox("Cloud Voyager " & newversion & " is available. Would you like to update now?", vbYesNo) = vbYes Then
                    Process.Start("Updater.exe")
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The menu item starts the updater directly, without the version comparison in
        ' updatecheck_Tick.
        Process.Start("Updater.exe")
    End Sub

#End Region

#Region "Help and pages"

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, AboutToolStripMenuItem1.Click
        ' Name and version come from the application's assembly information.
        MsgBox(Application.ProductName & " " & Application.ProductVersion)
    End Sub

    Private Sub HelpContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpContentsToolStripMenuItem.Click
        ' The help, bug report and terms pages all open in the selected tab and replace its
        ' current page.
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://updates.example/help.html")
    End Sub

    Private Sub ReportABugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportABugToolStripMenuItem.Click, ReportABugToolStripMenuItem1.Click
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://updates.example/bugreport.html")
    End Sub

    Private Sub TermsAndConditionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TermsAndConditionsToolStripMenuItem.Click
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://updates.example/terms.html")
    End Sub

    Private Sub WeatherStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeatherStripButton.Click
        CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://weather.example/")
    End Sub

    Private Sub DownloadYoutubeVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadYoutubeVideoToolStripMenuItem.Click
        Dim page As WebBrowser = CType(Me.TabControl1.SelectedTab.Controls(0), WebBrowser)
        ' The current page address is added to the query as it stands, and the result opens in the
        ' same tab.
        page.Navigate("http://share.example/youtube.html?url=" & page.Url.ToString)
    End Sub

#End Region

End Class
