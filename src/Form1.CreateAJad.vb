' Turns the form's app details and its list of .cod modules into install files for the chosen
' output type: a .jad descriptor with numbered RIM-COD-URL and RIM-COD-Size entries, an .alx XML
' loader, a .bat of JavaLoader commands, or a mix of these. All of them are written under
' My.Settings.CaJDir. Create_Click validates the fields, then calls CreateJAD, CreateALX and
' CreateBatch in that order. Each of these reports through the CreateSuccessful checkbox, which
' serves as a shared result flag, and with MoveToDir checked each may append its own output to
' FileBox and FilePathBox and copy every listed file into the save folder. FileBox holds names,
' FilePathBox full paths and SizeBox sizes, and all three are read as parallel lists by index.
' After creation, UploadAJad can send every FileBox entry by FTP, while the other handlers clear
' fields, toggle controls and pick the install folder and device from the OS folder list.
Imports System.IO
Imports System.Collections.ObjectModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Create Files"
    Sub Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Create.Click
        ' Disabled while the run blocks the UI thread, so a second click cannot start another run;
        ' it is enabled again at the end. Replace removes every ".jad" in the name, not just a
        ' trailing one.
        Create.Enabled = False
        If FileText.Text.EndsWith(".jad") Then
            'Replace .jad with nothing if the user adds .jad onto the end
            FileText.Text = FileText.Text.Replace(".jad", "")
        End If
        'Adds \ to the saveto.text if it ends without one.
        If SaveTo.Text.EndsWith("\") Then
        Else : SaveTo.Text = SaveTo.Text & "\"
        End If

        'make sure everything is correct before allowing the JAD creation.
        If FileBox.Items.Count = 0 Then
            ' The checks run in a fixed order and only the first failing case's branch runs. Each
            ' branch also marks every later empty field red, so one click shows all the empty
            ' fields at once. The red is undone only by RestoreTitles on a valid run.
            FileTitle.ForeColor = Color.Red
            If String.IsNullOrEmpty(AppText.Text) Then
                AppName.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(VersionText.Text) Then
                Version.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(VendorText.Text) Then
                Vendor.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(FileText.Text) Then
                FileName.ForeColor = Color.Red
            End If
            MsgBox("Please fix all labels in red and add some files!")
        ElseIf String.IsNullOrEmpty(AppText.Text) Then
            AppName.ForeColor = Color.Red
            If String.IsNullOrEmpty(VersionText.Text) Then
                Version.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(VendorText.Text) Then
                Vendor.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(FileText.Text) Then
                FileName.ForeColor = Color.Red
            End If
            MsgBox("Please fix all labels in red.")
        ElseIf String.IsNullOrEmpty(VersionText.Text) Then
            Version.ForeColor = Color.Red
            If String.IsNullOrEmpty(VendorText.Text) Then
                Vendor.ForeColor = Color.Red
            End If
            If String.IsNullOrEmpty(FileText.Text) Then
                FileName.ForeColor = Color.Red
            End If
            MsgBox("Please fix all labels in red.")
        ElseIf String.IsNullOrEmpty(VendorText.Text) Then
            Vendor.ForeColor = Color.Red
            If String.IsNullOrEmpty(FileText.Text) Then
                FileName.ForeColor = Color.Red
            End If
            MsgBox("Please fix all labels in red.")
        ElseIf String.IsNullOrEmpty(FileText.Text) Then
            FileName.ForeColor = Color.Red
            MsgBox("Please fix all labels in red.")
        ElseIf VersionText.Text.Contains("%_appsVersion") Then
            ' Version text that still holds the "%_appsVersion" marker is refused. Here the text
            ' box itself is coloured, not its label.
            VersionText.ForeColor = Color.Red
            MsgBox("Please enter a proper version number.")
        ElseIf System.IO.File.Exists(My.Settings.CaJDir & FileText.Text & ".jad") Then
            ' The .jad existence check runs for every output type, so an existing Name.jad blocks
            ' even an .alx-only or .bat-only run. It uses CaJDir as it stands before the
            ' Save2Shrink step below may point CaJDir at InstallDir.
            FileText.ForeColor = Color.Red
            MsgBox("Your " & FileText.Text & " already exists. Please delete it or choose another file name.", )
        Else
            'Start to allow what type of file you want to create.
            CreateSuccessful.Checked = False

            ' With Save2Shrink checked, every creator writes into InstallDir, the folder set by
            ' OSFolderBox_SelectedIndexChanged.
            If Save2Shrink.Checked = True Then
                My.Settings.CaJDir = My.Settings.InstallDir
            End If
            ' Each If below tests the selection separately, and only the one whose text matches
            ' runs. The message shown depends on whatever the last creator called left in
            ' CreateSuccessful.
            If FileType.SelectedItem Is "OTA (.jad)" Then
                RestoreTitles()
                CreateJAD()
                If CreateSuccessful.Checked = True Then
                    ToolStripStatusLabel1.Text = "Your " & FileText.Text & ".jad has been created!"
                    MsgBox("Your " & FileText.Text & ".jad  ready to go!", )
                Else : MsgBox("Operation Failed!", MsgBoxStyle.Critical)
                End If
            End If
            If FileType.SelectedItem Is "Desktop (.alx)" Then
                RestoreTitles()
                CreateALX()
                If CreateSuccessful.Checked = True Then
                    MsgBox("Your " & FileText.Text & ".alx has been created!", )
                Else : MsgBox("Operation Failed!", MsgBoxStyle.Critical)
                End If
            End If
            ' CreateJAD runs first, so with MoveToDir checked Name.jad is already in FileBox when
            ' CreateALX lists and copies its files. The success check reflects CreateALX's result.
            If FileType.SelectedItem Is "OTA & Desktop" Then
                RestoreTitles()
                CreateJAD()
                CreateALX()
                If CreateSuccessful.Checked = True Then
                    ToolStripStatusLabel1.Text = "Your " & FileText.Text & "'s .alx and .jad are ready to go!"
                    MsgBox("Your " & FileText.Text & "'s .alx and .jad are ready to go!", )
                Else : MsgBox("Operation Failed!", MsgBoxStyle.Critical)
                End If
            End If
            If FileType.SelectedItem Is "JavaLoader (.bat)" Then
                RestoreTitles()
                CreateBatch()
                If CreateSuccessful.Checked = True Then
                    ToolStripStatusLabel1.Text = FileText.Text & ".bat written, place in JavaLoader folder with .cods and launch..."
                    MsgBox(FileText.Text & ".bat written, place in JavaLoader folder with .cods and launch...")
                Else : MsgBox("Operation Failed!", MsgBoxStyle.Critical)
                End If
            End If
            ' Example with MoveToDir checked and FileBox = {a.cod}: CreateJAD appends Name.jad,
            ' and CreateALX lists a.cod and Name.jad and then appends Name.alx. The .bat then gets
            ' three load lines, for a.cod, Name.jad and Name.alx. The message depends only on the
            ' flag left by CreateBatch.
            If FileType.SelectedItem Is "All" Then
                RestoreTitles()
                CreateJAD()
                CreateALX()
                CreateBatch()
                If CreateSuccessful.Checked = True Then
                    ToolStripStatusLabel1.Text = "Your " & FileText.Text & "'s .alx, .bat, and .jad are ready to go!"
                    MsgBox("Your " & FileText.Text & "'s .alx, .bat, and .jad are ready to go!")
                Else : MsgBox("Operation Failed!", MsgBoxStyle.Critical)
                End If
            End If
            ' Runs after every validated attempt, whatever the outcome. UploadAJad itself does
            ' nothing unless UploadIt is checked.
            UploadAJad()
        End If
        Create.Enabled = True
    End Sub
    ''' <summary>
    ''' Sends each FileBox entry to the FTP folder under its FileBox name, reading the bytes from
    ''' the FilePathBox entry at the same index, so the two lists must stay aligned. Entries that
    ''' the creators appended when MoveToDir was checked (.jad, .alx, .bat) are uploaded too. The
    ''' loop runs on the UI thread, and an exception from a request or a file read is not caught
    ''' here, so it ends the loop.
    ''' </summary>
    Sub UploadAJad()
        If UploadIt.Checked = True Then
            If FileBox.Items.Count = 0 Then
                MsgBox("No files to upload...")
            Else : ToolStripStatusLabel1.Text = "Uploading files for OTA..."
                Dim firstIndex As Integer = 0
                Dim i As Integer
                Dim fileBytes As Byte()
                For i = firstIndex To FileBox.Items.Count - 1
                    ' Selecting the path row shows which file is being sent. The path itself is
                    ' read by index below, not through the selection.
                    FilePathBox.SelectedIndex = i

                    'Get info for uploading...
                    Dim oFTPReq As Net.FtpWebRequest = Net.FtpWebRequest.Create("ftp://ftp.otahost.example/html/OTA/" & FileBox.Items(i).ToString)
                    oFTPReq.Credentials = New Net.NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                    oFTPReq.Method = Net.WebRequestMethods.Ftp.UploadFile
                    fileBytes = System.IO.File.ReadAllBytes(FilePathBox.Items.Item(i))
                    ' The whole file is held in memory and written to the request stream in one
                    ' call.
                    Dim oStream As System.IO.Stream = oFTPReq.GetRequestStream
                    oStream.Write(fileBytes, 0, fileBytes.Length)
                    oStream.Close()
                    oStream.Dispose()

                Next
                ' The public link is built from FileText plus ".jad", so it points at the
                ' descriptor named in the form.
                MsgBox("Your " & FileText.Text & "'s .alx, .bat, and .jad are ready to go! You're OTA has been uploaded to: http://www.otahost.example/OTA/" & FileText.Text & ".jad", )
                ' Process.Start with a URL hands it to the default browser.
                If TweetOTA.Checked = True Then
                    Process.Start("http://www.twitter.com?status=Download My OTA for " & FileText.Text & " at http://www.otahost.example/OTA/" & FileText.Text & ".jad")
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the checkbox runs the upload at once if the click leaves it checked, using whatever
    ''' FileBox holds at that moment.
    ''' </summary>
    Sub UploadIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadIt.Click
        UploadAJad()
    End Sub
    ''' <summary>
    ''' Writes to the process's current directory, not CaJDir, and only when no .htaccess is already
    ''' there. Its two AddType lines map .jad and .cod to their MIME types. The file is not added to
    ''' FileBox, so UploadAJad does not send it.
    ''' </summary>
    Sub WriteHTAccess()
        'create a .htaccess file to be added to the OTA upload to force download of the apps instead of running within the browser.
        If File.Exists(".htaccess") Then

        Else : ToolStripStatusLabel1.Text = "Creating .htaccess file for your OTA..."
            Dim htaccess As StreamWriter = New StreamWriter(".htaccess")
            htaccess.WriteLine("AddType text/vnd.sun.j2me.app-descriptor .jad") 'writes first line
            htaccess.WriteLine("AddType application/vnd.rim.cod .cod") 'writes second line
            htaccess.Close() 'close writing file.
            ToolStripStatusLabel1.Text = ".htaccess file created for your OTA..."
        End If
    End Sub
    ''' <summary>
    ''' Resets every label the validation may have coloured. The VersionText and FileText boxes,
    ''' which are coloured on the version and existing-file errors, keep their red.
    ''' </summary>
    Sub RestoreTitles()
        AppName.ForeColor = Color.Black
        Version.ForeColor = Color.Black
        Vendor.ForeColor = Color.Black
        FileName.ForeColor = Color.Black
        FileTitle.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Writes Name.alx as an XML loader entry that describes the app and the files in FileBox,
    ''' then, with MoveToDir checked, copies every listed file beside it. If the file already
    ''' exists, it sets CreateSuccessful to False and writes nothing. Otherwise it ends with the
    ''' flag set to True.
    ''' </summary>
    Sub CreateALX()
        If File.Exists(My.Settings.CaJDir & FileText.Text & ".alx") Then
            ToolStripStatusLabel1.Text = FileText.Text & ".alx" & " already exists, delete or rename it..."
            MsgBox(FileText.Text & ".alx already exists, delete or rename it!", )
            CreateSuccessful.Checked = False
        Else : ToolStripStatusLabel1.Text = "Creating .alx file for your Desktop Install..."
            'Begin creating the .alx file.
            Sleep(1000) 'waits 1 second before creating the file.
            Dim sellevik As StreamWriter = New StreamWriter(My.Settings.CaJDir & FileText.Text & ".alx")
            sellevik.WriteLine("<loader version=" & Chr(34) & "1.0" & Chr(34) & ">") 'writes first line Chr34 is quotes.
            ' SecurityElement.Escape turns &, <, >, quotes and apostrophes into entities, so a
            ' name like "A&B" is written as "A&amp;B" and the XML stays well formed.
            sellevik.WriteLine(vbTab & "<application id=" & Chr(34) & System.Security.SecurityElement.Escape(AppText.Text) & Chr(34) & ">")
            sellevik.WriteLine(vbTab & vbTab & "<name>" & System.Security.SecurityElement.Escape(AppText.Text) & "</name>")
            sellevik.WriteLine(vbTab & vbTab & "<description>" & System.Security.SecurityElement.Escape(Description.Text) & "</description>")
            sellevik.WriteLine(vbTab & vbTab & "<version>" & System.Security.SecurityElement.Escape(VersionText.Text) & "</version>")
            sellevik.WriteLine(vbTab & vbTab & "<vendor>" & System.Security.SecurityElement.Escape(VendorText.Text) & "</vendor>")
            sellevik.WriteLine(vbTab & vbTab & "<fileset Java=" & Chr(34) & "1.0" & Chr(34) & ">")
            ' JavaBox chooses a Java subfolder for the files, matching the copy step further down.
            ' The checkbox is read even while it is hidden.
            If JavaBox.Checked = True Then
                sellevik.WriteLine(vbTab & vbTab & vbTab & "<directory>" & "Java" & "</directory>")
            Else : sellevik.WriteLine(vbTab & vbTab & vbTab & "<directory>" & "</directory>")
            End If


            sellevik.WriteLine(vbTab & vbTab & vbTab & "<files>")
            Dim counter As Integer
            ' The loop variable File hides the System.IO.File class inside this loop.
            For Each File As String In FileBox.Items
                ' An item holding "RIM-COD-URL: " has that prefix removed. Otherwise counter is
                ' never assigned and stays 0, so only "RIM-COD-URL-0: " is removed:
                ' "RIM-COD-URL-0: app.cod" becomes "app.cod", and a plain "app.cod" is written
                ' unchanged.
                If File.Contains("RIM-COD-URL:") Then
                    'Perfect for multiple files if the developer kept the same exact directory structure when releasing on the official rim website.
                    sellevik.WriteLine(vbTab & vbTab & vbTab & vbTab & File.Replace("RIM-COD-URL: ", ""))
                Else
                    sellevik.WriteLine(vbTab & vbTab & vbTab & vbTab & File.Replace("RIM-COD-URL-" & counter & ": ", ""))
                End If

            Next
            sellevik.WriteLine(vbTab & vbTab & vbTab & "</files>")
            sellevik.WriteLine(vbTab & vbTab & "</fileset>")
            sellevik.WriteLine(vbTab & "</application>")
            sellevik.WriteLine("</loader>")
            sellevik.Close() 'close writing file.
            ' The new .alx is appended to both lists together so that names and paths stay paired
            ' by index. It remains in the lists after the run.
            If MoveToDir.Checked Then
                FileBox.Items.Add(FileText.Text & ".alx")
                FilePathBox.Items.Add(My.Settings.CaJDir & FileText.Text & ".alx")
                'Create \Java directory if CheckBox is checked and if it doesn't already exists.
                If JavaBox.Checked = True Then
                    ' Every listed file, including the new .alx, is then copied into Java,
                    ' overwriting any file of the same name.
                    If My.Computer.FileSystem.DirectoryExists(My.Settings.CaJDir & "\Java\") Then
                    Else : My.Computer.FileSystem.CreateDirectory(My.Settings.CaJDir & "\Java\")
                    End If
                    ' Both lists are selected at the same index so that SelectedItem reads a
                    ' matching name and path.
                    For j = 0 To FileBox.Items.Count - 1
                        FileBox.SelectedIndex = j
                        FilePathBox.SelectedIndex = j
                        ToolStripStatusLabel1.Text = "Copying .cod files to the Java directory..."
                        My.Computer.FileSystem.CopyFile(FilePathBox.SelectedItem.ToString, My.Settings.CaJDir & "\Java\" & FileBox.SelectedItem.ToString, True)
                    Next
                Else
                    For j = 0 To FileBox.Items.Count - 1
                        FileBox.SelectedIndex = j
                        FilePathBox.SelectedIndex = j
                        ToolStripStatusLabel1.Text = "Copying .cod files to the save directory..."
                        ' The copy is skipped when source and target are the same path. For
                        ' example, the .alx just written has source and target both equal to
                        ' CaJDir & Name.alx, so it is not copied.
                        If FilePathBox.SelectedItem.ToString <> My.Settings.CaJDir & FileBox.SelectedItem.ToString Then My.Computer.FileSystem.CopyFile(FilePathBox.SelectedItem.ToString, My.Settings.CaJDir & FileBox.SelectedItem.ToString, True)
                    Next
                End If
            End If
            ToolStripStatusLabel1.Text = "Your " & FileText.Text & ".alx has been created!"
            CreateSuccessful.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Writes Name.jad as name: value lines, with one RIM-COD-URL-n per FileBox item and one
    ''' RIM-COD-Size-n per SizeBox item, both numbered from 1. If the file already exists, it only
    ''' reports that and leaves CreateSuccessful unchanged.
    ''' </summary>
    Sub CreateJAD()
        If File.Exists(My.Settings.CaJDir & FileText.Text & ".jad") Then
            ToolStripStatusLabel1.Text = FileText.Text & ".jad" & " already exists, delete or rename it..."
            MsgBox(FileText.Text & ".jad already exists, delete or rename it!", )
        Else
            'Write .htaccess file
            WriteHTAccess()
            ToolStripStatusLabel1.Text = "Creating .jad file for your OTA..."
            'Begin creating the .jad file.
            Sleep(1000) 'waits 1 second before creating the file.
            Dim sellevik As StreamWriter = New StreamWriter(My.Settings.CaJDir & FileText.Text & ".jad")
            'writes information with carriage returns after the remark.

            sellevik.WriteLine("MIDlet-Name: " & AppText.Text) 'writes first line
            ' Unlike in the .alx, these values are written exactly as typed, with no escaping.
            sellevik.WriteLine("MIDlet-Version: " & VersionText.Text) 'writes second line
            sellevik.WriteLine("MIDlet-Vendor: " & VendorText.Text) 'writes third line
            sellevik.WriteLine("MIDlet-Description: " & Description.Text) 'writes fourth line
            ' Hides the drag-and-drop prompt. ClearAll, and Clear with FilesBox checked, show it
            ' again.
            DragCOD.Hide()


            'writes the cod path
            Dim Conti As Integer
            ' With FileBox = {a.cod, b.cod} this writes "RIM-COD-URL-1: a.cod" and "RIM-COD-URL-2:
            ' b.cod". The counter then restarts at 1 for the sizes.
            Conti = 1
            For Each File As String In FileBox.Items
                sellevik.WriteLine("RIM-COD-URL-" & Conti & ": " & File)
                Conti += 1
            Next
            'writes the cod size listings
            Conti = 1
            ' SizeBox must hold the sizes in the same order as FileBox, or RIM-COD-Size-n pairs
            ' with the wrong module. For example, the first size is written as "RIM-COD-Size-1: "
            ' followed by that entry.
            For Each File As String In SizeBox.Items
                sellevik.WriteLine("RIM-COD-Size-" & Conti & ": " & File)
                Conti += 1
            Next
            sellevik.Close() 'close writing file.
            If MoveToDir.Checked Then
                ' Name.jad joins the lists here, so later creators in the same run include it in
                ' their file lists and copies.
                FileBox.Items.Add(FileText.Text & ".jad")
                FilePathBox.Items.Add(My.Settings.CaJDir & FileText.Text & ".jad")
                For j = 0 To FileBox.Items.Count - 1
                    FileBox.SelectedIndex = j
                    FilePathBox.SelectedIndex = j
                    ToolStripStatusLabel1.Text = "Copying .cod files to the save directory..."
                    ' As in CreateALX, a file whose path already equals its target in CaJDir, such
                    ' as the new .jad, is not copied onto itself.
                    If FilePathBox.SelectedItem.ToString <> My.Settings.CaJDir & FileBox.SelectedItem.ToString Then My.Computer.FileSystem.CopyFile(FilePathBox.SelectedItem.ToString, My.Settings.CaJDir & FileBox.SelectedItem.ToString, True)
                Next
            End If
            ToolStripStatusLabel1.Text = "Your " & FileText.Text & ".jad has been created!"
            CreateSuccessful.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Writes Name.bat with one JavaLoader USB load command per FileBox entry, first fetching
    ''' JavaLoader.exe into CaJDir if it is absent. An existing .bat sets CreateSuccessful to False
    ''' and exits before any download or copy.
    ''' </summary>
    Sub CreateBatch()
        If File.Exists(My.Settings.CaJDir & FileText.Text & ".bat") Then
            ToolStripStatusLabel1.Text = FileText.Text & ".bat" & " already exists, delete or rename it..."
            MsgBox(".bat already exists, delete or rename it!", )
            CreateSuccessful.Checked = False
            Exit Sub
        Else
            ' DownloadFile runs synchronously on the UI thread. A failed download raises an
            ' exception that is not caught here.
            If File.Exists(My.Settings.CaJDir & "\JavaLoader.exe") Then
            Else : My.Computer.Network.DownloadFile("https://www.otahost.example/JavaLoader.exe", My.Settings.CaJDir & "\JavaLoader.exe")
            End If
            ToolStripStatusLabel1.Text = "Writing Batch file for use with JavaLoader.exe..."
            'Begin creating the .bat file.
            Dim sellevik As StreamWriter = New StreamWriter(My.Settings.CaJDir & FileText.Text & ".bat")
            'writes information with carriage returns after the remark.

            For Each File As String In FileBox.Items
                ' Entries are bare file names, so each command finds its file relative to the
                ' folder the batch runs from, as the status text tells the user.
                sellevik.WriteLine("javaloader.exe -usb load " & File)
            Next
            sellevik.Close() 'close writing file.
        End If
        ' An existing .bat ends the sub above, so only a .bat written here is copied and told.
        If MoveToDir.Checked Then
            FileBox.Items.Add(FileText.Text & ".bat")
            FilePathBox.Items.Add(My.Settings.CaJDir & FileText.Text & ".bat")
            For j = 0 To FileBox.Items.Count - 1
                FileBox.SelectedIndex = j
                FilePathBox.SelectedIndex = j
                ToolStripStatusLabel1.Text = "Copying .cod files to the save directory..."
                If FilePathBox.SelectedItem.ToString <> My.Settings.CaJDir & FileBox.SelectedItem.ToString Then My.Computer.FileSystem.CopyFile(FilePathBox.SelectedItem.ToString, My.Settings.CaJDir & FileBox.SelectedItem.ToString, True)
            Next

        End If
        ToolStripStatusLabel1.Text = FileText.Text & ".bat written, place in JavaLoader folder with .cods and launch..."
        CreateSuccessful.Checked = True
    End Sub
    ''' <summary>
    ''' Empties every field and all the lists together, so FileBox, FilePathBox and SizeBox stay
    ''' aligned at zero items.
    ''' </summary>
    Sub ClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAll.Click
        AppText.Text = ""
        VersionText.Text = ""
        VendorText.Text = ""
        FileText.Text = ""
        Description.Text = ""
        FileCount.Text = "Total Files: "
        SizeBox.Items.Clear()
        FileBox.Items.Clear()
        FileBox.Items.Clear()
        FilePathBox.Items.Clear()
        Alx2Jadbox.Items.Clear()
        DragCOD.Show()
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    ''' <summary>
    ''' Clears only the parts whose checkboxes are ticked. The file lists are cleared as a group, so
    ''' their indexes stay paired.
    ''' </summary>
    Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        'Clear all options....
        If NameBox.Checked = True Then
            AppText.Text = ""
        End If
        If VersionBox.Checked = True Then
            VersionText.Text = ""
        End If
        If VendorBox.Checked = True Then
            VendorText.Text = ""
        End If
        If FileNameClear.Checked = True Then
            FileText.Text = ""
        End If
        If DescBox.Checked = True Then
            Description.Text = ""
        End If
        ' SizeBox, FileBox, FilePathBox and Alx2Jadbox go together; clearing only some of them
        ' would break the index pairing that the creators and the upload rely on.
        If FilesBox.Checked = True Then
            SizeBox.Items.Clear()
            FileCount.Text = "Total Files: "
            FileBox.Items.Clear()
            FileBox.Items.Clear()
            FilePathBox.Items.Clear()
            Alx2Jadbox.Items.Clear()
            DragCOD.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only three of the choices change JavaBox. "OTA &amp; Desktop" and "JavaLoader (.bat)" leave
    ''' its visibility as it was.
    ''' </summary>
    Sub FileType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileType.SelectedIndexChanged
        'Don't show JavaBox if .jad since it isn't needed.
        If FileType.SelectedItem Is "Desktop (.alx)" Then
            JavaBox.Show()
        End If
        If FileType.SelectedItem Is "All" Then
            JavaBox.Show()
        End If
        If FileType.SelectedItem Is "OTA (.jad)" Then
            JavaBox.Hide()
        End If
    End Sub


    ''' <summary>
    ''' Does nothing while no OS folder is chosen. Checking it locks SaveTo on the OS folder and
    ''' points CaJDir at InstallDir. Unchecking it frees and empties SaveTo but leaves CaJDir as it
    ''' was.
    ''' </summary>
    Sub Save2Shrink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save2Shrink.CheckedChanged
        If OSFolder.Text = "" Then
            'Do nothing if no OS folder
        ElseIf Save2Shrink.Checked = True Then
            SaveTo.Text = OSFolder.Text
            My.Settings.CaJDir = My.Settings.InstallDir
            SaveTo.ReadOnly = True
        Else
            SaveTo.ReadOnly = False
            SaveTo.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Builds the install folder as LoaderDir plus the chosen folder name plus a backslash, stores
    ''' it in the settings, then picks a device by the model number found in the name. Contains is
    ''' given an Integer, which VB converts to its digits, so 9700 tests for the text "9700"; a
    ''' folder named "9700_OS6" selects "9700 (Bold)".
    ''' </summary>
    Sub OSFolderBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OSFolderBox.SelectedIndexChanged
        My.Settings.OSFolderBox = OSFolderBox.SelectedItem.ToString
        OSFolder.Text = My.Settings.LoaderDir & OSFolderBox.SelectedItem.ToString & "\"
        My.Settings.InstallDir = OSFolder.Text
        ' The tests run in the listed order and the first match wins, so a name that holds two
        ' model numbers takes the one tested earlier.
        If OSFolderBox.SelectedItem.ToString.Contains(9700) Then
            DeviceComboBox.SelectedItem = "9700 (Bold)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9800) Then
            DeviceComboBox.SelectedItem = "9800 (Torch)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9780) Then
            DeviceComboBox.SelectedItem = "9780 (Bold)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9330) Then
            DeviceComboBox.SelectedItem = "9330 (Curve 3G)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9300) Then
            DeviceComboBox.SelectedItem = "9300 (Curve 3G)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9630) Then
            DeviceComboBox.SelectedItem = "9630 (Tour)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9550) Then
            DeviceComboBox.SelectedItem = "9550 (Storm 2)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9650) Then
            DeviceComboBox.SelectedItem = "9650 (Bold)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9100) Then
            DeviceComboBox.SelectedItem = "9100/9105 (Pearl 3G)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9105) Then
            DeviceComboBox.SelectedItem = "9100/9105 (Pearl 3G)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9530) Then
            DeviceComboBox.SelectedItem = "9530 (Storm)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9520) Then
            DeviceComboBox.SelectedItem = "9520 (Storm 2)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9500) Then
            DeviceComboBox.SelectedItem = "9500 (Storm)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(9000) Then
            DeviceComboBox.SelectedItem = "9000 (Bold)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8900) Then
            DeviceComboBox.SelectedItem = "8900 (Curve)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8520) Then
            DeviceComboBox.SelectedItem = "8520 (Gemini)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8330) Then
            DeviceComboBox.SelectedItem = "8330 (Curve)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8130) Then
            ' These four models are added to the combo box before being selected, so each new
            ' selection of such a folder adds another copy of the entry.
            DeviceComboBox.Items.Add("8130 (Pearl)")
            DeviceComboBox.SelectedItem = "8130 (Pearl)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8120) Then
            DeviceComboBox.Items.Add("8120 (Pearl)")
            DeviceComboBox.SelectedItem = "8120 (Pearl)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8110) Then
            DeviceComboBox.Items.Add("8110 (Pearl)")
            DeviceComboBox.SelectedItem = "8110 (Pearl)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains(8100) Then
            DeviceComboBox.Items.Add("8100 (Pearl)")
            DeviceComboBox.SelectedItem = "8100 (Pearl)"
        ElseIf OSFolderBox.SelectedItem.ToString.Contains("Current OS Folder") Then
            ' The "Current OS Folder" choice replaces the path built above with the working
            ' directory, so InstallDir and the Java count below refer to that directory instead.
            OSFolder.Text = My.Computer.FileSystem.CurrentDirectory & "\"
            My.Settings.InstallDir = My.Computer.FileSystem.CurrentDirectory & "\"
            My.Settings.OSFolderBox = "Current OS Folder"
        End If

        ' With InstallDir "C:\L\9700\" it lists "C:\L\9700\Java"; a folder without one counts
        ' no files. The count is stored as text.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.InstallDir & "Java") Then
            Dim files As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Settings.InstallDir & "Java")
            BeforeFiles.Text = files.Count
        Else : BeforeFiles.Text = 0
        End If
        If OSFolderBox.SelectedItem.ToString.Contains("6.0.0") Then

        End If
    End Sub
#End Region
End Class
