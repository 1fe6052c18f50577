' Stand-in for the update web site that 003 UpdateAgent and 004 WebUpdate download from, which
' can't be had here. A small HTTP server on 127.0.0.1: it serves the files of one folder by the
' file name that a request asks for, whatever host an absolute (proxy-style) request names.
' Usage: mono UpdateServer.exe <folder> <port>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim folder As String = args(0)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("Serving " & folder & " on 127.0.0.1:" & args(1))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Try
                Serve(client, folder)
            Catch ex As IOException
            Finally
                client.Close()
            End Try
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal folder As String)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New StreamReader(stream)
        Dim request() As String = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        ' "GET http://host/a/b/file.txt HTTP/1.1" or "GET /a/b/file.txt HTTP/1.1"
        Dim target As String = request(1)
        Dim path As String = IO.Path.Combine(folder, target.Substring(target.LastIndexOf("/"c) + 1))
        Dim body() As Byte
        Dim status As String
        If File.Exists(path) Then
            body = File.ReadAllBytes(path)
            status = "200 OK"
        Else
            body = Text.Encoding.ASCII.GetBytes("Not found")
            status = "404 Not Found"
        End If
        Dim head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf &
            "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: " & body.Length & vbCrLf &
            "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
        stream.Flush()
    End Sub

End Module
