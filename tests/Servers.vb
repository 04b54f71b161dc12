Imports System.IO
Imports System.Net

''' <summary>
''' The stand-ins for the servers AlviVex calls, started once per test run: the HTTP stand-in,
''' set as the program's proxy, and Debian's pyftpdlib as the OTA host's FTP server.
''' </summary>
Friend Class Servers
    ''' <summary>The folder the HTTP stand-in serves, one folder per host.</summary>
    Public Shared ReadOnly Site As String = Path.Combine(Path.GetTempPath(), "alvivex-site-" & Guid.NewGuid().ToString("N"))
    Public Shared ReadOnly FtpRoot As String = Path.Combine(Path.GetTempPath(), "alvivex-ftp-" & Guid.NewGuid().ToString("N"))
    Private Shared ReadOnly HttpLog As String = Site & ".log"
    Private Shared Http As Process
    Private Shared Ftp As Process

    ''' <summary>
    ''' Starts the HTTP stand-in and points the program's requests at it. For https:// it is given
    ''' a certificate made here, which Mono is told to trust (cert-sync, in the test run's own
    ''' configuration folder).
    ''' </summary>
    Public Shared Sub StartHttp()
        If Http IsNot Nothing Then Return
        Directory.CreateDirectory(Site)
        ' One certificate for every run, so that Mono's trust store holds no stale one for the host.
        Dim Made = Path.Combine(Path.GetTempPath(), "alvivex-hosts")
        Dim Certificate = Made & ".pfx"
        If Not File.Exists(Certificate) Then
            For Each Script In {"openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=www.otahost.example -addext subjectAltName=DNS:www.otahost.example,DNS:downloads.example,DNS:files.example,DNS:www.tooldownloads.example -keyout '" & Made & ".key' -out '" & Made & ".pem'",
                                 "openssl pkcs12 -export -passout pass: -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey '" & Made & ".key' -in '" & Made & ".pem' -out '" & Certificate & "'"}
                Process.Start("sh", "-c """ & Script & """").WaitForExit()
            Next
        End If
        Process.Start("sh", "-c ""cert-sync --quiet --user '" & Made & ".pem'""").WaitForExit()
        Dim Port = FreePort()
        Http = UntilTheTestsEnd("mono '" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HttpStandIn.exe") & "' " & Port & " '" & Site & "' '" & Certificate & "'")
        AddHandler Http.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then File.AppendAllText(HttpLog, e.Data & vbLf)
        Http.BeginOutputReadLine()
        WaitForPort(Port)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port)
    End Sub

    ''' <summary>Puts a file on the HTTP stand-in at the given URL.</summary>
    Public Shared Sub Serve(ByVal Url As String, ByVal Content As String)
        StartHttp()
        Dim Target As New Uri(Url)
        Dim FilePath = Path.Combine(Site, Target.Host & Target.AbsolutePath)
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        File.WriteAllText(FilePath, Content)
    End Sub

    ''' <summary>The request lines the HTTP stand-in has received.</summary>
    Public Shared Function Requests() As String
        Return If(File.Exists(HttpLog), File.ReadAllText(HttpLog), "")
    End Function

    ''' <summary>
    ''' Starts the FTP server on port 21 with the user and password the program names, and maps
    ''' the OTA host's name to this machine in the hosts file (FtpWebRequest uses no proxy).
    ''' </summary>
    Public Shared Sub StartFtp()
        If Ftp IsNot Nothing Then Return
        ' A server left by an earlier run that was stopped would hold the port.
        Process.Start("pkill", "-f ""pyftpdlib -i 127.0.0.1 -p 21""").WaitForExit()
        If Not File.ReadAllText("/etc/hosts").Contains("ftp.otahost.example") Then File.AppendAllText("/etc/hosts", vbLf & "127.0.0.1 ftp.otahost.example" & vbLf)
        Directory.CreateDirectory(Path.Combine(FtpRoot, "html", "OTA"))
        Ftp = UntilTheTestsEnd("/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -w -d '" & FtpRoot & "' -u YOUR_FTP_USER -P YOUR_FTP_PASSWORD")
        WaitForPort(21)
    End Sub

    ''' <summary>
    ''' Starts a server that stops when the test run ends, however it ends: the test host's end
    ''' closes the server's input, which a shell beside it waits for.
    ''' </summary>
    Private Shared Function UntilTheTestsEnd(ByVal Command As String) As Process
        Dim Start As New ProcessStartInfo("sh", "-c """ & Command & " <&- & cat >/dev/null; kill $!""")
        Start.UseShellExecute = False
        Start.RedirectStandardInput = True
        Start.RedirectStandardOutput = True
        Return Process.Start(Start)
    End Function

    Private Shared Function FreePort() As Integer
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        FreePort = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
    End Function

    Private Shared Sub WaitForPort(ByVal Port As Integer)
        For i = 1 To 100
            Try
                Using Client As New Sockets.TcpClient("127.0.0.1", Port)
                    Return
                End Using
            Catch ex As Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("No server on port " & Port)
    End Sub
End Class
