' Stand-in for the programs AlviVex hands a job to and does not rebuild: the web browser (copied
' to the path of the page to open, see below) and the Windows programs it launches (the handset
' loader, Desktop Manager, BlackBerry Swiss Army Knife and Master Control Program, copied to the
' paths the program looks them up at). It records that it was started, with its name and what it
' was given, as a line of stand-ins.log in the current folder.
Imports System.IO

Module Recorder
    Sub Main(ByVal Args() As String)
        ' Mono hands a URL to no browser: it runs the program found at the URL read as a path, so the
        ' browser stand-in sits at that path and its own path is the URL it was given.
        Dim Name = Environment.GetCommandLineArgs()(0)
        Dim Page = Name.IndexOf("/http:/")
        If Page < 0 Then Page = Name.IndexOf("/https:/")
        If Page >= 0 Then
            Name = "browser " & Name.Substring(Page + 1).Replace(":/", "://").Replace(":///", "://")
        Else
            ' Mono may hand over a Windows path as it was written, with backslashes.
            Name = Name.Substring(Math.Max(Name.LastIndexOf("/"c), Name.LastIndexOf("\"c)) + 1)
        End If
        ' Programs started together take turns at the log: each waits for the log's lock file, made
        ' only when it is not there.
        For Attempt = 1 To 50
            Try
                Using Lock As New FileStream("stand-ins.log.lock", FileMode.CreateNew, FileAccess.Write, FileShare.None, 1, FileOptions.DeleteOnClose)
                    File.AppendAllText("stand-ins.log", Name & " " & String.Join(" ", Args) & vbLf)
                End Using
                Return
            Catch ex As IOException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub
End Module
