' Stand-in for the web hosts that BelvaNo reads (www.stationplayer.example, www.news.example,
' www.sportsfeed.example), which cannot be reached from here. It answers as an HTTP proxy on 127.0.0.1
' and serves the files under its folder by host and path (www/<host>/<path>); 404 for what it does not hold.
' images/rschecksum.php is the MD5 of the icon files under images/, current.php the version in current.txt,
' livecount.php the number of requests it has had.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class StandInServer
    Private ReadOnly root As String
    Private ReadOnly listener As TcpListener
    Private liveCount As Integer

    Public Sub New(rootFolder As String, port As Integer)
        root = rootFolder
        listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        listener.Start()
        Dim accepting As New Thread(
            Sub()
                Try
                    Do
                        Dim client As TcpClient = listener.AcceptTcpClient()
                        ThreadPool.QueueUserWorkItem(Sub(state) Answer(client))
                    Loop
                Catch ex As SocketException
                End Try
            End Sub)
        accepting.IsBackground = True
        accepting.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    ''' <summary>
    ''' Unlike an HTTP host, this server handles every request the same whatever its method, sends a
    ''' body even for HEAD, and closes the connection after its one answer instead of keeping it
    ''' open.
    ''' </summary>
    Private Sub Answer(client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim requestLine As String = reader.ReadLine()
            If requestLine Is Nothing Then Return
            Dim request As String() = requestLine.Split(" "c)
            Dim host As String = Nothing
            Dim line As String = reader.ReadLine()
            While Not String.IsNullOrEmpty(line)
                If line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = line.Substring(5).Trim()
                line = reader.ReadLine()
            End While
            Dim target As Uri = Nothing
            If Not Uri.TryCreate(request(1), UriKind.Absolute, target) Then target = New Uri("http://" & host & request(1))
            Dim body As Byte() = Content(target.Host, target.AbsolutePath)
            Dim status As String = If(body Is Nothing, "404 Not Found", "200 OK")
            If body Is Nothing Then body = Encoding.ASCII.GetBytes("Not Found")
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    Private Function Content(host As String, requestPath As String) As Byte()
        Dim hostFolder As String = Path.Combine(root, host)
        Select Case requestPath
            Case "/livecount.php"
                Return Encoding.ASCII.GetBytes(Interlocked.Increment(liveCount).ToString())
            Case "/current.php"
                Return Encoding.ASCII.GetBytes(File.ReadAllText(Path.Combine(hostFolder, "current.txt")).Trim())
            Case "/images/rschecksum.php"
                Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                    For Each icon As String In Directory.GetFiles(Path.Combine(hostFolder, "images"), "*", SearchOption.AllDirectories).OrderBy(Function(name) name, StringComparer.Ordinal)
                        Dim bytes As Byte() = File.ReadAllBytes(icon)
                        md5.TransformBlock(bytes, 0, bytes.Length, Nothing, 0)
                    Next
                    md5.TransformFinalBlock(New Byte() {}, 0, 0)
                    Return Encoding.ASCII.GetBytes(BitConverter.ToString(md5.Hash).Replace("-", "").ToLowerInvariant())
                End Using
            Case "/"
                requestPath = "/index.html"
        End Select
        Dim served As String = Path.Combine(hostFolder, Uri.UnescapeDataString(requestPath).TrimStart("/"c))
        If Not File.Exists(served) Then Return Nothing
        Return File.ReadAllBytes(served)
    End Function

    Public Shared Sub Main(args As String())
        Dim server As New StandInServer(args(0), Integer.Parse(args(1)))
        server.Start()
        Console.WriteLine("Stand-in server on 127.0.0.1:" & server.Port & ", serving " & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Class
