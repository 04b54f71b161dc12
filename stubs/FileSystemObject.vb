' Stand-in for Windows' scripting runtime (the COM class Scripting.FileSystemObject), which is not
' on this machine. It is compiled into AlviVex, so CreateObject("Scripting.FileSystemObject") finds
' it by its ProgId. Only the members RefreshOSFolders calls are here: GetFolder, SubFolders, Name.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject
    Public Function GetFolder(ByVal FolderPath As String) As Folder
        Return New Folder(New DirectoryInfo(FolderPath))
    End Function

    Public Class Folder
        Private Info As DirectoryInfo

        Public Sub New(ByVal Info As DirectoryInfo)
            Me.Info = Info
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return Info.Name
            End Get
        End Property

        Public ReadOnly Property SubFolders() As List(Of Folder)
            Get
                Return Info.GetDirectories().Select(Function(d) New Folder(d)).ToList()
            End Get
        End Property
    End Class
End Class
