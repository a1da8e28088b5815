''' <summary>
''' Manages two bookmark stores kept in application settings and shows them in two lists. The first
''' store is seventeen fixed toolbar slots: names bm1 to bm17, shown in ListBox1, each paired with a
''' navigation target l1 to l17. The second is the bookmarktitles and bookmarkurl collections, shown
''' in ListBox2 and paired purely by position. Load fills both lists. Double-clicking an entry
''' navigates the WebBrowser that is the first control of Form1's selected tab. The buttons delete
''' one entry or all entries of a store and call My.Settings.Save right after each change. Slot
''' deletions then re-sync Form1's bm1 to bm17 controls so the main form's toolbar matches the
''' stored names.
''' </summary>
Public Class bookmarks

    ''' <summary>
    ''' Every slot is added whether or not it is empty, so after loading ListBox1 holds seventeen
    ''' rows in slot order, with cleared slots showing as blank rows. The double-click and delete
    ''' handlers find a slot by its text, not by this row position.
    ''' </summary>
    Private Sub bookmarks_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListBox1.Items.Add(My.Settings.bm1)
        ListBox1.Items.Add(My.Settings.bm2)
        ListBox1.Items.Add(My.Settings.bm3)
        ListBox1.Items.Add(My.Settings.bm4)
        ListBox1.Items.Add(My.Settings.bm5)
        ListBox1.Items.Add(My.Settings.bm6)
        ListBox1.Items.Add(My.Settings.bm7)
        ListBox1.Items.Add(My.Settings.bm8)
        ListBox1.Items.Add(My.Settings.bm9)
        ListBox1.Items.Add(My.Settings.bm10)
        ListBox1.Items.Add(My.Settings.bm11)
        ListBox1.Items.Add(My.Settings.bm12)
        ListBox1.Items.Add(My.Settings.bm13)
        ListBox1.Items.Add(My.Settings.bm14)
        ListBox1.Items.Add(My.Settings.bm15)
        ListBox1.Items.Add(My.Settings.bm16)
        ListBox1.Items.Add(My.Settings.bm17)
        ' The Try swallows any failure while reading bookmarktitles, for example a collection that
        ' was never created and is Nothing. In that case ListBox2 stays empty or only partly
        ' filled, and no error is shown.
        Try
            For Each item As String In My.Settings.bookmarktitles
                ' Titles are added in collection order, so ListBox2 row i lines up with
                ' bookmarkurl element i. The navigate, delete and copy handlers depend on that
                ' pairing.
                ListBox2.Items.Add(item)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The slot is found by comparing the selected row's text with each slot name in turn. Example:
    ''' with bm4 = "News" and the "News" row selected, only the fourth check matches, so the browser
    ''' is sent to l4. All seventeen checks always run. If two slots carry the same name, each one
    ''' issues a Navigate, and the later slot's target is the last request made.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.Text = My.Settings.bm1 Then
            ' The target is Controls(0) of Form1's selected tab, cast with CType. The cast throws
            ' InvalidCastException if that control is not a WebBrowser, and this handler has no
            ' Try around it.
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l1)
        End If
        If ListBox1.Text = My.Settings.bm2 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l2)
        End If
        If ListBox1.Text = My.Settings.bm3 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l3)
        End If
        If ListBox1.Text = My.Settings.bm4 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l4)
        End If
        If ListBox1.Text = My.Settings.bm5 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l5)
        End If
        If ListBox1.Text = My.Settings.bm6 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l6)
        End If
        If ListBox1.Text = My.Settings.bm7 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l7)
        End If
        If ListBox1.Text = My.Settings.bm8 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l8)
        End If
        If ListBox1.Text = My.Settings.bm9 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l9)
        End If
        If ListBox1.Text = My.Settings.bm10 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l10)
        End If
        If ListBox1.Text = My.Settings.bm11 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l11)
        End If
        If ListBox1.Text = My.Settings.bm12 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l12)
        End If
        If ListBox1.Text = My.Settings.bm13 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l13)
        End If
        If ListBox1.Text = My.Settings.bm14 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l14)
        End If
        If ListBox1.Text = My.Settings.bm15 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l15)
        End If
        If ListBox1.Text = My.Settings.bm16 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l16)
        End If
        If ListBox1.Text = My.Settings.bm17 Then
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.l17)
        End If
    End Sub

    ''' <summary>
    ''' Deletes a toolbar slot by blanking its name and saving right away, then drops the selected
    ''' row from ListBox1. Only the name is cleared; the matching l setting is left as it was.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.Text = My.Settings.bm1 Then
            My.Settings.bm1 = ""
            My.Settings.Save()
            ' Removing the selected row changes ListBox1.Text, and the checks for later slots
            ' compare against that new value.
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm2 Then
            My.Settings.bm2 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm3 Then
            My.Settings.bm3 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm4 Then
            My.Settings.bm4 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm5 Then
            My.Settings.bm5 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm6 Then
            My.Settings.bm6 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm7 Then
            My.Settings.bm7 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm8 Then
            My.Settings.bm8 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm9 Then
            My.Settings.bm9 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm10 Then
            My.Settings.bm10 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm11 Then
            My.Settings.bm11 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm12 Then
            My.Settings.bm12 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm13 Then
            My.Settings.bm13 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm14 Then
            My.Settings.bm14 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm15 Then
            My.Settings.bm15 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm16 Then
            My.Settings.bm16 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        If ListBox1.Text = My.Settings.bm17 Then
            My.Settings.bm17 = ""
            My.Settings.Save()
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        End If

        ' The refresh runs over all seventeen slots, not only the one that was deleted, so Form1
        ' always ends up matching the saved names. An empty name hides the control; any other name
        ' shows it with that name as its text. Example: after bm3 is cleared, Form1.bm3 is hidden,
        ' while a bm1 of "Mail" stays visible labelled "Mail".
        If My.Settings.bm1 = "" Then
            Form1.bm1.Visible = False
        Else
            Form1.bm1.Visible = True
            Form1.bm1.Text = My.Settings.bm1
        End If

        If My.Settings.bm2 = "" Then
            Form1.bm2.Visible = False
        Else
            Form1.bm2.Visible = True
            Form1.bm2.Text = My.Settings.bm2
        End If

        If My.Settings.bm3 = "" Then
            Form1.bm3.Visible = False
        Else
            Form1.bm3.Visible = True
            Form1.bm3.Text = My.Settings.bm3
        End If

        If My.Settings.bm4 = "" Then
            Form1.bm4.Visible = False
        Else
            Form1.bm4.Visible = True
            Form1.bm4.Text = My.Settings.bm4
        End If

        If My.Settings.bm5 = "" Then
            Form1.bm5.Visible = False
        Else
            Form1.bm5.Visible = True
            Form1.bm5.Text = My.Settings.bm5
        End If

        If My.Settings.bm6 = "" Then
            Form1.bm6.Visible = False
        Else
            Form1.bm6.Visible = True
            Form1.bm6.Text = My.Settings.bm6
        End If

        If My.Settings.bm7 = "" Then
            Form1.bm7.Visible = False
        Else
            Form1.bm7.Visible = True
            Form1.bm7.Text = My.Settings.bm7
        End If

        If My.Settings.bm8 = "" Then
            Form1.bm8.Visible = False
        Else
            Form1.bm8.Visible = True
            Form1.bm8.Text = My.Settings.bm8
        End If

        If My.Settings.bm9 = "" Then
            Form1.bm9.Visible = False
        Else
            Form1.bm9.Visible = True
            Form1.bm9.Text = My.Settings.bm9
        End If

        If My.Settings.bm10 = "" Then
            Form1.bm10.Visible = False
        Else
            Form1.bm10.Visible = True
            Form1.bm10.Text = My.Settings.bm10
        End If

        If My.Settings.bm11 = "" Then
            Form1.bm11.Visible = False
        Else
            Form1.bm11.Visible = True
            Form1.bm11.Text = My.Settings.bm11
        End If

        If My.Settings.bm12 = "" Then
            Form1.bm12.Visible = False
        Else
            Form1.bm12.Visible = True
            Form1.bm12.Text = My.Settings.bm12
        End If

        If My.Settings.bm13 = "" Then
            Form1.bm13.Visible = False
        Else
            Form1.bm13.Visible = True
            Form1.bm13.Text = My.Settings.bm13
        End If

        If My.Settings.bm14 = "" Then
            Form1.bm14.Visible = False
        Else
            Form1.bm14.Visible = True
            Form1.bm14.Text = My.Settings.bm14
        End If

        If My.Settings.bm15 = "" Then
            Form1.bm15.Visible = False
        Else
            Form1.bm15.Visible = True
            Form1.bm15.Text = My.Settings.bm15
        End If

        If My.Settings.bm16 = "" Then
            Form1.bm16.Visible = False
        Else
            Form1.bm16.Visible = True
            Form1.bm16.Text = My.Settings.bm16
        End If

        If My.Settings.bm17 = "" Then
            Form1.bm17.Visible = False
        Else
            Form1.bm17.Visible = True
            Form1.bm17.Text = My.Settings.bm17
        End If
    End Sub

    ''' <summary>
    ''' Blanks every slot name, empties ListBox1 and saves once for the whole batch, rather than
    ''' saving per slot as Button1 does.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Settings.bm1 = ""
        My.Settings.bm2 = ""
        My.Settings.bm3 = ""
        My.Settings.bm4 = ""
        My.Settings.bm5 = ""
        My.Settings.bm6 = ""
        My.Settings.bm7 = ""
        My.Settings.bm8 = ""
        My.Settings.bm9 = ""
        My.Settings.bm10 = ""
        My.Settings.bm11 = ""
        My.Settings.bm12 = ""
        My.Settings.bm13 = ""
        My.Settings.bm14 = ""
        My.Settings.bm15 = ""
        My.Settings.bm16 = ""
        My.Settings.bm17 = ""
        ' ListBox1 is cleared before the save rather than row by row, because every slot it showed
        ' has just been emptied.
        ListBox1.Items.Clear()
        My.Settings.Save()

        ' Every name was set to "" above, so each of the seventeen checks below takes its hide
        ' branch. All toolbar controls on Form1 therefore end up hidden.
        If My.Settings.bm1 = "" Then
            Form1.bm1.Visible = False
        Else
            Form1.bm1.Visible = True
            Form1.bm1.Text = My.Settings.bm1
        End If

        If My.Settings.bm2 = "" Then
            Form1.bm2.Visible = False
        Else
            Form1.bm2.Visible = True
            Form1.bm2.Text = My.Settings.bm2
        End If

        If My.Settings.bm3 = "" Then
            Form1.bm3.Visible = False
        Else
            Form1.bm3.Visible = True
            Form1.bm3.Text = My.Settings.bm3
        End If

        If My.Settings.bm4 = "" Then
            Form1.bm4.Visible = False
        Else
            Form1.bm4.Visible = True
            Form1.bm4.Text = My.Settings.bm4
        End If

        If My.Settings.bm5 = "" Then
            Form1.bm5.Visible = False
        Else
            Form1.bm5.Visible = True
            Form1.bm5.Text = My.Settings.bm5
        End If

        If My.Settings.bm6 = "" Then
            Form1.bm6.Visible = False
        Else
            Form1.bm6.Visible = True
            Form1.bm6.Text = My.Settings.bm6
        End If

        If My.Settings.bm7 = "" Then
            Form1.bm7.Visible = False
        Else
            Form1.bm7.Visible = True
            Form1.bm7.Text = My.Settings.bm7
        End If

        If My.Settings.bm8 = "" Then
            Form1.bm8.Visible = False
        Else
            Form1.bm8.Visible = True
            Form1.bm8.Text = My.Settings.bm8
        End If

        If My.Settings.bm9 = "" Then
            Form1.bm9.Visible = False
        Else
            Form1.bm9.Visible = True
            Form1.bm9.Text = My.Settings.bm9
        End If

        If My.Settings.bm10 = "" Then
            Form1.bm10.Visible = False
        Else
            Form1.bm10.Visible = True
            Form1.bm10.Text = My.Settings.bm10
        End If

        If My.Settings.bm11 = "" Then
            Form1.bm11.Visible = False
        Else
            Form1.bm11.Visible = True
            Form1.bm11.Text = My.Settings.bm11
        End If

        If My.Settings.bm12 = "" Then
            Form1.bm12.Visible = False
        Else
            Form1.bm12.Visible = True
            Form1.bm12.Text = My.Settings.bm12
        End If

        If My.Settings.bm13 = "" Then
            Form1.bm13.Visible = False
        Else
            Form1.bm13.Visible = True
            Form1.bm13.Text = My.Settings.bm13
        End If

        If My.Settings.bm14 = "" Then
            Form1.bm14.Visible = False
        Else
            Form1.bm14.Visible = True
            Form1.bm14.Text = My.Settings.bm14
        End If

        If My.Settings.bm15 = "" Then
            Form1.bm15.Visible = False
        Else
            Form1.bm15.Visible = True
            Form1.bm15.Text = My.Settings.bm15
        End If

        If My.Settings.bm16 = "" Then
            Form1.bm16.Visible = False
        Else
            Form1.bm16.Visible = True
            Form1.bm16.Text = My.Settings.bm16
        End If

        If My.Settings.bm17 = "" Then
            Form1.bm17.Visible = False
        Else
            Form1.bm17.Visible = True
            Form1.bm17.Text = My.Settings.bm17
        End If
        ' The message appears only after the settings have been saved and the toolbar has been
        ' updated.
        MsgBox("All Toolbar Bookmarks Removed")
    End Sub

    ''' <summary>
    ''' Looks up the URL by ListBox2's selected position in bookmarkurl, relying on the titles and
    ''' URLs sharing indexes.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        Dim urly As String
        Try
            ' With no row selected, SelectedIndex is -1 and Item throws. The empty Catch turns
            ' that, and any failure inside Navigate, into no action at all.
            urly = My.Settings.bookmarkurl.Item(ListBox2.SelectedIndex)
            CType(Form1.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(urly)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The title and the URL are removed by position. ListBox2 is updated last because removing
    ''' its item changes SelectedIndex, which the lists' RemoveAt still needs.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' With no row selected, SelectedIndex is -1 and this first RemoveAt throws. The Catch then
        ' leaves both collections, the saved settings and ListBox2 unchanged.
        Try
            My.Settings.bookmarktitles.RemoveAt(ListBox2.SelectedIndex)
            My.Settings.bookmarkurl.RemoveAt(ListBox2.SelectedIndex)
            ' Save is reached only after both RemoveAt calls have succeeded, so the stored title
            ' and URL collections are written out together.
            My.Settings.Save()
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears titles and URLs together, so both collections stay the same length (zero) and the
    ''' index pairing still holds for bookmarks added later.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        My.Settings.bookmarktitles.Clear()
        My.Settings.bookmarkurl.Clear()
        My.Settings.Save()
        ' ListBox2 is emptied after the save so the list shows exactly what is now stored.
        ListBox2.Items.Clear()
        MsgBox("All Bookmark items removed")
    End Sub

    ''' <summary>
    ''' Copies the URL paired with the selected title to the clipboard.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            ' The same position lookup as the double-click handler. With no selection the index is
            ' -1, Item throws, and the Catch skips both the copy and the confirmation message.
            Dim urly As String = My.Settings.bookmarkurl.Item(ListBox2.SelectedIndex)
            My.Computer.Clipboard.SetText(urly)
            ' This message only appears once SetText has returned without throwing.
            MsgBox("URL is copied")
        Catch
        End Try
    End Sub

End Class
