' Stand-in for Windows' scripting runtime (the COM class Scripting.FileSystemObject), which is not
' on this machine. It is compiled into AlviVex, so CreateObject("Scripting.FileSystemObject") finds
' it by its ProgId. Only the members RefreshOSFolders calls are here: GetFolder, SubFolders, Name.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject
    Public Function GetFolder(ByVal FolderPath As String) As Folder
        Return New Folder(FolderPath)
    End Function

    Public Class Folder
        Private FolderPath As String

        Public Sub New(ByVal FolderPath As String)
            Me.FolderPath = FolderPath
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return Path.GetFileName(FolderPath.TrimEnd("/"c, "\"c))
            End Get
        End Property

        Public ReadOnly Property SubFolders() As List(Of Folder)
            Get
                Return Directory.GetDirectories(FolderPath).Select(Function(d) New Folder(d)).ToList()
            End Get
        End Property
    End Class
End Class
