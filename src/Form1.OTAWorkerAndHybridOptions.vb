' Downloads an over-the-air application and drives the hybrid-building tools from the form's
' controls. A JAD link is fetched once so its MIDlet fields fill the OTA text boxes. The JAD is
' then saved into a folder named after its MIDlet-Name under OTADir and parsed for .cod names, and
' each module is fetched from the JAD's own web directory. An .alx loader file can be written from
' those fields. The hybrid handlers start the background build, switch the part lists between
' offline OS folders and the saved server versions, and copy or restore files in the InstallDir
' Java folder.
Imports System.ComponentModel
Imports System.Net
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '' OTA Downloader
#Region "OTA Downloader"

    ''' <summary>
    ''' Rejects Nothing, any non-empty name made only of spaces and dots such as "..", and any name
    ''' holding an invalid file-name character such as "\" or "/". A name like "..\x" therefore
    ''' cannot lead a folder or file out of the OTA folder.
    ''' </summary>
    Private Shared Function IsPlainFileName(ByVal name As String) As Boolean
        If name Is Nothing Then Return False
        If name.Length > 0 AndAlso name.Trim(" "c, "."c).Length = 0 Then Return False
        Return name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

    Public Sub OTAWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles OTAWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf OTAWorker_DoWork), sender, e) : Exit Sub
        ' Declare variables
        Dim OTAPathD As String = My.Settings.OTADir
        ' Set only inside the JAD branch below, and set again before the .alx is written.
        Dim OTAFolder As String
        ' This is a substring test, so ".jad" anywhere in the link passes, not just at its end.
        If OTALink.Text.Contains(".jad") Then
            If OTASave.Text = "" Then
                MsgBox("You must choose a folder to save your OTA to.")
            Else

                ToolStripStatusLabel1.Text = "Downloading OTA..."
                OTAFiles.Items.Clear()
                ' This response is read only for the MIDlet fields; the JAD file itself is fetched
                ' a second time by DownloadFile below.
                Dim myOTALink As WebRequest = HttpWebRequest.Create(OTALink.Text)
                Dim myOTALinkResponse As WebResponse = myOTALink.GetResponse()

                For Each Segment As String In (OTALink.Text.Split("/"c))
                    If Segment.Contains(".jad") Then
                        ' Get MIDlet-Name from JAD file
                        Using srO As New StreamReader(myOTALinkResponse.GetResponseStream)
                            Dim lineO As String
                            ' The loop reads a line before it tests EndOfStream. Any field missing
                            ' from the JAD leaves its text box holding the value from an earlier
                            ' download.
                            Do
                                lineO = srO.ReadLine()
                                ' The key prefix is stripped from the line, so "MIDlet-Name: Foo"
                                ' puts "Foo" in the box.
                                If lineO.Contains("MIDlet-Name: ") Then
                                    OTAName.Text = lineO.Replace("MIDlet-Name: ", "")
                                ElseIf lineO.Contains("MIDlet-Version: ") Then
                                    OTAVersion.Text = lineO.Replace("MIDlet-Version: ", "")
                                ElseIf lineO.Contains("MIDlet-Vendor: ") Then
                                    OTAVendor.Text = lineO.Replace("MIDlet-Vendor: ", "")
                                ElseIf lineO.Contains("MIDlet-Description: ") Then
                                    OTADesc.Text = lineO.Replace("MIDlet-Description: ", "")
                                End If
                            Loop Until srO.EndOfStream
                            srO.Close()
                        End Using
                        ' The name becomes a folder name, so it is checked first. Exit Sub skips
                        ' the final re-enable, so the button is turned back on here.
                        If Not IsPlainFileName(OTAName.Text) Then
                            MsgBox("The MIDlet-Name in this JAD cannot be used as a folder name.")
                            DownloadOTA.Enabled = True
                            Exit Sub
                        End If
                        ' Check if the OTA directory exists... if not, create it using their real name
                        If My.Computer.FileSystem.DirectoryExists(OTAPathD & OTAName.Text) = True Then
                        Else
                            ' The settings path and the name are joined as they stand, so whether
                            ' a separator falls between them depends on how OTADir ends.
                            My.Computer.FileSystem.CreateDirectory(OTAPathD & OTAName.Text)
                        End If

                        ' Set the OTA's folder path to be easily accessible
                        OTAFolder = (OTAName.Text & "\")
                        ' Download the JAD to the OTA folder
                        If File.Exists(OTAPathD & OTAFolder & Segment) Then
                            ' DownloadFile does not overwrite by default and throws if the target
                            ' exists, so any old copy is deleted first.
                            File.Delete(OTAPathD & OTAFolder & Segment)
                            My.Computer.Network.DownloadFile(OTALink.Text, OTAPathD & OTAFolder & Segment)
                        Else
                            My.Computer.Network.DownloadFile(OTALink.Text, OTAPathD & OTAFolder & Segment)
                        End If
                        ' Get the OTA's path to be used to locate the COD files that need to be downloaded
                        Dim OTACODFolder As String = OTALink.Text.Replace(Segment, "")
                        ' Each JAD line is split on ":", and the parser trims whitespace from each
                        ' field. "RIM-COD-URL-1: App-1.cod" yields "App-1.cod", while a field like
                        ' "//host/App.cod" from a full URL is refused because it holds "/".
                        Using OTAParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(OTAPathD & OTAFolder & Segment)
                            With (OTAParser)
                                .TextFieldType = FieldType.Delimited
                                .SetDelimiters(":")
                                Dim Fields() As String
                                While (Not OTAParser.EndOfData)
                                    Fields = OTAParser.ReadFields()
                                    For Each item As String In Fields
                                        If item.Contains(".cod") AndAlso IsPlainFileName(item) Then
                                            OTAFiles.Items.Add(item)
                                        End If
                                    Next
                                End While
                                .Close()
                            End With
                        End Using
                        ' The descriptor is the first step, each module one more.
                        OTAProgressBar.Minimum = 1
                        ' The saved JAD counts as the first step and each module as one more. With
                        ' three modules, Maximum is 4, and three PerformStep calls take Value from
                        ' 1 to 4.
                        OTAProgressBar.Maximum = OTAFiles.Items.Count + 1
                        OTAProgressBar.Value = 1
                        OTAProgressBar.Step = 1
                        ' Each module is fetched from the JAD link with the JAD name removed, so a
                        ' link ending in "/apps/App.jad" gives "/apps/App.cod" for module
                        ' "App.cod". An existing local copy is deleted first for the same reason
                        ' as the JAD.
                        For Each itmz In OTAFiles.Items
                            If File.Exists((OTAPathD & OTAFolder & itmz)) Then
                                File.Delete((OTAPathD & OTAFolder & itmz))
                                My.Computer.Network.DownloadFile((OTACODFolder & itmz), (OTAPathD & OTAFolder & itmz))
                                OTAProgressBar.PerformStep()
                            Else
                                My.Computer.Network.DownloadFile((OTACODFolder & itmz), (OTAPathD & OTAFolder & itmz))
                                OTAProgressBar.PerformStep()
                            End If
                        Next
                    End If
                Next
                ' The .alx fields are copied from the OTA fields, so the file describes the
                ' application just downloaded.
                If Convert2Alx.Checked = True Then
                    OTAFolder = (OTAName.Text & "\")
                    AppText.Text = OTAName.Text
                    Description.Text = OTADesc.Text
                    VersionText.Text = OTAVersion.Text
                    VendorText.Text = OTAVendor.Text
                    FileText.Text = OTAName.Text
                    ' An existing .alx is never overwritten; the user is told to remove or rename
                    ' it instead.
                    If File.Exists(My.Settings.OTADir & "\" & OTAFolder & FileText.Text & ".alx") Then
                        ToolStripStatusLabel1.Text = FileText.Text & ".alx already exists, delete or rename it..."
                        MsgBox(FileText.Text & ".alx already exists, delete or rename it!")
                    Else
                        ToolStripStatusLabel1.Text = "Creating .alx file for your Desktop Install..."
                        Dim srwO As StreamWriter = New StreamWriter((My.Settings.OTADir & "\" & OTAFolder & FileText.Text & ".alx"))
                        srwO.WriteLine("<loader version=" & Chr(34) & "1.0" & Chr(34) & ">")
                        ' Escape replaces <, >, &, quote and apostrophe with XML entities, so text
                        ' from the JAD cannot break the loader markup.
                        srwO.WriteLine(vbTab & "<application id=" & Chr(34) & System.Security.SecurityElement.Escape(AppText.Text) & Chr(34) & ">")
                        srwO.WriteLine(vbTab & vbTab & "<name>" & System.Security.SecurityElement.Escape(AppText.Text) & "</name>")
                        srwO.WriteLine(vbTab & vbTab & "<description>" & System.Security.SecurityElement.Escape(Description.Text) & "</description>")
                        srwO.WriteLine(vbTab & vbTab & "<version>" & System.Security.SecurityElement.Escape(VersionText.Text) & "</version>")
                        srwO.WriteLine(vbTab & vbTab & "<vendor>" & System.Security.SecurityElement.Escape(VendorText.Text) & "</vendor>")
                        srwO.WriteLine(vbTab & vbTab & "<fileset Java=" & Chr(34) & "1.0" & Chr(34) & ">")
                        ' The checkbox decides whether the loader points at a Java subdirectory or
                        ' at none.
                        If JavaBox.Checked = True Then
                            srwO.WriteLine(vbTab & vbTab & vbTab & "<directory>Java</directory>")
                        Else
                            srwO.WriteLine(vbTab & vbTab & vbTab & "<directory></directory>")
                        End If
                        srwO.WriteLine(vbTab & vbTab & vbTab & "<files>")
                        Dim cod As String
                        ' Each module name from the list is written on its own line inside the
                        ' files element, as it stands.
                        For Each cod In OTAFiles.Items
                            If cod.Contains(".cod") Then
                                srwO.WriteLine(vbTab & vbTab & vbTab & vbTab & " " & cod)
                            End If
                        Next
                        srwO.WriteLine(vbTab & vbTab & vbTab & "</files>")
                        srwO.WriteLine(vbTab & vbTab & "</fileset>")
                        srwO.WriteLine(vbTab & "</application>")
                        srwO.WriteLine("</loader>")
                        srwO.Close()
                        ' The file name and its full path are added to the two lists in the same
                        ' step.
                        FileBox.Items.Add(FileText.Text & ".alx")
                        FilePathBox.Items.Add(My.Settings.OTADir & "\" & OTAFolder & FileText.Text & ".alx")
                        ToolStripStatusLabel1.Text = ".alx file created for your Desktop Install..."
                        ToolStripStatusLabel1.Text = "Your " & OTAName.Text & " has been downloaded " & FileText.Text & ".alx has been created!"
                        MsgBox("Your " & OTAName.Text & " has been downloaded " & FileText.Text & ".alx has been created!")
                    End If
                Else
                    ToolStripStatusLabel1.Text = "Your " & OTAName.Text & " OTA has been downloaded!"
                    MsgBox("Your " & OTAName.Text & " OTA has been downloaded!")
                End If
            End If
        Else
            MsgBox("Your URL must end in .jad for the OTA to be downloaded.", MsgBoxStyle.OkOnly)
        End If
        ' Every path ends here except the invalid-name exit, which re-enables the button itself.
        DownloadOTA.Enabled = True
    End Sub

#End Region

    '  Build a Hybrid
#Region "Build a Hybrid"

    Public Sub BuildHybrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildHybrid.Click
        If OSFolder.Text = "" Then
            MsgBox("You must choose a folder to save your hybrid files to.")
        Else
            ' RunWorkerAsync throws if the worker is still running, so a second click during a
            ' build does nothing.
            If BaHWorker.IsBusy Then Exit Sub
            BaHWorker.RunWorkerAsync()
            BuildHybrid.Enabled = False
            ' A bar left full by an earlier build is reset so the new build starts from zero.
            If BaHProgressBar.Value >= 100 Then
                BaHProgressBar.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Offline, each part comes from one of the OS folders in LoaderDir (BuildAHybrid copies it from
    ''' there); online, from an OS version on the server. Each list keeps its versions in its Tag.
    ''' </summary>
    Public Sub OfflineMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfflineMode.CheckedChanged
        ' The same switch applies to all eleven part lists.
        For Each Part In {AppManager, Bluetooth, Browser, Camera, Fonts, GPS, Keyboard, Media, Plazmic, PLauncher, VideoCamera}
            ' The list's original entries are saved only on the first toggle, while they are still
            ' the server versions. Later toggles reuse that copy, so the offline folder names
            ' never replace it.
            If Part.Tag Is Nothing Then Part.Tag = Part.Items.Cast(Of Object)().ToArray()
            Part.Items.Clear()
            If OfflineMode.Checked = True Then
                ' Offline, every part offers the same choices: the OS folder names listed in
                ' OSFolderBox.
                Part.Items.AddRange(OSFolderBox.Items.Cast(Of Object)().ToArray())
            Else
                Part.Items.AddRange(CType(Part.Tag, Object()))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the install's Java folder back from the JavaBackup a build made.
    ''' </summary>
    Public Sub RestoreJava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreJava.Click
        ' Nothing changes unless a backup exists. The current Java folder is deleted in full, and
        ' the backup is then moved into its place, so JavaBackup is gone afterwards.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.InstallDir + "JavaBackup\") = True Then
            My.Computer.FileSystem.DeleteDirectory(My.Settings.InstallDir + "Java\", FileIO.DeleteDirectoryOption.DeleteAllContents)
            My.Computer.FileSystem.MoveDirectory(My.Settings.InstallDir + "JavaBackup\", My.Settings.InstallDir + "Java\")
            ToolStripStatusLabel1.Text = "Your Java folder has been restored from JavaBackup."
            MsgBox("Your Java folder has been restored from JavaBackup.")
        Else
            MsgBox("There is no JavaBackup folder to restore.")
        End If
    End Sub

    ''' <summary>
    ''' The File Swapper: the .cod files picked go into the install's Java folder, as BuildAHybrid
    ''' swaps a part in, after the install's own files of those names are backed up to Java\Backup.
    ''' </summary>
    Public Sub SwapList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwapList.Click
        ToolStripStatusLabel1.Text = "Browsing... (Select the .cod files to swap into your OS)"
        ' Multiselect lets several modules be swapped in one pass.
        OpenFileDialog1.Filter = "COD Files (*.cod)|*.cod"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sInstall As String = My.Settings.InstallDir
            For Each sSwap As String In OpenFileDialog1.FileNames
                Dim fSwap As New FileInfo(sSwap)
                ' The install's file is backed up only when it exists and no backup of that name
                ' exists yet. Repeated swaps of the same name therefore keep the first original
                ' rather than an earlier swapped-in copy.
                If My.Computer.FileSystem.FileExists(sInstall & "\Java\" & fSwap.Name) And Not My.Computer.FileSystem.FileExists(sInstall & "\Java\Backup\" & fSwap.Name) Then
                    My.Computer.FileSystem.CopyFile(sInstall & "\Java\" & fSwap.Name, sInstall & "\Java\Backup\" & fSwap.Name, True)
                End If
                ' The picked file always replaces any file of that name in the Java folder.
                My.Computer.FileSystem.CopyFile(sSwap, sInstall & "\Java\" & fSwap.Name, True)
            Next
            ' The count is every file picked, including names that had no original to back up.
            ToolStripStatusLabel1.Text = OpenFileDialog1.FileNames.Length & " file(s) swapped into your OS; the originals are in Java\Backup."
            MsgBox(OpenFileDialog1.FileNames.Length & " file(s) swapped into your OS; the originals are in Java\Backup.")
        Else
            ' A cancelled dialog puts the status bar back to the welcome text.
            ToolStripStatusLabel1.Text = WelcomeText
        End If
    End Sub

#End Region

End Class
