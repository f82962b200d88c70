' Stand-in for the ad service that Form1.RetrieveAd asks (http://ads.example/advertisement.php),
' which can't be reached here. It listens on the loopback port given on its command line and
' answers GET /advertisement.php?app=NAME with "text|url" from NAME's line of ads.txt
' (app|text|url); an app with no line gets 404. The program reaches it through http_proxy, so a
' request names the whole URL and any host is answered.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module AdServer
    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Ad service stand-in listening on " & listener.LocalEndpoint.ToString())
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream())
            End Using
        Loop
    End Sub

    Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream)
        Dim target As String = reader.ReadLine().Split(" "c)(1)
        Do While reader.ReadLine() <> ""
        Loop
        Dim url As New Uri(New Uri("http://localhost/"), target)
        Dim app As String = Web.HttpUtility.ParseQueryString(url.Query)("app")
        Dim status As String = "404 Not Found"
        Dim body As String = ""
        If url.AbsolutePath = "/advertisement.php" Then
            For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ads.txt"))
                Dim fields As String() = line.Split("|"c)
                If fields(0) = app Then
                    status = "200 OK"
                    body = fields(1) & "|" & fields(2)
                End If
            Next
        End If
        Dim content As Byte() = Text.Encoding.UTF8.GetBytes(body)
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub
End Module
