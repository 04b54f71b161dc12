' Gives the form's install-building screen three kinds of input: a lookup of a device's latest
' release, file drops and browse dialogs. FindLatestOS_Click turns the chosen device into a model
' number, and GrabLatest fetches that model's text file, shows the release and can open its
' download. Files dropped on FileBox or DragCOD, or picked through CaJBrowse_Click (which hands
' them to FileBox_DragDrop), are routed by the first file's extension. A .cod drop fills FileBox,
' SizeBox and FilePathBox side by side, while .alx and .jad descriptors fill the name,
' description, version and vendor boxes and list their modules. Every step writes progress to
' ToolStripStatusLabel1 and resets it to WelcomeText, and Browse1_Click stores the save folder in
' the CaJDir setting.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Latest OS"
    ''' <summary>
    ''' Each device entry passes its model number and the same file name, LatestOS.txt. GrabLatest
    ''' takes a String, so 9800 arrives as "9800". The tests run one after another, and if no entry
    ''' matches, no request is made and the status line keeps the checking text set below.
    ''' </summary>
    Private Sub FindLatestOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindLatestOS.Click
        ToolStripStatusLabel1.Text = "Checking for Latest " & DeviceComboBox.SelectedItem & " Operating System..."
        If DeviceComboBox.SelectedItem Is "9800 (Torch)" Then
            GrabLatest(9800, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9780 (Bold)" Then
            GrabLatest(9780, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9700 (Bold)" Then
            GrabLatest(9700, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9670 (Style)" Then
            GrabLatest(9670, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9650 (Bold)" Then
            GrabLatest(9650, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9630 (Tour)" Then
            GrabLatest(9630, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9550 (Storm 2)" Then
            GrabLatest(9550, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9530 (Storm)" Then
            GrabLatest(9530, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9520 (Storm 2)" Then
            GrabLatest(9520, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9500 (Storm)" Then
            GrabLatest(9500, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9330 (Curve 3G)" Then
            GrabLatest(9330, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9300 (Curve 3G)" Then
            GrabLatest(9300, "LatestOS.txt")
        End If
        ' This entry covers two models, but only one number, 9105, is passed on.
        If DeviceComboBox.SelectedItem Is "9100/9105 (Pearl 3G)" Then
            GrabLatest(9105, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "9000 (Bold)" Then
            GrabLatest(9000, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "8900 (Curve)" Then
            GrabLatest(8900, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "8530 (Gemini)" Then
            GrabLatest(8530, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "8520 (Gemini)" Then
            GrabLatest(8520, "LatestOS.txt")
        End If
        If DeviceComboBox.SelectedItem Is "8330 (Curve)" Then
            GrabLatest(8330, "LatestOS.txt")
        End If
    End Sub

    ''' <summary>
    ''' Reads the model's file from the update site: its first line names the latest release, its
    ''' second line is where to download it.
    ''' </summary>
    Public Sub GrabLatest(ByVal Model As String, ByVal FileName As String)
        ' Holds the response split into lines. Both CRLF and LF split, and blank lines are
        ' dropped, so Latest(0) and Latest(1) are the first two non-blank lines. The file needs at
        ' least those two.
        Dim Latest() As String
        ' A request that fails (no network, the site down or answering an error) is told, as the
        ' update check tells it.
        Try
            ' The model and the file name become the last two path segments of the request, model
            ' folder first.
            Latest = New Net.WebClient().DownloadString("http://www.sellevik.com/BBHTool/" & Model & "/" & FileName).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Catch ex As Net.WebException
            ' Only WebException is caught. The message stays in the status line because the method
            ' leaves before resetting it.
            ToolStripStatusLabel1.Text = "Could not check for the latest release: " & ex.Message
            Exit Sub
        End Try
        ' Kind is the file name without "Latest" and ".txt", so LatestOS.txt gives "OS". It is
        ' used in the status line, the question and the dialog title.
        Dim Kind As String = FileName.Replace("Latest", "").Replace(".txt", "")
        ToolStripStatusLabel1.Text = "The latest " & Kind & " for the " & Model & " is " & Latest(0)
        ' DefaultButton2 makes No the default button, so pressing Enter declines the download.
        If MsgBox("The latest " & Kind & " for the " & Model & " is " & Latest(0) & ". Would you like to download it?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Latest " & Kind) = MsgBoxResult.Yes Then
            ' The second line goes to the shell, which opens it with its default handler.
            Process.Start(Latest(1))
        End If
        ' Restored whether or not the download was started.
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub
#End Region

#Region "OnKeyDown"
    ''' <summary>
    ''' Picks the button that Enter presses on the form: tab 1 gives Shrink, tab 2 gives Create, tab
    ''' 3 gives BuildHybrid. Tab 0 and any other index leave the last AcceptButton in place.
    ''' </summary>
    Public Sub M_OnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If TabControl1.SelectedIndex = 1 Then
            AcceptButton = Shrink
        ElseIf TabControl1.SelectedIndex = 2 Then
            AcceptButton = Create
        ElseIf TabControl1.SelectedIndex = 3 Then
            AcceptButton = BuildHybrid
        End If
    End Sub
#End Region

#Region "Install File Box"
    'let file1 textbox recieve drops
    Public Sub FileBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileBox.DragEnter
        ' Any file drop is accepted here; the file type is checked only when the drop lands.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    '---------------------------
    '        FILE BOX DRAGDROP 
    '---------------------------
    'allow the drop of a A FILE into the boxes
    Public Sub FileBox_DragDrop(ByVal sender As [Object], ByVal e As DragEventArgs) Handles FileBox.DragDrop
        ' The whole drop is routed by the extension of its first path only, so a .cod followed by
        ' a .jad is all listed as .cod modules. CaJBrowse_Click also calls this method with the
        ' names picked in its dialog.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            Dim DragPath As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String()) 'create a string that holds the path of the dragged OBJECT
            ' FileInfo is used only for the extension, which includes its dot, e.g. ".cod".
            Dim DragFile As New IO.FileInfo(DragPath(0)) 'detect if its a file and get its extension

            If DragFile.Extension = ".cod" Then 'if its a file

                e.Effect = DragDropEffects.All 'allow drop

                Dim DragPath2 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

                ' DragCOD is hidden as soon as a .cod drop arrives, before any file is listed.
                DragCOD.Hide()
                ' Clears the descriptor list but not FileBox, SizeBox or FilePathBox. Each drop
                ' therefore adds to the modules already listed, and FileCount shows the running
                ' total.
                Alx2Jadbox.Items.Clear()
                Dim I As Integer
                For I = 0 To DragPath2.Length - 1
                    Dim PureFile As String = Path.GetFileName(DragPath2(I))

                    Dim dfile As System.IO.FileInfo
                    dfile = My.Computer.FileSystem.GetFileInfo(DragPath2(I))

                    ' Path, name and byte length are added in the same order to FilePathBox,
                    ' FileBox and SizeBox, so item N of each list describes the same module.
                    FilePathBox.Items.Add(DragPath2(I))
                    ToolStripStatusLabel1.Text = PureFile & " is being added to the file list..."
                    FileBox.Items.Add(PureFile)
                    ToolStripStatusLabel1.Text = "Detecting size of " & PureFile & "..."
                    SizeBox.Items.Add(dfile.Length)
                    Dim txtFC As String
                    ' The count comes from FileBox, so it includes modules from earlier drops and
                    ' descriptors.
                    txtFC = FileBox.Items.Count.ToString
                    FileCount.Text = "Total Files: " & txtFC
                    ToolStripStatusLabel1.Text = WelcomeText
                Next

            ElseIf DragFile.Extension = ".alx" Then

                e.Effect = DragDropEffects.All
                Dim j As Integer

                Dim DragPath3 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

                For j = 0 To DragPath3.Length - 1
                    ' Each descriptor starts from empty path, text-node and field boxes, so when
                    ' several .alx files are dropped only the last one's fields remain. FileBox is
                    ' not cleared and gathers the modules of all of them.
                    FilePathBox.Items.Clear()
                    Alx2Jadbox.Items.Clear()
                    AppText.Text = ""
                    Description.Text = ""
                    VersionText.Text = ""
                    VendorText.Text = ""

                    Dim PureFile As String = Path.GetFileName(DragPath3(j))


                    ToolStripStatusLabel1.Text = PureFile & "'s info being input for you..."
                    FilePathBox.Items.Add(DragPath3(j))

                    Dim AlxPath As String = DragPath3(j)

                    Dim reader As New XmlTextReader(AlxPath)
                    ' With no resolver, the reader does not fetch external DTDs or entities that
                    ' the file refers to.
                    reader.XmlResolver = Nothing
                    While reader.Read()
                        Select Case reader.NodeType
                            ' Only Text nodes are kept, in document order; every other case is
                            ' listed but does nothing.
                            Case XmlNodeType.Element
                                If reader.HasAttributes Then
                                End If
                            Case XmlNodeType.Text
                                Alx2Jadbox.Items.Add(reader.Value.Trim)
                            Case XmlNodeType.CDATA
                            Case XmlNodeType.EntityReference
                            Case XmlNodeType.Entity
                            Case XmlNodeType.ProcessingInstruction
                            Case XmlNodeType.Comment
                            Case XmlNodeType.Document
                            Case XmlNodeType.DocumentType
                            Case XmlNodeType.DocumentFragment
                            Case XmlNodeType.Notation
                            Case XmlNodeType.Whitespace
                            Case XmlNodeType.SignificantWhitespace
                            Case XmlNodeType.EndElement
                        End Select
                    End While
                    reader.Close()
                    ' Taken by position: the first four text nodes fill name, description, version
                    ' and vendor. A file with fewer than four text nodes leaves them empty.
                    If Alx2Jadbox.Items.Count >= 4 Then
                        AppText.Text = Alx2Jadbox.Items(0)
                        Description.Text = Alx2Jadbox.Items(1)
                        VersionText.Text = Alx2Jadbox.Items(2)
                        VendorText.Text = Alx2Jadbox.Items(3)
                    End If

                    ' FilePathBox is emptied again, so after an .alx drop it holds no paths. No
                    ' SizeBox entries are added for the .alx modules either.
                    FilePathBox.Items.Clear()
                    ' The same file is read a second time as plain lines to find module names,
                    ' apart from the XML pass.
                    Dim filelines() As String = System.IO.File.ReadAllLines(DragPath3(j))

                    Dim linestring As String

                    For Each linestring In filelines

                        ' Any line containing ".cod" anywhere counts as one module line.
                        If linestring.Contains(".cod") Then

                            Dim newstring As String
                            Dim newstring3 As String
                            Dim withoutapostrope As String

                            newstring = linestring.TrimStart

                            DragCOD.Hide()

                            Dim L As Integer
                            For L = j To j ' once, for the descriptor being read

                                ' Only these three tags are stripped, then leading spaces, so "
                                ' <files>app.cod</files>" becomes "app.cod". Any other text on the
                                ' line, trailing spaces included, stays in the entry.
                                newstring = Replace(linestring, "<files>", "")
                                newstring3 = Replace(newstring, "</files>", "")
                                withoutapostrope = Replace(newstring3, "</fileset>", "")

                                ToolStripStatusLabel1.Text = withoutapostrope.TrimStart & " is being added to the file list..."
                                FileBox.Items.Add(withoutapostrope.TrimStart)
                                'someshitforvbtoturntofilecount
                                Dim txtFC As String
                                txtFC = FileBox.Items.Count.ToString
                                FileCount.Text = "Total Files: " & txtFC
                                ToolStripStatusLabel1.Text = WelcomeText
                            Next

                        End If
                    Next
                    ToolStripStatusLabel1.Text = WelcomeText
                Next

            ElseIf DragFile.Extension = ".jad" Then

                e.Effect = DragDropEffects.All
                Dim Dragpath4 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                Dim z As Integer
                For z = 0 To Dragpath4.Length - 1
                    ' Only the fields are cleared for each descriptor. FilePathBox, SizeBox and
                    ' FileBox keep their items, so each .jad adds to what earlier drops listed.
                    AppText.Text = ""
                    Description.Text = ""
                    VersionText.Text = ""
                    VendorText.Text = ""

                    Dim PureFile As String = Path.GetFileName(Dragpath4(z))

                    ToolStripStatusLabel1.Text = PureFile & "'s info being input for you..."

                    ' FilePathBox gains the .jad's own path, not the paths of its modules.
                    FilePathBox.Items.Add(Dragpath4(z))


                    Dim filelines() As String = System.IO.File.ReadAllLines(Dragpath4(z))

                    Dim linestring As String
                    For Each linestring In filelines

                        ' The value is the text after the key and one space. Values are appended
                        ' with +=, so a key that appears twice puts both values together in the
                        ' field.
                        If linestring.StartsWith("MIDlet-Name:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Name: ", "")
                            AppText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Description:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Description: ", "")
                            Description.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Version:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Version: ", "")
                            VersionText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Vendor:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Vendor: ", "")
                            VendorText.Text += newstring

                        End If

                        ' Indexed size lines ("RIM-COD-Size-N: value") and the one unindexed line
                        ' of a single-module descriptor ("RIM-COD-Size: value") match here.
                        If linestring.StartsWith("RIM-COD-Size-") Or linestring.StartsWith("RIM-COD-Size:") Then

                            Dim newstring As String
                            ' Both key forms are removed, then leading spaces. "RIM-COD-Size-1:
                            ' 12345" becomes "1: 12345", and "RIM-COD-Size: 5000" becomes "5000".
                            newstring = linestring.Replace("RIM-COD-Size-", "").Replace("RIM-COD-Size:", "")
                            newstring = newstring.TrimStart

                            Dim i As Integer
                            ' Removes the index left in front of the value: each i strips "ii: "
                            ' anywhere, then "i: " if the text starts with i. For "2: 400", i=1
                            ' does nothing and i=2 leaves "400". For "11: 300", i=1 removes "11: "
                            ' outright. For "12: 500", only i=12 matches, leaving "500". An index
                            ' of 100 or more stays in the value.
                            For i = 1 To 99
                                newstring = newstring.Replace(i & i & ": ", "")
                                If newstring.StartsWith(i) Then

                                    newstring = newstring.Replace(i & ": ", "")

                                End If
                            Next

                            ' Sizes are listed in the order of their lines and FileBox names in
                            ' the order of URL lines. The two pair up by index only when the
                            ' descriptor lists them in the same order.
                            SizeBox.Items.Add(newstring)
                        End If

                        If linestring.StartsWith("RIM-COD-URL-") Or linestring.StartsWith("RIM-COD-URL:") Then

                            Dim newstring00 As String
                            ' URL lines are stripped like sizes, but b starts at 0.
                            ' "RIM-COD-URL-1: app-1.cod" becomes "1: app-1.cod" and then
                            ' "app-1.cod"; an unindexed "RIM-COD-URL: app.cod" gives "app.cod".
                            newstring00 = linestring.Replace("RIM-COD-URL-", "").Replace("RIM-COD-URL:", "")
                            newstring00 = newstring00.TrimStart

                            Dim b As Integer
                            For b = 0 To 99
                                newstring00 = newstring00.Replace(b & b & ": ", "")
                                If newstring00.StartsWith(b) Then

                                    newstring00 = newstring00.Replace(b & ": ", "")

                                End If
                            Next

                            DragCOD.Hide()

                            Dim ba As Integer
                            For ba = z To z ' once, for the descriptor being read

                                ToolStripStatusLabel1.Text = newstring00 & " is being added to the file list..."
                                ' The name read from the URL line is what gets listed; no path is
                                ' added for it.
                                FileBox.Items.Add(newstring00)
                                Dim txtFC As String
                                txtFC = FileBox.Items.Count.ToString
                                FileCount.Text = "Total Files: " & txtFC
                                ToolStripStatusLabel1.Text = WelcomeText

                            Next
                            ToolStripStatusLabel1.Text = "Detecting size of " & newstring00 & "..."

                        End If

                    Next

                Next
                ' Reset once after all descriptors, so the last "Detecting size" text shows until
                ' here.
                ToolStripStatusLabel1.Text = WelcomeText

            Else

                ' Any other extension on the first path is refused with this message, and nothing
                ' is listed.
                MsgBox("Files must be .cod to create an Install OR an .alx/.jad to auto-enter the info!")

            End If

        End If
    End Sub
#End Region

#Region "COD File Box"

    'let file1 textbox recieve drops
    Public Sub DragCOD_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DragCOD.DragEnter
        ' Accepts any file drop, as FileBox_DragEnter does; the type is checked on drop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    '---------------------------
    '        COD BOX DRAGDROP 
    '---------------------------
    'allow the drop of a A FILE into the boxes
    Public Sub DragCOD_DragDrop(ByVal sender As [Object], ByVal e As DragEventArgs) Handles DragCOD.DragDrop
        ' Handles the same three file types as FileBox_DragDrop, routed by the first path's
        ' extension. It differs in three ways: a .cod drop keeps the descriptor list, the count
        ' shows only this drop, and an .alx is also scanned for MIDlet- lines.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            Dim DragPath As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String()) 'create a string that holds the path of the dragged OBJECT
            Dim DragFile As New IO.FileInfo(DragPath(0)) 'detect if its a file and get its extension

            If DragFile.Extension = ".cod" Then 'if its a file

                e.Effect = DragDropEffects.All 'allow drop

                Dim DragPath2 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

                ' Hidden as soon as a .cod drop arrives, before any file is listed.
                DragCOD.Hide()
                Dim I As Integer
                For I = 0 To DragPath2.Length - 1
                    Dim PureFile As String = Path.GetFileName(DragPath2(I))

                    Dim dfile As System.IO.FileInfo
                    dfile = My.Computer.FileSystem.GetFileInfo(DragPath2(I))

                    FilePathBox.Items.Add(DragPath2(I))
                    ToolStripStatusLabel1.Text = PureFile & " is being added to the file list..."
                    FileBox.Items.Add(PureFile)
                    ToolStripStatusLabel1.Text = "Detecting size of " & PureFile & "..."
                    ' One size per module, added right after its name so FileBox, SizeBox and
                    ' FilePathBox indexes stay paired.
                    SizeBox.Items.Add(dfile.Length)

                    ' Counts the files of this drop only: dropping three shows 1, 2 and then 3,
                    ' even if FileBox already held modules.
                    FileCount.Text = "Total Files: " & I + 1

                    ToolStripStatusLabel1.Text = WelcomeText
                Next

            ElseIf DragFile.Extension = ".alx" Then

                e.Effect = DragDropEffects.All
                Dim DragPath3 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                Dim j As Integer
                For j = 0 To DragPath3.Length - 1
                    ' Each .alx starts from empty path, text-node and field boxes; FileBox keeps
                    ' the modules of earlier descriptors.
                    FilePathBox.Items.Clear()
                    Alx2Jadbox.Items.Clear()
                    AppText.Text = ""
                    Description.Text = ""
                    VersionText.Text = ""
                    VendorText.Text = ""

                    Dim PureFile As String = Path.GetFileName(DragPath3(j))


                    ToolStripStatusLabel1.Text = PureFile & "'s info being input for you..."
                    FilePathBox.Items.Add(DragPath3(j))

                    Dim AlxPath As String = DragPath3(j)
                    Dim reader As New XmlTextReader(AlxPath)
                    ' With no resolver, external DTDs or entities named in the file are not
                    ' fetched.
                    reader.XmlResolver = Nothing
                    While reader.Read()
                        Select Case reader.NodeType
                            Case XmlNodeType.Element
                                If reader.HasAttributes Then
                                End If
                            Case XmlNodeType.Text
                                ' Only text nodes are kept, trimmed, as in FileBox_DragDrop.
                                Alx2Jadbox.Items.Add(reader.Value.Trim)
                            Case XmlNodeType.CDATA
                            Case XmlNodeType.EntityReference
                            Case XmlNodeType.Entity
                            Case XmlNodeType.ProcessingInstruction
                            Case XmlNodeType.Comment
                            Case XmlNodeType.Document
                            Case XmlNodeType.DocumentType
                            Case XmlNodeType.DocumentFragment
                            Case XmlNodeType.Notation
                            Case XmlNodeType.Whitespace
                            Case XmlNodeType.SignificantWhitespace
                            Case XmlNodeType.EndElement
                        End Select
                    End While
                    reader.Close()
                    ' Fewer than four text nodes in the file leave the fields empty.
                    If Alx2Jadbox.Items.Count >= 4 Then
                        AppText.Text = Alx2Jadbox.Items(0)
                        Description.Text = Alx2Jadbox.Items(1)
                        VersionText.Text = Alx2Jadbox.Items(2)
                        VendorText.Text = Alx2Jadbox.Items(3)
                    End If

                    ' Emptied again, so an .alx drop leaves no paths behind.
                    FilePathBox.Items.Clear()
                    Dim filelines() As String = System.IO.File.ReadAllLines(DragPath3(j))

                    Dim linestring As String

                    For Each linestring In filelines

                        ' A line starting with a MIDlet- key is appended after the value taken
                        ' from the text nodes, so a descriptor with both puts them side by side in
                        ' the field.
                        If linestring.StartsWith("MIDlet-Name:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Name: ", "")
                            AppText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Description:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Description: ", "")
                            Description.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Version:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Version: ", "")
                            VersionText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Vendor:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Vendor: ", "")
                            VendorText.Text += newstring

                        End If

                        ' Module lines are cut down as in FileBox_DragDrop: the files and fileset
                        ' tags go, then leading spaces.
                        If linestring.Contains(".cod") Then

                            Dim newstring As String
                            Dim newstring3 As String
                            Dim withoutapostrope As String

                            newstring = linestring.TrimStart

                            DragCOD.Hide()

                            Dim L As Integer
                            For L = j To j ' once, for the descriptor being read

                                newstring = Replace(linestring, "<files>", "")
                                newstring3 = Replace(newstring, "</files>", "")
                                withoutapostrope = Replace(newstring3, "</fileset>", "")

                                ToolStripStatusLabel1.Text = withoutapostrope.TrimStart & " is being added to the file list..."
                                FileBox.Items.Add(withoutapostrope.TrimStart)
                                'someshitforvbtoturntofilecount
                                Dim txtFC As String
                                txtFC = FileBox.Items.Count.ToString
                                FileCount.Text = "Total Files: " & txtFC
                                ToolStripStatusLabel1.Text = WelcomeText
                            Next

                        End If

                    Next

                    ToolStripStatusLabel1.Text = WelcomeText
                Next

            ElseIf DragFile.Extension = ".jad" Then

                e.Effect = DragDropEffects.All
                Dim DragPath4 As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                Dim z As Integer
                For z = 0 To DragPath4.Length - 1
                    ' Reads each .jad exactly as the .jad branch of FileBox_DragDrop does, adding
                    ' to the lists already there.
                    AppText.Text = ""
                    Description.Text = ""
                    VersionText.Text = ""
                    VendorText.Text = ""

                    Dim PureFile As String = Path.GetFileName(DragPath4(z))

                    ToolStripStatusLabel1.Text = PureFile & "'s info being input for you..."

                    FilePathBox.Items.Add(DragPath4(z))


                    Dim filelines() As String = System.IO.File.ReadAllLines(DragPath4(z))

                    Dim linestring As String
                    For Each linestring In filelines

                        If linestring.StartsWith("MIDlet-Name:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Name: ", "")
                            AppText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Description:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Description: ", "")
                            Description.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Version:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Version: ", "")
                            VersionText.Text += newstring

                        End If

                        If linestring.StartsWith("MIDlet-Vendor:") Then

                            Dim newstring As String
                            newstring = Replace(linestring, "MIDlet-Vendor: ", "")
                            VendorText.Text += newstring

                        End If

                        ' Indexed "RIM-COD-Size-N:" lines and an unindexed "RIM-COD-Size:" line are
                        ' read. See the worked examples in FileBox_DragDrop.
                        If linestring.StartsWith("RIM-COD-Size-") Or linestring.StartsWith("RIM-COD-Size:") Then

                            Dim newstring As String
                            newstring = linestring.Replace("RIM-COD-Size-", "").Replace("RIM-COD-Size:", "")
                            newstring = newstring.TrimStart

                            Dim i As Integer
                            ' Strips the index in front of the size: "3: 800" loses "3: " at i=3,
                            ' and an index of 100 or more is left in place.
                            For i = 1 To 99
                                newstring = newstring.Replace(i & i & ": ", "")
                                If newstring.StartsWith(i) Then

                                    newstring = newstring.Replace(i & ": ", "")

                                End If
                            Next

                            ' Sizes pair with FileBox entries only through the order of their
                            ' lines in the descriptor.
                            SizeBox.Items.Add(newstring)
                        End If

                        If linestring.StartsWith("RIM-COD-URL-") Or linestring.StartsWith("RIM-COD-URL:") Then

                            Dim newstring00 As String
                            newstring00 = linestring.Replace("RIM-COD-URL-", "").Replace("RIM-COD-URL:", "")
                            newstring00 = newstring00.TrimStart

                            Dim b As Integer
                            ' Starts at 0 like the URL loop in FileBox_DragDrop, so "1: app.cod"
                            ' becomes "app.cod".
                            For b = 0 To 99
                                newstring00 = newstring00.Replace(b & b & ": ", "")
                                If newstring00.StartsWith(b) Then

                                    newstring00 = newstring00.Replace(b & ": ", "")

                                End If
                            Next

                            DragCOD.Hide()

                            Dim ba As Integer
                            For ba = z To z ' once, for the descriptor being read

                                ToolStripStatusLabel1.Text = newstring00 & " is being added to the file list..."
                                FileBox.Items.Add(newstring00)
                                Dim txtFC As String
                                txtFC = FileBox.Items.Count.ToString
                                FileCount.Text = "Total Files: " & txtFC
                                ToolStripStatusLabel1.Text = WelcomeText

                            Next
                            ToolStripStatusLabel1.Text = "Detecting size of " & newstring00 & "..."

                        End If

                    Next

                Next
                ' Reset once after every descriptor is read.
                ToolStripStatusLabel1.Text = WelcomeText
            Else
                ' Any other extension on the first path is refused, and nothing is listed.
                MsgBox("Files must be .cod to create an Install OR an .alx/.jad to auto enter the info!")
            End If

        End If
    End Sub
#End Region

#Region "Create-A-JAD Browse and hints"
    ''' <summary>
    ''' Picks .cod files, or an .alx/.jad to enter the info, and takes them as a drop onto the file
    ''' box would take them.
    ''' </summary>
    Public Sub CaJBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaJBrowse.Click
        ToolStripStatusLabel1.Text = "Browsing... (Select your .cod files, or an .alx/.jad to enter the info)"
        OpenFileDialog1.Filter = "COD Files (*.cod)|*.cod|ALX Files (*.alx)|*.alx|JAD Files (*.jad)|*.jad"
        ' FilterIndex counts from 1, so the dialog opens on the .cod filter.
        OpenFileDialog1.FilterIndex = 1
        ' Emptied so no earlier pick shows in the name field.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The picked names are wrapped as a file drop and passed to FileBox_DragDrop, so the
            ' first name's extension picks the route, just as with a drop. The zeros are key state
            ' and position.
            FileBox_DragDrop(FileBox, New DragEventArgs(New DataObject(DataFormats.FileDrop, OpenFileDialog1.FileNames), 0, 0, 0, DragDropEffects.All, DragDropEffects.None))
        Else
            ToolStripStatusLabel1.Text = WelcomeText
        End If
    End Sub

    ''' <summary>
    ''' Clears a box's hint text when it is clicked, as OTALink_Click does; typed text stays.
    ''' </summary>
    Public Sub CaJHint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppText.Click, Description.Click, VersionText.Click, VendorText.Click, FileText.Click, SaveTo.Click
        ' Each line tests the sender and its exact hint text, so a click clears only that box and
        ' only while it still shows its hint.
        If sender Is AppText And AppText.Text = "Application Name" Then AppText.Text = ""
        If sender Is Description And Description.Text = "Description" Then Description.Text = ""
        If sender Is VersionText And VersionText.Text = "Version" Then VersionText.Text = ""
        If sender Is VendorText And VendorText.Text = "Vendor" Then VendorText.Text = ""
        If sender Is FileText And FileText.Text = "File Name" Then FileText.Text = ""
        If sender Is SaveTo And SaveTo.Text = "Browse for Save To folder..." Then SaveTo.Text = ""
    End Sub
#End Region

#Region "SaveTo Browse"
    Public Sub Browse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse1.Click
        ToolStripStatusLabel1.Text = "Browsing... (Select where to save your files)"
        With FolderBrowserDialog1
            ' The dialog opens at the process's current directory.
            .SelectedPath = My.Computer.FileSystem.CurrentDirectory
            .ShowNewFolderButton = False
            .Description = "Select where to save your files:"
        End With

        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Both values end in a backslash. On cancel the current directory is used instead, so
            ' SaveTo always holds a folder after this method.
            SaveTo.Text = FolderBrowserDialog1.SelectedPath + "\"
            My.Settings.CaJDir = FolderBrowserDialog1.SelectedPath + "\"
        Else
            SaveTo.Text = My.Computer.FileSystem.CurrentDirectory + "\"
            My.Settings.CaJDir = My.Computer.FileSystem.CurrentDirectory + "\"
        End If
        ' Saved on both paths, so CaJDir keeps the folder for later runs.
        My.Settings.Save()

        ToolStripStatusLabel1.Text = "Save Folder selected. Create your install!"
    End Sub
#End Region

End Class
