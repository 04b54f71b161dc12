Imports System.IO
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub BuildAHybrid(ByVal SearchString As String, ByVal Selection As ComboBox)
        '***************************************************************
        '            Copies the needed files from the folder
        '            to the installation directory, after backing
        '            up the old class files to the backup folder
        '***************************************************************

        '******************************Defining Variables*********************
        Dim sInstall As String = My.Settings.InstallDir

        Dim sCheck2 As String
        Dim fCheck2 As FileInfo

        Dim sCheck1 As String
        Dim fCheck1 As FileInfo
        '*********************************************************************
        For Each sCheck1 In My.Computer.FileSystem.GetFiles(sInstall & "\Java\", FileIO.SearchOption.SearchTopLevelOnly, SearchString)
            fCheck1 = New FileInfo(sCheck1)
            ' Runs before the loader copy so the backup holds the install's own files. An existing
            ' backup with the same name is kept, so a second run does not back up the files the
            ' first run copied in over the originals.
            If Not My.Computer.FileSystem.FileExists(sInstall & ("\Java\Backup\") & fCheck1.Name) Then My.Computer.FileSystem.CopyFile(sCheck1, sInstall & ("\Java\Backup\") & fCheck1.Name, True)
        Next

        ' LoaderDir is joined to the selected variant with no separator, so it must end in a
        ' backslash.
        For Each sCheck2 In My.Computer.FileSystem.GetFiles(My.Settings.LoaderDir & Selection.SelectedItem & "\Java\", FileIO.SearchOption.SearchTopLevelOnly, SearchString)
            fCheck2 = New FileInfo(sCheck2)
            My.Computer.FileSystem.CopyFile(sCheck2, sInstall & ("\Java\") & fCheck2.Name, True)
        Next

    End Sub

End Class
