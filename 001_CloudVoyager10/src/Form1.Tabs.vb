Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timer2 and Timer1 run one pass per start, because each Tick handler stops its own timer
    ''' before doing anything else.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Favicons for the tabs, matched by position: the handlers set a tab's ImageIndex to the tab's
    ''' index and add the icon under that index.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Refreshes the selected tab's caption, the window title and the favicon from the tab's first
    ''' control, which must be its WebBrowser. Unlike Timer2_Tick it takes the address from TextBox1
    ''' as typed, and it neither records history nor fills in logins.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' Each step that may fail sits in its own Try with an empty Catch, so a failure skips only
        ' that step and the rest of the tick still runs.
        Try : TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle : Catch : End Try
        ' Drops any icon at this tab's index before fetching a new one; when the list has no image
        ' there, RemoveAt throws and the Catch ignores it.
        Try : ImageList1.Images.RemoveAt(TabControl1.SelectedIndex) : Catch : End Try
        Try
            Dim webclient As New System.Net.WebClient
            ' An address that is relative, empty or malformed throws here and skips the whole
            ' favicon block, so the tab is left without an image.
            Dim u As New Uri(TextBox1.Text)
            Dim ms As New System.IO.MemoryStream(webclient.DownloadData("http://" + u.Host + "/favicon.ico"))
            ' Icon throws when the bytes are not in icon format, for example an error page, and
            ' the Catch then leaves the tab without an icon.
            Dim ico As New Icon(ms)
            TabControl1.SelectedTab.ImageIndex = TabControl1.SelectedIndex
            ' With an Integer first argument, Images.Add resolves to Add(key As String, image), so
            ' the image is appended with the index as its text key. ImageIndex therefore names
            ' this image only while the list held exactly SelectedIndex images before the call.
            ImageList1.Images.Add(TabControl1.SelectedIndex, ico.ToBitmap)
            ' Each call to ToBitmap makes a separate bitmap, so the list and PictureBox3 hold
            ' different objects.
            PictureBox3.Image = ico.ToBitmap
        Catch : End Try
        Me.Text = CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle + " - Cloud Voyager"
        ' Mid is 1-based, so a 40-character caption becomes its first 28 characters plus "...",
        ' which is 31 characters in all.
        If Len(TabControl1.SelectedTab.Text) > 28 Then
            TabControl1.SelectedTab.Text = Mid(TabControl1.SelectedTab.Text, 1, 28) & "..."
        End If
        ' Checks and cuts the page title itself rather than Me.Text, so the suffix is appended
        ' after the cut: a 100-character title becomes 80 characters, then "... - Cloud Voyager".
        If Len(CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle) > 80 Then
            Me.Text = Mid(CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle, 1, 80) & "... - Cloud Voyager"
        End If
    End Sub


    ''' <summary>
    ''' Runs after a navigation. It syncs the address bar, records history, updates the caption,
    ''' title and favicon as Timer1_Tick does, and then fills in any of six saved logins whose
    ''' address matches the page.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Try
            ' Must come first, because the favicon step below rebuilds its Uri from TextBox1
            ' rather than from the browser.
            TextBox1.Text = CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString
            ' The setting is a string, so only the exact text "false" records history; any other
            ' value, empty included, skips it.
            If My.Settings.privatebrowse = "false" Then
                My.Settings.history.Add(TextBox1.Text)
            End If
            ' Saving runs in every mode, so it also persists settings that other code changed
            ' before this tick.
            My.Settings.Save()
        Catch : End Try
        Try : TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle : Catch : End Try
        Me.Text = CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle + " - Cloud Voyager"
        ' Same favicon refresh as in Timer1_Tick, with the same index rules, but here TextBox1
        ' already holds the browser's real address.
        Try : ImageList1.Images.RemoveAt(TabControl1.SelectedIndex) : Catch : End Try
        Try
            Dim webclient As New System.Net.WebClient
            Dim u As New Uri(TextBox1.Text)
            Dim ms As New System.IO.MemoryStream(webclient.DownloadData("http://" + u.Host + "/favicon.ico"))
            Dim ico As New Icon(ms)
            TabControl1.SelectedTab.ImageIndex = TabControl1.SelectedIndex
            ImageList1.Images.Add(TabControl1.SelectedIndex, ico.ToBitmap)
            PictureBox3.Image = ico.ToBitmap
        Catch : End Try

        If Len(TabControl1.SelectedTab.Text) > 28 Then
            TabControl1.SelectedTab.Text = Mid(TabControl1.SelectedTab.Text, 1, 28) & "..."
        End If
        If Len(CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle) > 80 Then
            Me.Text = Mid(CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).DocumentTitle, 1, 80) & "... - Cloud Voyager"
        End If

        ' The full address must equal the saved one as text, so a different query string or a
        ' trailing slash means no match. The six blocks differ only in their slot number; where
        ' two slots hold the same address, the later slot's values overwrite the earlier ones.
        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl1 Then
            Try
                ' Each Try sets one candidate field, found by its id or name. When the page has no
                ' such field, Item answers Nothing, the assignment throws and only that candidate
                ' is skipped. Under the mono-webkit engine shown here, an element with no id
                ' answers its name as id, so fields that have only a name are found too.
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword1
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword1
            Catch : End Try
        End If

        ' Slot 2: the same candidate fields as slot 1, filled from the slot-2 settings.
        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl2 Then
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword2
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword2
            Catch : End Try
        End If

        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl3 Then
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword3
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword3
            Catch : End Try
        End If

        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl4 Then
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword4
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword4
            Catch : End Try
        End If

        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl5 Then
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword5
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword5
            Catch : End Try
        End If

        If CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Url.ToString = My.Settings.savedurl6 Then
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("email").InnerText = My.Settings.savedusername6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("username").InnerText = My.Settings.savedusername6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Email").InnerText = My.Settings.savedusername6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("password").InnerText = My.Settings.savedpassword6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("pass").InnerText = My.Settings.savedpassword6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("Passwd").InnerText = My.Settings.savedpassword6
            Catch : End Try
            Try
                CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Document.All.Item("passwd").InnerText = My.Settings.savedpassword6
            Catch : End Try
        End If
    End Sub

    ''' <summary>
    ''' A separate process is started, found by the product name plus ".exe" relative to the current
    ''' directory or the search path; it is not another form in this process.
    ''' </summary>
    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
        'Starts a new instance of Cloud Voyager
        Process.Start(Application.ProductName + ".exe")
    End Sub

    Private Sub PagePropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagePropertiesToolStripMenuItem.Click
        'Shows the page properties of the current page
        CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).ShowPropertiesDialog()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        'Prints the current page
        CType(TabControl1.SelectedTab.Controls.Item(0), WebBrowser).Print()
    End Sub

    ''' <summary>
    ''' Only the key code is checked, so T or W acts with or without modifiers, and only while the
    ''' TabControl itself has the focus.
    ''' </summary>
    Private Sub TabControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TabControl1.KeyDown
        If e.KeyCode = Keys.T Then
            My.Settings.changedtab = "false"
            My.Settings.Save()
            Dim NewTab1 As New WebBrowser
            ' Every new tab gets the key "1", so keys cannot tell tabs apart; the handlers find
            ' tabs by position instead.
            Me.TabControl1.TabPages.Add("1", "Untitled")
            ' The new page is selected before the browser is added, so SelectedTab in the lines
            ' below refers to it.
            TabControl1.SelectTab(TabControl1.TabCount - 1)
            NewTab1.Name = "WebBrowser"
            NewTab1.AllowWebBrowserDrop = False
            NewTab1.Dock = DockStyle.Fill
            NewTab1.ScriptErrorsSuppressed = True
            ' The browser must become the page's first control, because every other handler reads
            ' it as Controls.Item(0).
            TabControl1.SelectedTab.Controls.Add(NewTab1)
            ' Points at the favicon slot for this position; until a timer tick adds an icon, the
            ' tab shows whatever image sits at that index, or none.
            TabControl1.SelectedTab.ImageIndex = TabControl1.SelectedIndex
            Me.Text = "Cloud Voyager"
            TextBox1.Text = ""
            My.Settings.changedtab = "false"
            My.Settings.Save()
        End If

        If e.KeyCode = Keys.W Then
            My.Settings.changedtab = "false"
            My.Settings.Save()
            ' The last remaining tab is never closed.
            If TabControl1.TabCount = 1 Then

            Else
                ' After removal the selection moves to the last tab, not to a neighbour. The
                ' address bar is cleared rather than refilled with the newly selected tab's
                ' address.
                Me.TabControl1.TabPages.Remove(TabControl1.SelectedTab)
                TextBox1.Clear()
                TabControl1.SelectedIndex = TabControl1.TabCount - 1
            End If
            My.Settings.changedtab = "false"
            My.Settings.Save()
        End If
    End Sub


End Class
