' Stand-in for WinRAR's command-line Rar.exe, which Create-A-JAD's Zip It runs as
' Rar.exe a -ep <archive> <file>...: it adds each file, without its folders (-ep), to the archive,
' making it when it is not there. The archive is written as a zip, the name the program gives it.
Imports System.IO
Imports System.IO.Compression

Module Rar
    Function Main(ByVal Args() As String) As Integer
        If Args.Length < 3 OrElse Args(0) <> "a" Then
            Console.Error.WriteLine("Usage: Rar a [-ep] <archive> <files...>")
            Return 1
        End If
        Dim Names = Args.Skip(1).ToList()
        Dim KeepFolders = Not Names.Remove("-ep")
        ' Zip It starts one Rar for each file, a moment apart: each waits for the archive's lock
        ' file, made only when it is not there, before it opens the archive.
        For Attempt = 1 To 50
            Try
                Using Lock As New FileStream(Names(0) & ".lock", FileMode.CreateNew, FileAccess.Write, FileShare.None, 1, FileOptions.DeleteOnClose),
                      Archive = ZipFile.Open(Names(0), ZipArchiveMode.Update)
                    For Each Name In Names.Skip(1)
                        Dim Entry = If(KeepFolders, Name.TrimStart("/"c), Path.GetFileName(Name))
                        Archive.GetEntry(Entry)?.Delete()
                        Archive.CreateEntryFromFile(Name, Entry)
                    Next
                End Using
                Return 0
            Catch ex As IOException When File.Exists(Names(1))
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return 2
    End Function
End Module
