Imports System.IO

''' <summary>
''' Each test gets its own folders from Program.Scratch. Mods holds the input modules and
''' descriptors, and out is the save folder. xUnit builds a new instance for every test, so these
''' fields and the constructor's files are set up again each time.
''' </summary>
Public Class CaJTests
    Private ReadOnly Work As String = Program.Scratch()
    Private ReadOnly Mods As String = Path.Combine(Work, "mods")
    Private ReadOnly Out As String = Path.Combine(Work, "out")

    ''' <summary>Modules, a Desktop descriptor and an OTA descriptor, and an empty save folder.</summary>
    Public Sub New()
        ' The settings are reset before CaJDir is assigned at the end of the constructor, so the
        ' reset cannot wipe out that assignment.
        Program.ResetSettings()
        ' The sizes 300 and 500 come back later as the "300,500" in SizeBox and as the
        ' RIM-COD-Size lines of a written .jad.
        Program.MakeFile(Path.Combine(Mods, "App.cod"), 300)
        Program.MakeFile(Path.Combine(Mods, "App-1.cod"), 500)
        ' The descriptor names Game.cod, which is never created in mods, so dropping it lists
        ' Game.cod with an empty size ("Game.cod||Total Files: 1").
        File.WriteAllText(Path.Combine(Mods, "Game.alx"), "<loader version=""1.0"">" & vbLf & vbTab & "<application id=""Game"">" & vbLf & vbTab & vbTab & "<name>Game</name>" & vbLf & vbTab & vbTab & "<description>A game</description>" & vbLf & vbTab & vbTab & "<version>2.1</version>" & vbLf & vbTab & vbTab & "<vendor>Games Inc</vendor>" & vbLf & vbTab & vbTab & "<fileset Java=""1.0"">" & vbLf & vbTab & vbTab & vbTab & "<files>" & vbLf & vbTab & vbTab & vbTab & vbTab & "Game.cod" & vbLf & vbTab & vbTab & vbTab & "</files>" & vbLf & vbTab & vbTab & "</fileset>" & vbLf & vbTab & "</application>" & vbLf & "</loader>" & vbLf)
        ' Sizes 1200 and 800 are stated here with no file behind them. The list shows them as
        ' given, which proves the sizes are read from the descriptor.
        File.WriteAllLines(Path.Combine(Mods, "Chat.jad"), {"MIDlet-Name: Chat", "MIDlet-Version: 3.0", "MIDlet-Vendor: Talkers", "MIDlet-Description: Chatting", "RIM-COD-URL-1: Chat.cod", "RIM-COD-URL-2: Chat-1.cod", "RIM-COD-Size-1: 1200", "RIM-COD-Size-2: 800"})
        ' The file is neither a module nor a descriptor, so dropping it should only bring up the
        ' refusal message.
        File.WriteAllText(Path.Combine(Mods, "notes.txt"), "")
        Directory.CreateDirectory(Out)
        ' The trailing backslash matches the form in which SaveTo shows a folder after browsing,
        ' for example Out & "\".
        My.Settings.CaJDir = Out & "\"
    End Sub

    ''' <summary>
    ''' The file list, the size list and the count label are joined with "|" so one string compare
    ''' checks all three. For example, the two modules give "App.cod,App-1.cod|300,500|Total Files:
    ''' 2".
    ''' </summary>
    Private Function Listed(ByVal p As Program) As String
        Return p.Read(Function() String.Join(",", p.Form.FileBox.Items.Cast(Of Object)) & "|" & String.Join(",", p.Form.SizeBox.Items.Cast(Of Object)) & "|" & p.Form.FileCount.Text)
    End Function

    ''' <summary>
    ''' Only the file name and type change per call. The fixed App, 1.0, Me and My app are what
    ''' assertions such as "MIDlet-Name: App" expect.
    ''' </summary>
    Private Sub Fill(ByVal p As Program, ByVal Name As String, ByVal Type As String)
        p.Run(Sub()
                  p.Form.AppText.Text = "App"
                  p.Form.VersionText.Text = "1.0"
                  p.Form.VendorText.Text = "Me"
                  p.Form.Description.Text = "My app"
                  p.Form.FileText.Text = Name
                  p.Form.FileType.SelectedItem = Type
              End Sub)
    End Sub

    <Fact>
    Public Sub ModulesAreAddedByDropAndBrowseAndDescriptorsFillTheInfo()
        Using p As New Program(MsgBoxResult.No)
            ' Putting focus in the empty name field must leave it empty.
            p.ClickOn(p.Form.AppText)
            Assert.Equal("", p.Read(Function() p.Form.AppText.Text))
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"), Path.Combine(Mods, "App-1.cod"))
            Assert.Equal("App.cod,App-1.cod|300,500|Total Files: 2", Listed(p))
            ' Once the list holds modules, the DragCOD label is hidden, yet it still accepts drops
            ' after ClearAll.
            Assert.False(p.Read(Function() p.Form.DragCOD.Visible))
            p.Click(p.Form.ClearAll)
            p.Drop(p.Form.DragCOD, Path.Combine(Mods, "App.cod"))
            Assert.Equal("App.cod|300|Total Files: 1", Listed(p))
            p.Click(p.Form.ClearAll)
            ' The browse answer is two quoted paths separated by a space, and both modules are
            ' expected in the list in that order.
            p.Answer("""" & Path.Combine(Mods, "App.cod") & """ """ & Path.Combine(Mods, "App-1.cod") & """")
            p.Click(p.Form.CaJBrowse)
            Assert.Equal("App.cod,App-1.cod|300,500|Total Files: 2", Listed(p))
            p.Click(p.Form.ClearAll)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "Game.alx"))
            Assert.Equal({"Game", "A game", "2.1", "Games Inc"}, p.Read(Function() {p.Form.AppText.Text, p.Form.Description.Text, p.Form.VersionText.Text, p.Form.VendorText.Text}))
            ' The size column is empty because no Game.cod file exists to measure.
            Assert.Equal("Game.cod||Total Files: 1", Listed(p))
            p.Click(p.Form.ClearAll)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "Chat.jad"))
            Assert.Equal({"Chat", "Chatting", "3.0", "Talkers"}, p.Read(Function() {p.Form.AppText.Text, p.Form.Description.Text, p.Form.VersionText.Text, p.Form.VendorText.Text}))
            Assert.Equal("Chat.cod,Chat-1.cod|1200,800|Total Files: 2", Listed(p))
            p.Click(p.Form.ClearAll)
            ' Dropping a .jad onto the label fills the info fields just as dropping it onto the
            ' list does.
            p.Drop(p.Form.DragCOD, Path.Combine(Mods, "Chat.jad"))
            Assert.Equal({"Chat", "3.0"}, p.Read(Function() {p.Form.AppText.Text, p.Form.VersionText.Text}))
            Assert.Equal("Chat.cod,Chat-1.cod|1200,800|Total Files: 2", Listed(p))
            ' Several descriptors at once list each module once; a single-module .jad's lines carry no index.
            File.WriteAllText(Path.Combine(Mods, "Tool.alx"), File.ReadAllText(Path.Combine(Mods, "Game.alx")).Replace("Game", "Tool"))
            ' Single-module keys carry no index ("RIM-COD-URL", "RIM-COD-Size"), yet One.cod must
            ' still be listed with its size 700.
            File.WriteAllLines(Path.Combine(Mods, "One.jad"), {"MIDlet-Name: One", "RIM-COD-URL: One.cod", "RIM-COD-Size: 700"})
            ' Both drop targets must give identical lists for several descriptors dropped
            ' together.
            For Each Target As Control In {p.Form.FileBox, p.Form.DragCOD}
                p.Click(p.Form.ClearAll)
                p.Drop(Target, Path.Combine(Mods, "Game.alx"), Path.Combine(Mods, "Tool.alx"))
                Assert.Equal("Game.cod,Tool.cod||Total Files: 2", Listed(p))
                p.Click(p.Form.ClearAll)
                p.Drop(Target, Path.Combine(Mods, "Chat.jad"), Path.Combine(Mods, "One.jad"))
                ' Modules keep drop order across descriptors: Chat's two first, then One.cod, for
                ' three in all.
                Assert.Equal("Chat.cod,Chat-1.cod,One.cod|1200,800,700|Total Files: 3", Listed(p))
            Next
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "notes.txt"))
            p.AssertSaid("Files must be .cod to create an Install OR an .alx/.jad to auto-enter the info!")
        End Using
    End Sub

    <Fact>
    Public Sub CreateWritesEachFileType()
        ' With JavaLoader.exe already in the save folder, creating a .bat must leave it alone. The
        ' check after the Using block expects its ten zero bytes unchanged.
        Program.MakeFile(Path.Combine(Out, "JavaLoader.exe"))
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"), Path.Combine(Mods, "App-1.cod"))
            Fill(p, "Ota", "OTA (.jad)")
            p.Click(p.Form.Create)
            ' The .jad line order is fixed: name, version, vendor and description, then every URL
            ' line, then every size line, with indices following list order.
            Assert.Equal({"MIDlet-Name: App", "MIDlet-Version: 1.0", "MIDlet-Vendor: Me", "MIDlet-Description: My app", "RIM-COD-URL-1: App.cod", "RIM-COD-URL-2: App-1.cod", "RIM-COD-Size-1: 300", "RIM-COD-Size-2: 500"}, File.ReadAllLines(Path.Combine(Out, "Ota.jad")))
            Fill(p, "Desk", "Desktop (.alx)")
            p.Click(p.Form.Create)
            Dim Alx = File.ReadAllText(Path.Combine(Out, "Desk.alx"))
            Assert.Contains("<name>App</name>", Alx)
            ' Module names sit four tabs deep in the .alx, the same nesting that Game.alx uses.
            Assert.Contains(vbTab & vbTab & vbTab & vbTab & "App-1.cod", Alx)
            Fill(p, "Both", "OTA & Desktop")
            p.Click(p.Form.Create)
            Fill(p, "Loader", "JavaLoader (.bat)")
            p.Click(p.Form.Create)
            ' One load line per module, in list order.
            Assert.Equal({"javaloader.exe -usb load App.cod", "javaloader.exe -usb load App-1.cod"}, File.ReadAllLines(Path.Combine(Out, "Loader.bat")))
            Fill(p, "Every", "All")
            p.Click(p.Form.Create)
            p.AssertSaid("Your Every's .alx, .bat, and .jad are ready to go!")
        End Using
        ' The full, ordinally sorted listing proves that "OTA & Desktop" wrote only .alx and .jad,
        ' and that nothing else reached the save folder.
        Assert.Equal({"Both.alx", "Both.jad", "Desk.alx", "Every.alx", "Every.bat", "Every.jad", "JavaLoader.exe", "Loader.bat", "Ota.jad"}, Directory.GetFiles(Out).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.Equal(New Byte(9) {}, File.ReadAllBytes(Path.Combine(Out, "JavaLoader.exe")))
        ' The .htaccess file is expected in Work, the parent of the save folder.
        Assert.True(File.Exists(Path.Combine(Work, ".htaccess")))
    End Sub

    <Fact>
    Public Sub TheBatchFileFetchesJavaLoaderOnlyWhenTheSaveFolderLacksIt()
        ' The test server answers this URL with the text "the loader", so a fetched file can be
        ' recognised by its content.
        Servers.Serve("https://www.otahost.example/JavaLoader.exe", "the loader")
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"))
            Fill(p, "First", "JavaLoader (.bat)")
            p.Click(p.Form.Create)
            Assert.Equal("the loader", File.ReadAllText(Path.Combine(Out, "JavaLoader.exe")))
            ' This replaces the fetched copy with recognisable content, so a second fetch would
            ' show up as a change.
            File.WriteAllText(Path.Combine(Out, "JavaLoader.exe"), "mine")
            Fill(p, "Second", "JavaLoader (.bat)")
            p.Click(p.Form.Create)
            Assert.Equal("mine", File.ReadAllText(Path.Combine(Out, "JavaLoader.exe")))
            Assert.True(File.Exists(Path.Combine(Out, "Second.bat")))
        End Using
        ' The request log is split on line feeds. Exactly one GET across both creates proves the
        ' second create did not download again.
        Assert.Equal(1, Servers.Requests().Split(ChrW(10)).Count(Function(r) r = "GET /JavaLoader.exe HTTP/1.1"))
    End Sub

    <Fact>
    Public Sub ModulesFromListDropLabelDropAndBrowseAreEachCopiedUnderTheirOwnNames()
        ' Each module's content is its own name, so every copy in out can be matched to its source
        ' and to the name it is saved under.
        For Each Name In {"App", "App-1", "Gamma"}
            File.WriteAllText(Path.Combine(Mods, Name & ".cod"), Name & " module")
        Next
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.DragCOD, Path.Combine(Mods, "App.cod"))
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App-1.cod"))
            p.Answer(Path.Combine(Mods, "Gamma.cod"))
            p.Click(p.Form.CaJBrowse)
            ' With MoveToDir ticked, the modules are copied into the save folder next to the
            ' descriptor.
            p.Run(Sub() p.Form.MoveToDir.Checked = True)
            Fill(p, "Mixed", "OTA (.jad)")
            p.Click(p.Form.Create)
            ' Create must be enabled again once the copy has finished.
            Assert.True(p.Read(Function() p.Form.Create.Enabled))
        End Using
        For Each Name In {"App", "App-1", "Gamma"}
            Assert.Equal(Name & " module", File.ReadAllText(Path.Combine(Out, Name & ".cod")))
        Next
        ' URL numbering follows the order the modules were added: label drop, list drop, then
        ' browse.
        Assert.Equal({"RIM-COD-URL-1: App.cod", "RIM-COD-URL-2: App-1.cod", "RIM-COD-URL-3: Gamma.cod"}, File.ReadAllLines(Path.Combine(Out, "Mixed.jad")).Where(Function(l) l.StartsWith("RIM-COD-URL")))
    End Sub

    <Fact>
    Public Sub CreateRefusesMissingFieldsAndAnExistingFile()
        Using p As New Program(MsgBoxResult.No)
            ' The app name and vendor are empty and no modules are listed, so three labels should
            ' turn red.
            p.Run(Sub()
                      p.Form.AppText.Text = ""
                      p.Form.VendorText.Text = ""
                      p.Form.FileType.SelectedItem = "OTA (.jad)"
                  End Sub)
            p.Click(p.Form.Create)
            p.AssertSaid("Please fix all labels in red and add some files!")
            Assert.Equal({Color.Red, Color.Red, Color.Red}, p.Read(Function() {p.Form.FileTitle.ForeColor, p.Form.AppName.ForeColor, p.Form.Vendor.ForeColor}))
            ' The refusal must leave the save folder empty.
            Assert.Empty(Directory.GetFiles(Out))
            File.WriteAllText(Path.Combine(Out, "Taken.jad"), "")
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"))
            Fill(p, "Taken", "OTA (.jad)")
            p.Click(p.Form.Create)
            p.AssertSaid("Your Taken already exists. Please delete it or choose another file name.")
            Assert.Equal("", File.ReadAllText(Path.Combine(Out, "Taken.jad")))
            Assert.True(p.Read(Function() p.Form.Create.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub MoveFilesCopiesTheModulesAndSaveToShrinkFolderWritesIntoTheInstall()
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"), Path.Combine(Mods, "App-1.cod"))
            p.Run(Sub()
                      ' JavaBox sends the copied modules and the descriptor into a Java subfolder
                      ' of the save folder.
                      p.Form.MoveToDir.Checked = True
                      p.Form.JavaBox.Checked = True
                  End Sub)
            Fill(p, "Moved", "Desktop (.alx)")
            p.Click(p.Form.Create)
            Assert.Equal({"App-1.cod", "App.cod", "Moved.alx"}, Directory.GetFiles(Path.Combine(Out, "Java")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
            ' Into the save folder itself, the descriptors just written there are not copied onto themselves.
            Program.MakeFile(Path.Combine(Out, "JavaLoader.exe"))
            ' With JavaBox unticked, the modules go straight into out, where the descriptors were
            ' just written.
            p.Run(Sub() p.Form.JavaBox.Checked = False)
            Fill(p, "Every", "All")
            p.Click(p.Form.Create)
            p.AssertSaid("Your Every's .alx, .bat, and .jad are ready to go!")
            ' App.cod keeps its full 300 bytes in out.
            Assert.Equal(300, New FileInfo(Path.Combine(Out, "App.cod")).Length)
        End Using
        Dim Install = Path.Combine(Work, "9700")
        Directory.CreateDirectory(Install)
        ' The install folder is set with a trailing backslash, and SaveTo must show it in exactly
        ' that form.
        My.Settings.InstallDir = Install & "\"
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"))
            ' Save2Shrink puts the install folder into SaveTo, so the .jad is written there
            ' instead of into out.
            p.ClickOn(p.Form.Save2Shrink)
            Assert.Equal(Install & "\", p.Read(Function() p.Form.SaveTo.Text))
            Fill(p, "InOS", "OTA (.jad)")
            p.Click(p.Form.Create)
        End Using
        Assert.True(File.Exists(Path.Combine(Install, "InOS.jad")))
    End Sub

    <Fact>
    Public Sub ClearTakesTheTickedFieldsAndSaveToIsBrowsed()
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"))
            Fill(p, "Kept", "OTA (.jad)")
            p.Run(Sub()
                      ' Clear empties only the ticked fields: NameBox empties the name and
                      ' FilesBox the list. The version "1.0" and the file name "Kept" stay, giving
                      ' {"", "1.0", "Kept", "0"}.
                      p.Form.NameBox.Checked = True
                      p.Form.VersionBox.Checked = False
                      p.Form.VendorBox.Checked = False
                      p.Form.FileNameClear.Checked = False
                      p.Form.DescBox.Checked = False
                      p.Form.FilesBox.Checked = True
                  End Sub)
            p.Click(p.Form.Clear)
            Assert.Equal({"", "1.0", "Kept", "0"}, p.Read(Function() {p.Form.AppText.Text, p.Form.VersionText.Text, p.Form.FileText.Text, p.Form.FileBox.Items.Count.ToString}))
            ' ClearAll empties the fields whatever their boxes say.
            p.Click(p.Form.ClearAll)
            Assert.Equal({"", ""}, p.Read(Function() {p.Form.VersionText.Text, p.Form.FileText.Text}))
            p.Answer(Out)
            p.Click(p.Form.Browse1)
            ' The folder chosen in the dialog comes back with a trailing backslash.
            Assert.Equal(Out & "\", p.Read(Function() p.Form.SaveTo.Text))
            p.Answer(DialogResult.Cancel)
            p.Click(p.Form.Browse1)
            ' After the cancelled browse, CaJDir is expected to be Work with a trailing backslash.
            Assert.Equal(Work & "\", My.Settings.CaJDir)
        End Using
    End Sub

    ''' <summary>The number of files in an archive, or 0 while it is missing or a Rar writes it.</summary>
    Private Shared Function Zipped(ByVal Archive As String) As Integer
        ' IOException covers an archive that is missing or still held open, and
        ' InvalidDataException covers one only partly written. Any other exception still fails the
        ' test.
        Try
            Using Zip = Compression.ZipFile.OpenRead(Archive)
                Return Zip.Entries.Count
            End Using
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is InvalidDataException
            Return 0
        End Try
    End Function

    <Fact>
    Public Sub UploadTweetAndZipWorkBehindTheVIPGate()
        ' The FTP server starts before the form is built, ready for UploadIt.
        Servers.StartFtp()
        ' Rar.exe is in none of the places the program looks, so it is fetched into the install.
        Dim Install = Path.Combine(Work, "install")
        Directory.CreateDirectory(Install)
        My.Settings.InstallDir = Install & "\"
        ' The URL is registered first. The Rar.exe built beside the tests is then copied over the
        ' file at that host and path under Servers.Site, so a download gets a working archiver.
        Servers.Serve("https://www.tooldownloads.example/BBHTool/Rar.exe", "")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Rar.exe"), Path.Combine(Servers.Site, "www.tooldownloads.example", "BBHTool", "Rar.exe"), True)
        Program.ExpectBrowser("http://www.twitter.com?status=Download My OTA for Up at http://www.otahost.example/OTA/Up.jad")
        Using p As New Program(MsgBoxResult.No)
            ' The tab stays disabled, yet the controls behind it are still used below.
            Assert.False(p.Read(Function() p.Form.BaHTab.Enabled))
            p.Drop(p.Form.FileBox, Path.Combine(Mods, "App.cod"), Path.Combine(Mods, "App-1.cod"))
            Fill(p, "Up", "OTA (.jad)")
            p.Run(Sub() p.Form.TweetOTA.Checked = True)
            p.ClickOn(p.Form.UploadIt)
            p.AssertSaid("You're OTA has been uploaded to: http://www.otahost.example/OTA/Up.jad")
            p.Run(Sub() p.Form.FileText.Text = "My App")
            p.ClickOn(p.Form.ZipIt)
            ' The file name "My App" loses its space, giving MyApp.zip in the current folder,
            ' which should hold the two modules.
            Assert.Equal(2, Zipped("MyApp.zip"))
        End Using
        ' A CONNECT to port 443 in the log shows Rar.exe was requested over HTTPS.
        Assert.Contains("CONNECT www.tooldownloads.example:443", Servers.Requests())
        ' The upload lands under html/OTA on the FTP root, matching the /OTA/ path of the
        ' announced URL, and App-1.cod keeps its 500 bytes.
        Assert.Equal(500, New FileInfo(Path.Combine(Servers.FtpRoot, "html", "OTA", "App-1.cod")).Length)
        Assert.Contains("browser http://www.twitter.com?status=Download My OTA for Up at http://www.otahost.example/OTA/Up.jad", Program.Recorded())
    End Sub
End Class
