' Stand-in for the web sites that the programs' fixed addresses name (the update pages, the
' download, the search sites, the favicons). It is an HTTP proxy on 127.0.0.1: a program whose
' http_proxy points here sends "GET http://host/path", and it answers with the file
' <folder>/<host>/<path> (index.html for a folder), or 404 with a short page where no file is.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module WebStandIn

    Sub Main(args As String())
        If args.Length < 2 Then
            Console.WriteLine("usage: WebStandIn.exe PORT FOLDER")
            Return
        End If
        Dim folder As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Serving " & folder & " on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub(state) Answer(client, folder))
        Loop
    End Sub

    Sub Answer(client As TcpClient, folder As String)
        Using client
            Try
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim request As String = reader.ReadLine()
                Do While reader.ReadLine() <> ""
                Loop
                Dim address As New Uri(request.Split(" "c)(1))
                Dim file As String = Path.Combine(folder, address.Host, Uri.UnescapeDataString(address.AbsolutePath.TrimStart("/"c)))
                If Directory.Exists(file) Then file = Path.Combine(file, "index.html")
                Dim status As String = "200 OK"
                Dim body As Byte()
                If System.IO.File.Exists(file) Then
                    body = System.IO.File.ReadAllBytes(file)
                Else
                    status = "404 Not Found"
                    body = Encoding.UTF8.GetBytes("<html><head><title>Not Found</title></head><body>Not Found: " & WebUtility.HtmlEncode(address.ToString()) & "</body></html>")
                End If
                Console.WriteLine(status & " " & address.ToString())
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            Catch ex As Exception
                Console.WriteLine("Bad request: " & ex.Message)
            End Try
        End Using
    End Sub

End Module
