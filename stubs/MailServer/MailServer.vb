' Stand-in for the mail server that PrintOpt's e-mail panel sends through (its host:port is the MailServer setting).
' It is a minimal SMTP receiver on 127.0.0.1: it accepts every message and writes each one, as received, to
' FOLDER/<n>.eml.
' Start: mono MailServer.exe FOLDER [PORT]   (PORT defaults to 2525)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module MailServer

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 2525))
        listener.Start()
        Console.WriteLine("Receiving mail into " & Path.GetFullPath(args(0)) & " on " & listener.LocalEndpoint.ToString)
        Serve(listener, args(0))
    End Sub

    Public Sub Serve(ByVal listener As TcpListener, ByVal folder As String)
        Directory.CreateDirectory(folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Receive(client, folder))
        Loop
    End Sub

    Private Sub Receive(ByVal client As TcpClient, ByVal folder As String)
        Using client
            Dim reader As New StreamReader(client.GetStream(), Encoding.ASCII)
            Dim writer As New StreamWriter(client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
            writer.WriteLine("220 localhost SMTP stand-in")
            Dim line As String = reader.ReadLine()
            Do Until line Is Nothing
                Dim cmd As String = line.ToUpperInvariant()
                If cmd.StartsWith("DATA") Then
                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim msg As New StringBuilder()
                    line = reader.ReadLine()
                    Do Until line Is Nothing OrElse line = "."
                        msg.Append(If(line.StartsWith(".."), line.Substring(1), line)).Append(vbCrLf)
                        line = reader.ReadLine()
                    Loop
                    SyncLock folder
                        File.WriteAllText(Path.Combine(folder, Directory.GetFiles(folder).Length + 1 & ".eml"), msg.ToString())
                    End SyncLock
                    writer.WriteLine("250 OK")
                ElseIf cmd.StartsWith("QUIT") Then
                    writer.WriteLine("221 Bye")
                    Exit Do
                Else
                    ' Any other command gets 250 OK whatever its name, arguments or order, so no
                    ' address or sequence is ever refused.
                    writer.WriteLine("250 OK")
                End If
                line = reader.ReadLine()
            Loop
        End Using
    End Sub
End Module
