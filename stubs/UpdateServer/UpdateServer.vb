''' <summary>
''' Stand-in for the program's update server, http://updates.example, which can't be had here.
''' It serves the files under a folder of its own by the request's path: a GET for
''' http://updates.example/dat/Code_ver.txt, as Mono sends it through http_proxy in absolute form,
''' or for /dat/Code_ver.txt, gets root/dat/Code_ver.txt; a missing file gets 404.
''' Usage: UpdateServer.exe [port [root]]; the port defaults to 8080, the root to the folder of
''' UpdateServer.exe, which holds dat/Code_ver.txt.
''' </summary>
Public Module UpdateServer

  Sub Main(ByVal args() As String)
    Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8080)
    Dim root As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
    Start(root, port)
    Console.WriteLine("Update server stand-in on 127.0.0.1:" & port & ", serving " & root)
    Threading.Thread.Sleep(Threading.Timeout.Infinite)
  End Sub

  ''' <summary>
  ''' Listens on 127.0.0.1:port and answers on a background thread until the listener is stopped.
  ''' </summary>
  Public Function Start(ByVal root As String, ByVal port As Integer) As TcpListener
    Dim listener As New TcpListener(IPAddress.Loopback, port)
    listener.Start()
    Dim worker As New Threading.Thread(Sub() Serve(listener, root))
    worker.IsBackground = True
    worker.Start()
    Return listener
  End Function

  Private Sub Serve(ByVal listener As TcpListener, ByVal root As String)
    Do
      Dim client As TcpClient
      Try
        client = listener.AcceptTcpClient()
      Catch ex As SocketException
        Exit Sub
      Catch ex As ObjectDisposedException
        Exit Sub
      End Try
      Using client
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New StreamReader(stream)
        Dim requestLine As String = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop
        Dim target As String = requestLine.Split(" "c)(1)
        Dim path As String = New Uri(New Uri("http://updates.example/"), target).AbsolutePath
        Dim file As String = IO.Path.Combine(root, Uri.UnescapeDataString(path).TrimStart("/"c))
        Dim body As Byte() = New Byte() {}
        Dim status As String = "404 Not Found"
        If IO.File.Exists(file) Then
          body = IO.File.ReadAllBytes(file)
          status = "200 OK"
        End If
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
      End Using
    Loop
  End Sub
End Module
