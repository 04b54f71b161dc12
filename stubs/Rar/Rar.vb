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
        ' Zip It runs one Rar for each file, each after the one before has ended.
        Using Archive = ZipFile.Open(Names(0), ZipArchiveMode.Update)
            For Each Name In Names.Skip(1)
                Dim Entry = If(KeepFolders, Name.TrimStart("/"c), Path.GetFileName(Name))
                Archive.GetEntry(Entry)?.Delete()
                Archive.CreateEntryFromFile(Name, Entry)
            Next
        End Using
        Return 0
    End Function
End Module
