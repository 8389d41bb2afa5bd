Imports System
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stand-in for the web, which this machine cannot reach. Programs reach it as their HTTP proxy
''' (http_proxy=http://127.0.0.1:PORT/); it answers GET requests with the files of the folder www
''' beside it, laid out by host and path (www/HOST/PATH, index.html for a path ending in /), and
''' 404 for what is not there. Usage: Web.exe [PORT]; the port defaults to 8765.
''' </summary>
Module Web

    Sub Main(ByVal args() As String)
        Dim Root As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www")
        Dim Listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8765))
        Listener.Start()
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As NetworkStream = Client.GetStream()
                Try
                    Answer(Stream, Root)
                Catch ex As Exception
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal Stream As NetworkStream, ByVal Root As String)
        Dim Reader As New StreamReader(Stream, Encoding.ASCII)
        Dim Request() As String = Reader.ReadLine().Split(" "c)
        Dim Host As String = ""
        Dim Line As String = Reader.ReadLine()
        Do While Not String.IsNullOrEmpty(Line)
            If Line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then Host = Line.Substring(5).Trim()
            Line = Reader.ReadLine()
        Loop
        Dim Target As Uri = If(Request(1).StartsWith("/"), New Uri("http://" & Host & Request(1)), New Uri(Request(1)))
        Dim FilePath As String = Path.Combine(Root, Target.Host, Uri.UnescapeDataString(Target.AbsolutePath).TrimStart("/"c))
        If Target.AbsolutePath.EndsWith("/") Then FilePath = Path.Combine(FilePath, "index.html")
        Dim Status As String = "200 OK"
        Dim Body() As Byte
        If Request(0) = "GET" AndAlso File.Exists(FilePath) Then
            Body = File.ReadAllBytes(FilePath)
        Else
            Status = "404 Not Found"
            Body = Encoding.ASCII.GetBytes("Not found")
        End If
        Dim Head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & Status & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        Stream.Write(Head, 0, Head.Length)
        Stream.Write(Body, 0, Body.Length)
    End Sub

End Module
