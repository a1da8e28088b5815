''' <summary>
''' The bookmarks window: the 17 toolbar slots and the saved list.
''' </summary>
Public Class BookmarksTests
    Private Const A As String = "http://www.example.com/a.html"
    Private Const B As String = "http://www.example.com/b.html"
    Private Const C As String = "http://www.example.com/c.html"
    Private ReadOnly form As Cloud_Voyager_1._0.Form1
    Private ReadOnly window As Cloud_Voyager_1._0.bookmarks

    Public Sub New()
        Ui.Start()
        Serve(A, "<title>Page A</title>")
        Serve(B, "<title>Page B</title>")
        ResetSettings()
        ' "true" marks the welcome dialog as already seen, so at the end Messages holds only what
        ' the window's buttons said.
        Settings.firstrun = "true"
        Settings.bm2 = "Two"
        Settings.l2 = A
        Settings.bm5 = "Five"
        Settings.l5 = B
        ' Titles and addresses are parallel lists matched by row. The title "Page A" stands at
        ' rows 0 and 2, and address C is never served.
        Settings.bookmarktitles.AddRange({"Page A", "Page B", "Page A"})
        Settings.bookmarkurl.AddRange({A, B, C})
        ' keep:=True stops OpenBrowser from resetting the slots and lists set above.
        form = OpenBrowser(keep:=True)
        window = Cloud_Voyager_1._0.My.MyProject.Forms.bookmarks
        window.Show()
    End Sub

    <Fact>
    Sub ToolbarListGoesToAndRemovesSlots()
        Assert.Equal(17, window.ListBox1.Items.Count)
        ' There is one row per slot, empty slots included, so slot 5 sits at row 4.
        Assert.Equal("Five", window.ListBox1.Items(4))
        window.ListBox1.SelectedIndex = 4
        Handle(window, "ListBox1_DoubleClick", EventArgs.Empty)
        Assert.True(Loaded(form, B))
        ' Button1 clears only the selected slot and hides its toolbar button, while slot 2 keeps
        ' its button.
        window.Button1.PerformClick()
        Assert.Equal("", Settings.bm5)
        Assert.False(form.bm5.Visible)
        Assert.True(form.bm2.Visible)
        ' Button2 clears every slot. Button1 recorded no message, so the single message here comes
        ' from Button2.
        window.Button2.PerformClick()
        Assert.Equal("", Settings.bm2)
        Assert.False(form.bm2.Visible)
        Assert.Equal({"All Toolbar Bookmarks Removed"}, Messages)
    End Sub

    <Fact>
    Sub SavedListGoesToCopiesAndRemovesBothLists()
        Assert.Equal({"Page A", "Page B", "Page A"}, window.ListBox2.Items.Cast(Of String)())
        window.ListBox2.SelectedIndex = 1
        Handle(window, "ListBox2_DoubleClick", EventArgs.Empty)
        Assert.True(Loaded(form, B))
        ' Button5 copies the address at the selected row's index in bookmarkurl, here B at row 1.
        window.Button5.PerformClick()
        Assert.Equal(B, Clipboard.GetText())
        ' The selected row goes, from both lists and the window, though its title stands earlier too.
        window.ListBox2.SelectedIndex = 2
        window.Button4.PerformClick()
        Assert.Equal({"Page A", "Page B"}, Settings.bookmarktitles.Cast(Of String)())
        Assert.Equal({A, B}, Settings.bookmarkurl.Cast(Of String)())
        Assert.Equal({"Page A", "Page B"}, window.ListBox2.Items.Cast(Of String)())
        ' Button3 empties both lists at once.
        window.Button3.PerformClick()
        Assert.Empty(Settings.bookmarktitles)
        Assert.Empty(Settings.bookmarkurl)
        Assert.Equal({"URL is copied", "All Bookmark items removed"}, Messages)
    End Sub
End Class
