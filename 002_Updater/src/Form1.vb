Imports System.Net

Public Class Form1
    ''' <summary>
    ''' Holds the raw body text of the version page, set in WebBrowser1_DocumentCompleted; only its
    ''' trimmed form is used to build executefile.
    ''' </summary>
    Dim version As String
    ''' <summary>
    ''' Name of the versioned executable, built from the fetched version text; done_Tick starts it,
    ''' so it is empty until the version page has loaded.
    ''' </summary>
    Dim executefile As String
    ''' <summary>
    ''' WithEvents lets the progress and completion handlers below attach; Timer1_Tick assigns a new
    ''' client on each run.
    ''' </summary>
    Private WithEvents httpclient As WebClient
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Navigation is asynchronous, so the version check and the enabling of Button1 happen
        ' later in WebBrowser1_DocumentCompleted.
        WebBrowser1.Navigate("http://share.example/files/version.html")

        ' Clears a leftover renamed download so the rename in installing_Tick does not collide
        ' with an existing file.
        If My.Computer.FileSystem.FileExists("cloudvoyager.exe") Then
            Try
                My.Computer.FileSystem.DeleteFile("cloudvoyager.exe")
            Catch
            End Try
        End If

        ' Every file in the working directory whose name contains a dot is queued in ListBox2, and
        ' Button1_Click deletes them.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(".")
            Dim name As String = My.Computer.FileSystem.GetFileInfo(foundFile).Name
            If name.Contains(".") Then
                ListBox2.Items.Add(name)
            End If
        Next

        ' Each removal has its own guard so the updater's own files are kept out of the deletion
        ' list independently of one another.
        Try
            ListBox2.Items.Remove("Updater.exe")
        Catch
        End Try
        Try
            ListBox2.Items.Remove("Updater.pdb")
        Catch
        End Try
        Try
            ListBox2.Items.Remove("Updater.vshost.exe")
        Catch
        End Try
        Try
            ListBox2.Items.Remove("Updater.vshost.exe.manifest")
        Catch
        End Try
        Try
            ListBox2.Items.Remove("Updater.xml")
        Catch
        End Try
        Try
            ListBox2.Items.Remove("Updater.exe.exe")
        Catch
        End Try

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' DocumentCompleted can also fire for other documents, so only the version page is handled
        ' here.
        If WebBrowser1.Url.ToString = "http://share.example/files/version.html" Then
            Button1.Enabled = True
            ListBox1.Items.Add("Cloud Voyager Version " & WebBrowser1.Document.Body.InnerText)
            version = WebBrowser1.Document.Body.InnerText
            ' Trimming removes surrounding whitespace, so a body of " 1.2 " gives a file name
            ' ending in " 1.2.exe".
            Dim newversion As String = version.Trim()
            executefile = "Cloud Voyager " & newversion & ".exe"
            ' If that versioned executable already exists locally, no download is needed and the
            ' form closes.
            If My.Computer.FileSystem.FileExists(executefile) Then
                MsgBox("There is no need to update. You are currently running the latest version.")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label2.Show()
        ' Deletes every queued file, silently skipping any that cannot be removed.
        For Each row In ListBox2.Items
            Try
                My.Computer.FileSystem.DeleteFile(row)
            Catch
            End Try
        Next

        ' The download itself begins in Timer1_Tick rather than in this handler.
        Timer1.Start()
        MsgBox("This may take a few minutes. Please be patient and don't open any programs.")

    End Sub

    Private Sub httpclient_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles httpclient.DownloadProgressChanged
        ' ProgressPercentage runs from 0 to 100, matching the Maximum set in Timer1_Tick.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub httpclient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles httpclient.DownloadFileCompleted
        ' Only a download that finished without an error moves on to the installing timer.
        If e.Error Is Nothing Then
            installing.Start()
        Else
            MsgBox("Failed to download update.")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first makes the tick fire once, so only one download is started.
        Timer1.Stop()
        httpclient = New WebClient()
        Dim downloadurl As String
        downloadurl = "http://k002.kiwi6.com/hotlink/8hkvov77x8"
        ' The file is saved without an extension, and installing_Tick renames it to .exe before
        ' running it.
        Dim newfile As String = "cloudvoyager"
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100

        ' Only errors raised while starting the download are caught here; transfer failures arrive
        ' in DownloadFileCompleted.
        Try
            httpclient.DownloadFileAsync(New Uri(downloadurl), newfile)
        Catch
            MsgBox("Failed to download update.")
        End Try

    End Sub

    Private Sub launch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles launch.Tick
        launch.Stop()
        Me.Button1.Enabled = False
        ' The Enter keystroke goes to whichever window has focus at this moment, then done takes
        ' over.
        SendKeys.Send("{ENTER}")
        done.Start()
    End Sub

    Private Sub done_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles done.Tick
        done.Stop()
        MsgBox("The update has successfully completed! Cloud Voyager will now start.")
        ' Removes the downloaded program; if it is still in use, the error is ignored.
        Try
            My.Computer.FileSystem.DeleteFile("cloudvoyager.exe")
        Catch
        End Try
        Try
            ' Close runs only if Start succeeds; otherwise the form stays open with an error
            ' message.
            Process.Start(executefile)
            Me.Close()
        Catch
            MsgBox("Failed to open executable.")
        End Try
    End Sub

    Private Sub installing_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles installing.Tick
        installing.Stop()
        MsgBox("Now installing update. Please wait!")
        Try
            ' If either the rename or the start fails, launch is never started.
            My.Computer.FileSystem.RenameFile("cloudvoyager", "cloudvoyager.exe")
            Process.Start("cloudvoyager.exe")
            launch.Start()
        Catch
            MsgBox("Failed to open executable.")
        End Try

    End Sub
End Class
