Imports Browser = Cloud_Voyager_1._0

''' <summary>
''' What the tests share: the web stand-in with a folder of pages, the page engine, a message pump,
''' and a timer that answers every modal dialog (message boxes, input boxes, the programs' own
''' dialogs) and records what it said. Run as a program, this assembly only notes in
''' started.txt, in its folder, the name it was started under: the tests copy it under the names
''' of the programs that the code starts.
''' </summary>
Friend Module Ui
    Public ReadOnly Property Settings As Browser.My.MySettings
        Get
            Return Browser.My.MySettings.Default
        End Get
    End Property
    Public ReadOnly Pages As String = Path.Combine(Path.GetTempPath(), "cv-pages-" & Process.GetCurrentProcess().Id)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Inputs As New Queue(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents closer As Timer
    Private proxy As Process

    Sub Main()
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "started.txt"), Path.GetFileName(Environment.GetCommandLineArgs()(0)) & vbLf)
    End Sub

    ''' <summary>
    ''' Starts the web stand-in once, points this process at it and at the page engine, and
    ''' clears the pages folder, the recorded messages and the queued answers. Pages load on this
    ''' thread, as in the programs, rather than on the test framework's threads.
    ''' </summary>
    Public Sub Start()
        If proxy Is Nothing Then
            Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            listener.Start()
            Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
            listener.Stop()
            Directory.CreateDirectory(Pages)
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebStandIn.exe") & """ " & port & " """ & Pages & """")
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            proxy = Process.Start(info)
            proxy.StandardOutput.ReadLine()
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub(sender, e) proxy.Kill()
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
            Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
            closer = New Timer() With {.Interval = 100}
            closer.Start()
        End If
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Directory.Delete(Pages, True)
        Directory.CreateDirectory(Pages)
        Messages.Clear()
        Inputs.Clear()
        Answer = DialogResult.OK
    End Sub

    Public Sub Serve(address As String, content As String)
        Dim u As New Uri(address)
        Dim file As String = Path.Combine(Pages, u.Host, u.AbsolutePath.TrimStart("/"c))
        If file.EndsWith("/") Then file &= "index.html"
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        System.IO.File.WriteAllText(file, content)
    End Sub

    Public Sub Pump(milliseconds As Integer)
        WaitFor(Function() False, milliseconds)
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 10000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not dialog.Modal OrElse Not dialog.Visible Then Continue For
            Dim text As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
            For Each box As TextBox In dialog.Controls.OfType(Of TextBox)()
                If Inputs.Count > 0 Then box.Text = Inputs.Dequeue()
            Next
            If text Is Nothing AndAlso TypeOf dialog.AcceptButton Is Button Then
                CType(dialog.AcceptButton, Button).PerformClick()
            Else
                dialog.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>
    ''' Default settings but for the welcome dialog, which has been seen, unless kept; then a new
    ''' main window, shown, as the program makes it.
    ''' </summary>
    Public Function OpenBrowser(Optional keep As Boolean = False) As Browser.Form1
        If Not keep Then
            ResetSettings()
            Settings.firstrun = "true"
        End If
        Browser.My.MyProject.Forms.Form1 = Nothing
        Dim form As Browser.Form1 = Browser.My.MyProject.Forms.Form1
        form.Show()
        Pump(200)
        Return form
    End Function

    ''' <summary>
    ''' Every setting back to its default. Mono's ApplicationSettingsBase.Reset keeps the values.
    ''' </summary>
    Public Sub ResetSettings()
        For Each setting As Configuration.SettingsProperty In Settings.Properties
            Settings(setting.Name) = New Configuration.SettingsPropertyValue(setting).PropertyValue
        Next
        Settings.Save()
    End Sub

    Public Function Page(form As Browser.Form1) As WebBrowser
        Return CType(form.TabControl1.SelectedTab.Controls(0), WebBrowser)
    End Function

    Public Sub Handle(form As Form, handler As String, e As EventArgs)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, e})
    End Sub

    ''' <summary>
    ''' Types the address into the address box and presses Enter, then waits until Timer2 has
    ''' put the loaded address back into the box.
    ''' </summary>
    Public Sub Go(form As Browser.Form1, address As String)
        form.TextBox1.Text = address
        Handle(form, "TextBox1_KeyDown", New KeyEventArgs(Keys.Enter))
        form.TextBox1.Text = ""
        Assert.True(WaitFor(Function() form.TextBox1.Text = address))
    End Sub

    Public Function Loaded(form As Browser.Form1, address As String) As Boolean
        Return WaitFor(Function() Page(form).ReadyState = WebBrowserReadyState.Complete AndAlso Page(form).Url IsNot Nothing AndAlso Page(form).Url.ToString() = address)
    End Function

    ''' <summary>
    ''' A new empty folder, made the current one, where this assembly stands under each name given.
    ''' </summary>
    Public Function WorkIn(ParamArray programs As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "cv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each name As String In programs
            File.Copy(Reflection.Assembly.GetExecutingAssembly().Location, Path.Combine(folder, name))
        Next
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    Public Function Started(count As Integer) As String()
        Assert.True(WaitFor(Function() File.Exists("started.txt") AndAlso File.ReadAllLines("started.txt").Length = count))
        Return File.ReadAllLines("started.txt")
    End Function
End Module
