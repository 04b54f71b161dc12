Imports System.IO

''' <summary>
''' Runs the program over an OS install built in a new scratch folder, which becomes the current
''' folder. xUnit makes a new instance for each test, so the field initialisers and the constructor
''' rebuild the folder and reset the settings every time. The tests tick boxes, shrink, put back,
''' and save and load settings. They then check which modules and descriptors left Java or the
''' install root for Java\RemovedFiles, and which labels and dialogs reported it.
''' </summary>
Public Class ShrinkTests
    Private ReadOnly Work As String = Program.Scratch()
    Private ReadOnly Install As String = Path.Combine(Work, "Loader Files", "9700 v5.0.0.1")

    ''' <summary>An OS install: modules in Java, descriptors in its root.</summary>
    Public Sub New()
        ' This runs before the files are made and LoaderDir is set, since it sets every setting
        ' back to its default.
        Program.ResetSettings()
        For Each Cod In {"net_rim_bb_appworld.cod", "net_rim_bb_appworld-1.cod", "Tetris.cod", "net_rim_bb_camera.cod", "net_rim_font_arial.cod"}
            ' 262144 bytes is 0.25 MB, so the five modules total 1.25 MB, the figure the size
            ' assertions start from.
            Program.MakeFile(Path.Combine(Install, "Java", Cod), 262144)
        Next
        For Each Descriptor In {"net_rim_bb_appworld.alx", "Tetris.alx", "Camera.alx"}
            Program.MakeFile(Path.Combine(Install, Descriptor))
        Next
        ' The trailing backslash matters because the program joins Windows-style paths: the OS
        ' folder is expected as LoaderDir, then the name, then a backslash.
        My.Settings.LoaderDir = Path.Combine(Work, "Loader Files") & "\"
    End Sub

    Private Function Java() As String()
        ' An ordinal sort puts "Tetris.cod" before the lower-case names, which is the order the
        ' expected arrays use.
        Return Directory.GetFiles(Path.Combine(Install, "Java")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Private Sub ShrinkAndWait(ByVal p As Program)
        p.Click(p.Form.Shrink)
        ' The shrink runs on ShrinkOSWorker, so Click returns before the files move; Idle then
        ' lets the closing dialog be answered.
        p.WaitFor(Function() p.Read(Function() p.Form.Shrink.Enabled AndAlso Not p.Form.ShrinkOSWorker.IsBusy))
        p.Idle()
    End Sub

    <Fact>
    Public Sub OSFolderListChoosesTheInstallAndRefreshes()
        Using p As New Program(MsgBoxResult.No)
            p.Run(Sub() p.Form.OSFolderBox.SelectedItem = "9700 v5.0.0.1")
            Assert.Equal(My.Settings.LoaderDir & "9700 v5.0.0.1\", p.Read(Function() p.Form.OSFolder.Text))
            Assert.Equal(p.Form.OSFolder.Text, My.Settings.InstallDir)
            Assert.Equal("9700 (Bold)", p.Read(Function() p.Form.DeviceComboBox.SelectedItem))
            ' This counts the five .cod files in the install's Java folder.
            Assert.Equal("5", p.Read(Function() p.Form.BeforeFiles.Text))
            Directory.CreateDirectory(Path.Combine(Work, "Loader Files", "9000 v4.6.1"))
            p.Click(p.Form.RefreshFolders)
            ' After Refresh the list holds both install folders.
            Assert.Equal(2, p.Read(Function() p.Form.OSFolderBox.Items.Count))
            ' A folder without a Java folder has no files to count.
            p.Run(Sub() p.Form.OSFolderBox.SelectedItem = "9000 v4.6.1")
            Assert.Equal("0", p.Read(Function() p.Form.BeforeFiles.Text))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsAreTickedByGroupAllAndNone()
        Using p As New Program(MsgBoxResult.No)
            p.ClickOn(p.Form.RemoveGames)
            ' RemoveGames ticks only the game boxes, so AppWorld stays clear.
            Assert.True(p.Read(Function() p.Form.Tetris.Checked AndAlso p.Form.Klondike.Checked AndAlso Not p.Form.AppWorld.Checked))
            ' Select all asks about the ringtones (the final assertion shows this); Yes ticks
            ' Ringtones, and the later No leaves it clear.
            p.Answer(MsgBoxResult.Yes)
            p.Click(p.Form.SelectAll)
            Assert.True(p.Read(Function() p.Form.AppWorld.Checked AndAlso p.Form.Swedish.Checked AndAlso p.Form.Arial.Checked AndAlso p.Form.Ringtones.Checked))
            p.Click(p.Form.SelectNoneToolStripMenuItem)
            Assert.False(p.Read(Function() p.Form.AppWorld.Checked OrElse p.Form.Tetris.Checked OrElse p.Form.Ringtones.Checked))
            p.Answer(MsgBoxResult.No)
            p.Click(p.Form.SelectAllToolStripMenuItem)
            Assert.True(p.Read(Function() p.Form.AppWorld.Checked AndAlso Not p.Form.Ringtones.Checked))
            p.AssertSaid("Would you also like to remove the Default Ringtones?")
        End Using
    End Sub

    <Fact>
    Public Sub ShrinkMovesTheTickedModulesOutAndPutItBackReturnsThem()
        ' This is set before Program starts, so the form loads with this install.
        My.Settings.InstallDir = Install & "\"
        Using p As New Program(MsgBoxResult.No)
            p.ClickOn(p.Form.AppWorld)
            p.ClickOn(p.Form.Tetris)
            ShrinkAndWait(p)
            Assert.Equal({"net_rim_bb_camera.cod", "net_rim_font_arial.cod"}, Java())
            Assert.Equal({"Camera.alx"}, Directory.GetFiles(Install).Select(Function(f) Path.GetFileName(f)))
            ' Five files were moved: three modules (both appworld parts and Tetris) plus the
            ' appworld and Tetris descriptors.
            Assert.Equal(5, Directory.GetFiles(Path.Combine(Install, "Java", "RemovedFiles")).Length)
            ' Two 0.25 MB modules remain, 0.50 MB; 1.25 minus 0.50 gives the 0.75 MB total.
            Assert.Equal({"1.25 MB", "5", "0.50 MB", "2", "0.75 MB"}, p.Read(Function() {p.Form.JavaSize.Text, p.Form.BeforeFiles.Text, p.Form.JavaSizeShrunk.Text, p.Form.AfterFiles.Text, p.Form.ShrinkTotal.Text}))
            p.AssertSaid("Your OS has been shrunk from 1.25 MB to 0.50 MB!")
            p.Click(p.Form.Putitback)
            Assert.Equal({"Tetris.cod", "net_rim_bb_appworld-1.cod", "net_rim_bb_appworld.cod", "net_rim_bb_camera.cod", "net_rim_font_arial.cod"}, Java())
            Assert.True(File.Exists(Path.Combine(Install, "Tetris.alx")))
            Assert.True(File.Exists(Path.Combine(Install, "net_rim_bb_appworld.alx")))
            p.AssertSaid("Your OS has been put back.")
        End Using
    End Sub

    <Fact>
    Public Sub PutItBackReturnsWhatEachBoxShrank()
        My.Settings.InstallDir = Install & "\"
        For Each Cod In {"net_rim_font_japanese.cod", "TeleNav.cod", "net_rim_bb_podcasts.cod", "net_rim_bb_maps.cod"}
            ' These are 10-byte modules, one for each box ticked below.
            Program.MakeFile(Path.Combine(Install, "Java", Cod))
        Next
        ' The TeleNav descriptor must leave the root and come back, while the other three stay.
        Program.MakeFile(Path.Combine(Install, "TeleNav.alx"))
        Using p As New Program(MsgBoxResult.No)
            For Each Box In {p.Form.JapaneseFont, p.Form.TeleNav, p.Form.Podcasts, p.Form.BBMaps}
                p.ClickOn(Box)
            Next
            ShrinkAndWait(p)
            Assert.Equal({"Camera.alx", "Tetris.alx", "net_rim_bb_appworld.alx"}, Directory.GetFiles(Install).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
            Assert.DoesNotContain("net_rim_font_japanese.cod", Java())
            Assert.DoesNotContain("net_rim_bb_podcasts.cod", Java())
            p.Click(p.Form.Putitback)
            For Each Cod In {"net_rim_font_japanese.cod", "TeleNav.cod", "net_rim_bb_podcasts.cod", "net_rim_bb_maps.cod"}
                Assert.Contains(Cod, Java())
            Next
            Assert.True(File.Exists(Path.Combine(Install, "TeleNav.alx")))
            ' Put back empties RemovedFiles completely.
            Assert.Empty(Directory.GetFiles(Path.Combine(Install, "Java", "RemovedFiles")))
        End Using
    End Sub

    <Fact>
    Public Sub EachTabPicksItsEnterKeyButtonAndLiveShrinkIsExplained()
        Using p As New Program(MsgBoxResult.No)
            p.Run(Sub() p.Form.TabControl1.SelectedTab = p.Form.CaJTab)
            ' The Enter-key button follows the selected tab.
            Assert.Same(p.Form.Create, p.Read(Function() p.Form.AcceptButton))
            p.Run(Sub() p.Form.TabControl1.SelectedTab = p.Form.ShrinkTab)
            Assert.Same(p.Form.Shrink, p.Read(Function() p.Form.AcceptButton))
            p.Click(p.Form.LiveShrinkInfo)
            p.AssertSaid("It needs JavaLoader.exe")
        End Using
    End Sub

    <Fact>
    Public Sub ShrinkRefusesNoFolderAndTheLoaderFilesRoot()
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.Shrink)
            p.AssertSaid("you must click Browse and choose the OS folder you would like Shrunk")
            ' The Loader Files root itself is refused as an OS folder, and Shrink stays enabled.
            p.Run(Sub() p.Form.OSFolder.Text = "C:\Program Files\Common Files\Research In Motion\Shared\Loader Files")
            p.Click(p.Form.ShrinkMyOSToolStripMenuItem)
            p.AssertSaid("Make sure you choose your OS's install folder!")
            Assert.True(p.Read(Function() p.Form.Shrink.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub CustomShrinkMovesTheTypedPatterns()
        My.Settings.InstallDir = Install & "\"
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.CustomShrink)
            Assert.True(p.Read(Function() p.Form.CustomGroupBox.Visible))
            ' A wildcard pattern, a blank line and an exact name; the three files left show that
            ' only the camera module and Tetris moved.
            p.Run(Sub() p.Form.CustomShrinkBox.Text = "net_rim_bb_camera*" & vbLf & vbLf & "Tetris.cod")
            p.Click(p.Form.CustomShrinkOK)
            Assert.Equal({"net_rim_bb_appworld-1.cod", "net_rim_bb_appworld.cod", "net_rim_font_arial.cod"}, Java())
            p.AssertSaid("with your custom settings!")
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSavedToTheFileAndLoadedBack()
        Using p As New Program(MsgBoxResult.No)
            p.ClickOn(p.Form.AppWorld)
            p.ClickOn(p.Form.Swedish)
            For Each Box In {p.Form.DoDCerts, p.Form.Podcasts, p.Form.SuretypeT12, p.Form.Georgia}
                p.ClickOn(Box)
            Next
            p.Click(p.Form.SaveShrink)
            ' The file lands in Work because Scratch made it the current folder.
            Dim Saved = File.ReadAllLines(Path.Combine(Work, "BBHToolSettings.ini"))
            Assert.Contains("AppWorld", Saved)
            Assert.Contains("Swedish", Saved)
            Assert.DoesNotContain("Tetris", Saved)
            p.Click(p.Form.SelectNone)
            p.Click(p.Form.LoadAllSettingsToolStripMenuItem)
            Assert.True(p.Read(Function() p.Form.AppWorld.Checked AndAlso p.Form.Swedish.Checked AndAlso Not p.Form.Tetris.Checked AndAlso Not p.Form.Danish.Checked))
            Assert.True(p.Read(Function() p.Form.DoDCerts.Checked AndAlso p.Form.Podcasts.Checked AndAlso p.Form.SuretypeT12.Checked AndAlso p.Form.Georgia.Checked))
            ' No to the overwrite question leaves the saved file as it was.
            p.Answer(MsgBoxResult.No)
            p.Click(p.Form.SaveAllSettingsToolStripMenuItem)
            p.AssertSaid("BBHToolSettings.ini already exists, would you like to overwrite?")
            ' Saved without Swedish, it is loaded without it: the file's end names no setting.
            p.ClickOn(p.Form.Swedish)
            ' Yes lets this save overwrite the file, now without Swedish.
            p.Answer(MsgBoxResult.Yes)
            p.Click(p.Form.SaveShrink)
            p.Click(p.Form.LoadShrink)
            Assert.False(p.Read(Function() p.Form.Swedish.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedOptionsAreShownOnlyAfterTheWarning()
        ' No answers the first dialog and Yes answers the warning for the first click.
        Using p As New Program(MsgBoxResult.No, MsgBoxResult.Yes)
            p.Click(p.Form.ShowAdvancedShrinkOptionsToolStripMenuItem)
            Assert.True(p.Read(Function() p.Form.Advanced.Visible))
            Assert.True(My.Settings.ShowOverTheTop)
            p.Click(p.Form.ShowAdvancedShrinkOptionsToolStripMenuItem)
            Assert.False(p.Read(Function() p.Form.Advanced.Visible))
            p.Answer(MsgBoxResult.No)
            p.Click(p.Form.ShowAdvancedShrinkOptionsToolStripMenuItem)
            Assert.False(p.Read(Function() p.Form.Advanced.Visible))
            ' The first and third clicks warn; the second only hides the options.
            Assert.Equal(2, p.Dialogs.Where(Function(d) d.Contains("Shrink At Your Own Risk!")).Count)
        End Using
    End Sub

    <Fact>
    Public Sub AfterAShrinkTheLoaderStartsTheSettingsAreSavedAndTheResultIsTweeted()
        My.Settings.InstallDir = Install & "\"
        My.Settings.OSFolderBox = "9700 v5.0.0.1"
        My.Settings.AutoLoader = True
        My.Settings.SaveSettingsOnShrink = True
        My.Settings.AutoTweet = True
        ' This places a program at the loader's Windows path, where it records that it was run.
        Program.PlaceWindowsProgram("C:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe")
        ' The expected tweet shows 1.25 MB shrinking to 1.00 MB, because only Tetris, one 0.25 MB
        ' module, is ticked.
        Program.ExpectBrowser("http://www.twitter.com?status=@WelsaZa I just Shrunk My 9700 v5.0.0.1 OS from 1.25 MB to 1.00 MB using AlviVex: Shrink-A-OS")
        Using p As New Program(MsgBoxResult.No)
            p.ClickOn(p.Form.Tetris)
            ShrinkAndWait(p)
            ' The browser may start after the form goes idle, so its record is waited for.
            p.WaitFor(Function() Program.Recorded().Contains("browser"))
        End Using
        Assert.Contains("Loader.exe", Program.Recorded())
        Assert.Contains("browser http://www.twitter.com?status=@WelsaZa I just Shrunk My 9700 v5.0.0.1 OS from 1.25 MB to 1.00 MB using AlviVex: Shrink-A-OS", Program.Recorded())
        ' SaveSettingsOnShrink wrote the ticked Tetris box to the settings file.
        Assert.Contains("Tetris", File.ReadAllLines(Path.Combine(Work, "BBHToolSettings.ini")))
    End Sub
End Class
