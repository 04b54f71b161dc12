' Stand-in for the web servers AlviVex calls: its update site, the OTA, hybrid and radio file hosts,
' the tweet timelines and the link shorteners. It listens on 127.0.0.1 and is reached as the
' program's HTTP proxy (http_proxy), so the program's own URLs arrive unchanged.
' Usage: HttpStandIn <port> <folder> [<certificate.pfx>]
' A GET of http://host/path answers the file <folder>/host/path, or 404 when there is none. With a
' certificate, an https:// URL (a CONNECT to the proxy) is answered the same way over TLS.
' A link shortener's API (http://host/yourls-api.php?action=shorturl&format=simple&url=...
' [&keyword=...]) makes and keeps a short link http://host/<keyword or next code> and answers it;
' a GET of that short link redirects to the long one.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module HttpStandIn
    Private Folder As String
    Private Certificate As X509Certificate2
    Private ReadOnly Links As New Dictionary(Of String, String)

    Sub Main(ByVal Args() As String)
        Folder = Path.GetFullPath(Args(1))
        If Args.Length > 2 Then Certificate = New X509Certificate2(Args(2))
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(Args(0)))
        Listener.Start()
        Console.WriteLine("Serving " & Folder & " on 127.0.0.1:" & Args(0))
        Do
            Dim Client = Listener.AcceptTcpClient()
            Dim Worker As New Thread(Sub()
                                         Try
                                             Answer(Client)
                                         Catch ex As Exception
                                             ' A client that goes away, or refuses the certificate, ends only its own request.
                                             Console.WriteLine("Failed: " & ex.Message)
                                         End Try
                                     End Sub)
            Worker.IsBackground = True
            Worker.Start()
        Loop
    End Sub

    Private Sub Answer(ByVal Client As TcpClient)
        Using Client
            Dim Stream As Stream = Client.GetStream()
            Dim Host As String = Nothing
            Dim RequestLine = ReadRequest(Stream, Host)
            If RequestLine Is Nothing Then Return
            Dim Scheme = "http://"
            If RequestLine.StartsWith("CONNECT ") AndAlso Certificate IsNot Nothing Then
                Dim Established = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                Stream.Write(Established, 0, Established.Length)
                Dim Tls As New SslStream(Stream)
                Tls.AuthenticateAsServer(Certificate)
                Stream = Tls
                Console.WriteLine(RequestLine)
                RequestLine = ReadRequest(Stream, Host)
                Scheme = "https://"
            End If
            Dim Target = RequestLine.Split(" "c)(1)
            Dim Url = If(Target.StartsWith("/"), New Uri(Scheme & Host & Target), New Uri(Target))
            Console.WriteLine(RequestLine)
            Dim Status As String = "200 OK", Location As String = Nothing, Body As Byte() = Nothing
            Dim Query = Url.Query.TrimStart("?"c).Split("&"c).Where(Function(p) p.Contains("=")).ToDictionary(Function(p) p.Split("="c)(0), Function(p) Uri.UnescapeDataString(p.Substring(p.IndexOf("="c) + 1).Replace("+", " ")))
            Dim ShortLink = Url.Host & Url.AbsolutePath
            If Url.AbsolutePath = "/yourls-api.php" AndAlso Query.ContainsKey("url") Then
                Body = Encoding.UTF8.GetBytes(Shorten(Url.Host, Query("url"), If(Query.ContainsKey("keyword"), Query("keyword"), "")))
            ElseIf Links.ContainsKey(ShortLink) Then
                Status = "301 Moved Permanently"
                Location = Links(ShortLink)
                Body = New Byte() {}
            Else
                Dim FilePath = Path.GetFullPath(Path.Combine(Folder, Url.Host & Uri.UnescapeDataString(Url.AbsolutePath)))
                If FilePath.StartsWith(Folder & Path.DirectorySeparatorChar) AndAlso File.Exists(FilePath) Then
                    Body = File.ReadAllBytes(FilePath)
                Else
                    Status = "404 Not Found"
                    Body = Encoding.ASCII.GetBytes("Not Found")
                End If
            End If
            Dim Head = "HTTP/1.1 " & Status & vbCrLf & "Content-Length: " & Body.Length & vbCrLf &
                If(Location Is Nothing, "", "Location: " & Location & vbCrLf) & "Connection: close" & vbCrLf & vbCrLf
            Dim HeadBytes = Encoding.ASCII.GetBytes(Head)
            Stream.Write(HeadBytes, 0, HeadBytes.Length)
            Stream.Write(Body, 0, Body.Length)
            Stream.Flush()
        End Using
    End Sub

    ''' <summary>Reads a request's line and headers, byte by byte so that nothing after them is taken.</summary>
    Private Function ReadRequest(ByVal Stream As Stream, ByRef Host As String) As String
        Dim RequestLine As String = Nothing
        Do
            Dim Line As New StringBuilder
            Dim Read = Stream.ReadByte()
            Do Until Read < 0 OrElse Read = 10
                If Read <> 13 Then Line.Append(ChrW(Read))
                Read = Stream.ReadByte()
            Loop
            If Read < 0 Then Return RequestLine
            If Line.Length = 0 Then Return RequestLine
            If RequestLine Is Nothing Then
                RequestLine = Line.ToString()
            ElseIf Line.ToString().StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then
                Host = Line.ToString().Substring(5).Trim()
            End If
        Loop
    End Function

    ''' <summary>The short link for a long one: the keyword asked for, else the next free code.</summary>
    Private Function Shorten(ByVal Host As String, ByVal LongUrl As String, ByVal Keyword As String) As String
        SyncLock Links
            If Keyword = "" Then
                Dim Existing = Links.FirstOrDefault(Function(l) l.Key.StartsWith(Host & "/") AndAlso l.Value = LongUrl)
                If Existing.Key IsNot Nothing Then Return "http://" & Existing.Key
                Keyword = Convert.ToString(Links.Count + 1, 16)
                Do While Links.ContainsKey(Host & "/" & Keyword)
                    Keyword &= "x"
                Loop
            ElseIf Links.ContainsKey(Host & "/" & Keyword) AndAlso Links(Host & "/" & Keyword) <> LongUrl Then
                Return "Error: short URL " & Keyword & " already exists"
            End If
            Links(Host & "/" & Keyword) = LongUrl
            Return "http://" & Host & "/" & Keyword
        End SyncLock
    End Function
End Module
