''' <summary>
''' What the tests share: the web stand-in with a folder of pages, the page engine, a message pump,
''' and a timer that answers every modal dialog (message boxes, input boxes, the programs' own
''' dialogs) and records what it said. Run as a program, this assembly only notes in
''' started.txt, in its folder, the name it was started under: the tests copy it under the names
''' of the programs that the code starts.
''' </summary>
Public Module Ui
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
    ''' clears the pages folder, the recorded messages and the queued answers.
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
End Module
