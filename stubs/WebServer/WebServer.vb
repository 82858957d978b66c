' Stand-in for the maker's web servers (update check, version file, notification download), which can't be reached
' here. It is a plain HTTP proxy on 127.0.0.1: the program, started with http_proxy=http://127.0.0.1:PORT, sends it
' requests such as "GET http://host/path"; it answers with the file FOLDER/host/path, or 404 Not Found.
' Start: mono WebServer.exe FOLDER [PORT]   (PORT defaults to 8089)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module WebServer

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 8089))
        listener.Start()
        Console.WriteLine("Serving " & Path.GetFullPath(args(0)) & " on " & listener.LocalEndpoint.ToString)
        Serve(listener, args(0))
    End Sub

    Public Sub Serve(ByVal listener As TcpListener, ByVal folder As String)
        Dim root As String = Path.GetFullPath(folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client, root))
        Loop
    End Sub

    Private Sub Answer(ByVal client As TcpClient, ByVal root As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request() As String = reader.ReadLine().Split(" "c)
            Do While reader.ReadLine() <> ""
            Loop
            Dim url As New Uri(request(1))
            Dim file As String = Path.Combine(root, url.Host, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c))
            Dim found As Boolean = IO.File.Exists(file)
            Dim body() As Byte = If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("Not Found"))
            Dim status As String = If(found, "200 OK", "404 Not Found")
            Dim header() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(header, 0, header.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub
End Module
