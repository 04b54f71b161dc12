' Sets up the main form when it loads and runs the shrink tab. On load it restores saved folders
' and options, picks the start tab, and guesses a device from the chosen OS folder. It also lists
' the OS folders found under the loader folder. Ticking a group's master box passes the tick on
' through one helper per group, and SelectAll and SelectNone call every helper in turn. A shrink
' measures the Java folder with GetFolderSize, moves matching files into Java\RemovedFiles through
' MovingFiles, then measures again; the JavaBytes field carries the first figure to the second
' call, so the unshrunk measurement must come first.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once as the form opens, and its order matters where later steps read what earlier ones
    ''' set. The tab choice reads the menu tick made in the first branch, and the device guess reads
    ''' OSFolder only after it is filled from settings.
    ''' </summary>
    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Written on every load, so the Version label further down always shows this value rather
        ' than a stored one.
        My.Settings.VersionNumber = "2.4"

        Me.BaHTab.Enabled = False

        ' BaHTab has just been disabled, so this branch runs on every load: the after-JAD box is
        ' hidden, VIPOnly is shown and the shrink menu item is ticked.
        If BaHTab.Enabled = False Then

            AfterCAJGroupBox.Hide()

            VIPOnly.Show()

            Me.ShrinkAOSToolStripMenuItem.Checked = True
            ' Yes keeps NewToApp True, so the question comes back at the next start along with the
            ' help window; only No clears it. Critical with DefaultButton2 makes No the
            ' preselected answer.
            If My.Settings.NewToApp = True Then
                Dim msg1 = "Are you new to AlviVex? Click 'Yes' to be taken to the Help/How To Menu. Click 'No' if you already know what to do. Selections will be saved to avoid future start-up message boxes."
                Dim title1 = "Are you new to AlviVex?"
                Dim style1 = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
                Dim response1 = MsgBox(msg1, style1, title1)
                If response1 = MsgBoxResult.Yes Then
                    My.Settings.NewToApp = True
                    HowTo.Show()
                    HowTo.TopMost = True
                Else
                    My.Settings.NewToApp = False
                End If
            End If
        End If

        Version.Text = "Version: " & My.Settings.VersionNumber
        ' The filter object is kept in VersionTextFilter and is given M_OnKeyDown, the same
        ' routine the tab change calls.
        VersionTextFilter = New NumberOnlyTextbox(VersionText, True, True, AddressOf M_OnKeyDown)
        SkinsMenu()
        AlwaysOnTop()
        ' RefreshOSFolders has to fill OSFolderBox before the saved folder name is selected in it
        ' a few lines down.
        RefreshOSFolders()
        OSFolder.Text = My.Settings.InstallDir
        OTASave.Text = My.Settings.OTADir
        OSFolderBox.SelectedItem = My.Settings.OSFolderBox
        ' These placeholder entries stay selected unless a later step in this method replaces
        ' them, as the device guess below may do.
        DeviceComboBox.SelectedItem = "Choose Device"
        FileType.SelectedItem = "File Type"
        Browse.Select()
        If Me.RemoveLangs.Checked = True Then 'makes sure that the removing all languages actually removes all the languages
            RemoveAllLangs(True)
        End If

        ' The first ticked menu item in this order wins. The shrink item was ticked earlier in
        ' this method, so the shrink tab, index 1, is the one shown; index 0 is used only when
        ' none is ticked.
        If Me.ShrinkAOSToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 1
        ElseIf Me.CreateAJADToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 2
        ElseIf Me.OTADownloaderToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 3
        ElseIf Me.BuildAHybridToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 4
        ElseIf Me.PhoneToolsToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 5
        ElseIf Me.OtherToolStripMenuItem.Checked Then
            TabControl1.SelectedIndex = 6
        Else
            TabControl1.SelectedIndex = 0
        End If

        ' Shrunk output goes to the OS install folder when Save2Shrink is ticked, and otherwise to
        ' the CaJDir folder.
        If Me.Save2Shrink.Checked = True Then
            SaveTo.Text = My.Settings.InstallDir
        Else
            SaveTo.Text = My.Settings.CaJDir
        End If
        If My.Settings.ShowOverTheTop = True Then
            Advanced.Show()
        Else
            Advanced.Hide()
        End If

        ' Guesses the device from the digits in the folder path: Contains takes each number as its
        ' digit text, and the first model found in this order wins. For a path such as
        ' D:\OS\9630_5.0\ the 9700 test fails and 9630 matches. With no model found, the Choose
        ' Device placeholder stays.
        If OSFolder.Text Is Nothing Then

        ElseIf OSFolder.Text.Contains(9700) = True Then
            DeviceComboBox.SelectedItem = "9700 (Bold)"

        ElseIf OSFolder.Text.Contains(9630) = True Then
            DeviceComboBox.SelectedItem = "9630 (Tour)"

        ElseIf OSFolder.Text.Contains(9780) = True Then
            DeviceComboBox.SelectedItem = "9780 (Bold)"

        ElseIf OSFolder.Text.Contains(9550) = True Then
            DeviceComboBox.SelectedItem = "9550 (Storm 2)"

        ElseIf OSFolder.Text.Contains(9530) = True Then
            DeviceComboBox.SelectedItem = "9530 (Storm)"

        ElseIf OSFolder.Text.Contains(9650) = True Then
            DeviceComboBox.SelectedItem = "9650 (Bold)"

        ElseIf OSFolder.Text.Contains(9800) = True Then
            DeviceComboBox.SelectedItem = "9800 (Torch)"

        ElseIf OSFolder.Text.Contains(9300) = True Then
            DeviceComboBox.SelectedItem = "9300 (Curve 3G)"

        ElseIf OSFolder.Text.Contains(9330) = True Then
            DeviceComboBox.SelectedItem = "9330 (Curve 3G)"

        ElseIf OSFolder.Text.Contains(9100) = True Then
            ' 9100 and 9105 share one combo box entry, so either number selects it.
            DeviceComboBox.SelectedItem = "9100/9105 (Pearl 3G)"

        ElseIf OSFolder.Text.Contains(9105) = True Then
            DeviceComboBox.SelectedItem = "9100/9105 (Pearl 3G)"

        ElseIf OSFolder.Text.Contains(9520) = True Then
            DeviceComboBox.SelectedItem = "9520 (Storm 2)"

        ElseIf OSFolder.Text.Contains(9500) = True Then
            DeviceComboBox.SelectedItem = "9500 (Storm)"

        ElseIf OSFolder.Text.Contains(9000) = True Then
            DeviceComboBox.SelectedItem = "9000 (Bold)"

        ElseIf OSFolder.Text.Contains(8900) = True Then
            DeviceComboBox.SelectedItem = "8900 (Curve)"

        ElseIf OSFolder.Text.Contains(8520) = True Then
            DeviceComboBox.SelectedItem = "8520 (Gemini)"

        ElseIf OSFolder.Text.Contains(8330) = True Then
            DeviceComboBox.SelectedItem = "8330 (Curve)"

        ElseIf OSFolder.Text.Contains(8130) = True Then
            ' These four models are added to the list before being selected, so there is an entry
            ' for the selection to land on.
            DeviceComboBox.Items.Add("8130 (Pearl)")
            DeviceComboBox.SelectedItem = "8130 (Pearl)"

        ElseIf OSFolder.Text.Contains(8120) = True Then
            DeviceComboBox.Items.Add("8120 (Pearl)")
            DeviceComboBox.SelectedItem = "8120 (Pearl)"

        ElseIf OSFolder.Text.Contains(8110) = True Then
            DeviceComboBox.Items.Add("8110 (Pearl)")
            DeviceComboBox.SelectedItem = "8110 (Pearl)"

        ElseIf OSFolder.Text.Contains(8100) = True Then
            DeviceComboBox.Items.Add("8100 (Pearl)")
            DeviceComboBox.SelectedItem = "8100 (Pearl)"
        End If
        ' Update checking comes last, after every field of the form is filled, and only when its
        ' menu option is ticked.
        If CheckAtStartToolStripMenuItem.Checked = True Then
            CheckForUpdates()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds OSFolderBox from scratch on each call, so repeated refreshes do not duplicate
    ''' names. FindLoaderFolder runs first to point LoaderDir at the loader folder, and if LoaderDir
    ''' is still empty the list stays empty. Only the immediate subfolders are listed, by name
    ''' rather than full path, through late-bound Scripting.FileSystemObject calls.
    ''' </summary>
    Public Sub RefreshOSFolders()
        OSFolderBox.Items.Clear() 'Load folders all folders that contain BlackBerry OSs/JADs for this program.
        Dim folder As Object
        Dim fs As Object = CreateObject("Scripting.FileSystemObject")

        FindLoaderFolder()
        If My.Settings.LoaderDir = "" Then 'If no LoaderDir folder then no OS's to choose from
        Else
            folder = fs.GetFolder(My.Settings.LoaderDir)
            For Each f In folder.SubFolders
                OSFolderBox.Items.Add(f.Name)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Points LoaderDir at the handset software's Loader Files folder, the first that exists at
    ''' the paths Browse and ShrinkInitiate name. With none, LoaderDir stays as it was.
    ''' </summary>
    Public Sub FindLoaderFolder()
        ' Drives are tried in the order C:, D:, E:, and on each drive the x86 Program Files comes
        ' before the plain one, so with both present C:\Program Files (x86) wins. The stored path
        ' keeps its trailing backslash.
        For Each Drive As String In New String() {"C:", "D:", "E:"}
            For Each ProgramFiles As String In New String() {"\Program Files (x86)", "\Program Files"}
                If My.Computer.FileSystem.DirectoryExists(Drive & ProgramFiles & "\Common Files\Research In Motion\Shared\Loader Files\") Then
                    My.Settings.LoaderDir = Drive & ProgramFiles & "\Common Files\Research In Motion\Shared\Loader Files\"
                    Exit Sub
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Size and file count of the OS's Java folder (its top level, so RemovedFiles is left out):
    ''' before a shrink in JavaSize and BeforeFiles, after it in JavaSizeShrunk, AfterFiles and
    ''' ShrinkTotal. TweetSize and TweetShrunkSize carry the same figures to TweetShrink.
    ''' </summary>
    Public Sub GetFolderSize(ByVal JavaPath As String, ByVal Shrunk As Boolean)
        ' Counts only files directly inside the folder, which keeps RemovedFiles out. GetFiles
        ' throws if the folder is missing, so the caller's path must exist.
        Dim JavaFiles = My.Computer.FileSystem.GetFiles(JavaPath, FileIO.SearchOption.SearchTopLevelOnly)
        Dim Size As Long = 0
        For Each JavaFile In JavaFiles
            Size += My.Computer.FileSystem.GetFileInfo(JavaFile).Length
        Next
        If Shrunk Then
            ' Dividing by 1048576 (1024 × 1024) turns bytes into megabytes: 5,242,880 bytes shows
            ' as 5.00 MB.
            JavaSizeShrunk.Text = Format(Size / 1048576, "0.00") & " MB"
            AfterFiles.Text = JavaFiles.Count
            ' The saving is JavaBytes, left by the earlier unshrunk call, minus the current size:
            ' 10,485,760 bytes before and 7,340,032 after gives 3.00 MB.
            ShrinkTotal.Text = Format((JavaBytes - Size) / 1048576, "0.00") & " MB"
            My.Settings.TweetShrunkSize = JavaSizeShrunk.Text
        Else
            ' Kept so that the later shrunk call can subtract its size from this one.
            JavaBytes = Size
            JavaSize.Text = Format(Size / 1048576, "0.00") & " MB"
            BeforeFiles.Text = JavaFiles.Count
            My.Settings.TweetSize = JavaSize.Text
        End If
    End Sub
    ''' <summary>
    ''' Byte size of the Java folder at its last unshrunk measurement; only GetFolderSize reads and
    ''' writes it.
    ''' </summary>
    Dim JavaBytes As Long
    ''' <summary>
    ''' Closes the change log and help windows along with the main form, but only those that are
    ''' open.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles Me.FormClosing
        If ChangesLog.Visible Then
            ChangesLog.Close()
        End If
        If HowTo.Visible Then
            HowTo.Close()
        End If
    End Sub
    Public Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        ToolStripStatusLabel1.Text = "Browsing... (Select the install folder of your OS)"
        ' Only C: is checked here. The dialog starts at the plain Program Files loader folder when
        ' it exists, and otherwise at the x86 one, whether that exists or not.
        If My.Computer.FileSystem.DirectoryExists("C:\Program Files\Common Files\Research In Motion\Shared\Loader Files\") Then
            With FolderBrowserDialog1
                .SelectedPath = "C:\Program Files\Common Files\Research In Motion\Shared\Loader Files"
                .ShowNewFolderButton = False
                .Description = "Navigate to your current OS Install folder (Not the Java or CDMA):"
            End With
        Else
            With FolderBrowserDialog1
                .SelectedPath = "C:\Program Files (x86)\Common Files\Research In Motion\Shared\Loader Files"
                .ShowNewFolderButton = False
                .Description = "Navigate to your current OS Install folder (Not the Java or CDMA):"
            End With
        End If
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A trailing backslash is appended so the path can be joined directly with folder
            ' names; OSFolder and InstallDir receive the same path.
            OSFolder.Text = FolderBrowserDialog1.SelectedPath & "\"
            My.Settings.InstallDir = FolderBrowserDialog1.SelectedPath & "\"
            ' Measures the chosen OS's Java folder right away, so JavaBytes already holds the
            ' before size when a shrink runs.
            GetFolderSize(OSFolder.Text & "/Java/", False)
        End If
        ' Settings are saved whether or not a folder was picked in the dialog.
        My.Settings.Save()
        ToolStripStatusLabel1.Text = "OS Folder selected. Shrink Away!"
    End Sub
    ''' <summary>
    ''' The click has already flipped the box, so its new state is passed on to every language box;
    ''' the other group handlers below work the same way.
    ''' </summary>
    Protected Overloads Sub RemoveLangs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveLangs.Click
        If RemoveLangs.Checked = True Then
            RemoveAllLangs(True)
        ElseIf RemoveLangs.Checked = False Then
            RemoveAllLangs(False)
        End If
    End Sub

    ''' <summary>
    ''' Also sets the master box itself, so callers such as the load and Select All keep the master
    ''' and its members in step. Setting Checked from code raises no Click, so the click handler is
    ''' not entered again.
    ''' </summary>
    Public Sub RemoveAllLangs(ByVal Checked As Boolean)
        RemoveLangs.Checked = Checked
        Afrikaans.Checked = Checked
        Arabic.Checked = Checked
        Catalan.Checked = Checked
        Chinese.Checked = Checked
        Czech.Checked = Checked
        Danish.Checked = Checked
        Dutch.Checked = Checked
        French.Checked = Checked
        Galician.Checked = Checked
        German.Checked = Checked
        Greek.Checked = Checked
        Hebrew.Checked = Checked
        Hindi.Checked = Checked
        Hungarian.Checked = Checked
        Indonesian.Checked = Checked
        Italian.Checked = Checked
        Japanese.Checked = Checked
        Korean.Checked = Checked
        Norwegian.Checked = Checked
        Polish.Checked = Checked
        Portuguese.Checked = Checked
        Romanian.Checked = Checked
        Russian.Checked = Checked
        Spanish.Checked = Checked
        Swedish.Checked = Checked
        Thai.Checked = Checked
        Turkish.Checked = Checked
        UKEnglish.Checked = Checked
        Vietnamese.Checked = Checked
        Financial.Checked = Checked
        Legal.Checked = Checked
        Medical.Checked = Checked
    End Sub

    Public Sub RemoveGames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveGames.Click
        If RemoveGames.Checked = True Then
            RemoveAllGames(True)
        End If
        If RemoveGames.Checked = False Then
            RemoveAllGames(False)
        End If
    End Sub

    Public Sub RemoveAllGames(ByVal Checked As Boolean)
        RemoveGames.Checked = Checked
        BlockBreaker.Checked = Checked
        Bejeweled.Checked = Checked
        Brickbreaker.Checked = Checked
        Klondike.Checked = Checked
        Monoply.Checked = Checked
        Peggle.Checked = Checked
        Sudoku.Checked = Checked
        Tetris.Checked = Checked
        Texas.Checked = Checked
        TheSims.Checked = Checked
        WordMole.Checked = Checked
    End Sub


    Protected Overloads Sub RemoveDocsToGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDocsToGo.Click
        If RemoveDocsToGo.Checked = True Then
            RemoveDocs2Go(True)
        End If
        If RemoveDocsToGo.Checked = False Then
            RemoveDocs2Go(False)
        End If
    End Sub

    Public Sub RemoveDocs2Go(ByVal Checked As Boolean)
        RemoveDocsToGo.Checked = Checked
        SheetToGo.Checked = Checked
        SlideshowsToGo.Checked = Checked
        WordToGo.Checked = Checked
    End Sub

    Protected Overloads Sub RemoveIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveIM.Click
        If RemoveIM.Checked = True Then
            RemoveIMs(True)
        End If
        If RemoveIM.Checked = False Then
            RemoveIMs(False)
        End If
    End Sub

    Public Sub RemoveIMs(ByVal Checked As Boolean)
        RemoveIM.Checked = Checked
        AIM.Checked = Checked
        BBM.Checked = Checked
        Facebook.Checked = Checked
        Fetion.Checked = Checked
        Feeds.Checked = Checked
        Flickr.Checked = Checked
        Gmail.Checked = Checked
        Google.Checked = Checked
        ICQ.Checked = Checked
        MSN.Checked = Checked
        MySpace.Checked = Checked
        Twitter.Checked = Checked
        Yahoo.Checked = Checked
    End Sub


    Protected Overloads Sub RemoveFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFonts.Click
        If RemoveFonts.Checked = True Then
            RemoveAllFonts(True)
        End If
        If RemoveFonts.Checked = False Then
            RemoveAllFonts(False)
        End If
    End Sub

    Public Sub RemoveAllFonts(ByVal Checked As Boolean)
        RemoveFonts.Checked = Checked
        Arial.Checked = Checked
        ArabicFont.Checked = Checked
        Courier.Checked = Checked
        European.Checked = Checked
        Georgia.Checked = Checked
        Indic.Checked = Checked
        JapaneseFont.Checked = Checked
        Misc.Checked = Checked
        Tahoma.Checked = Checked
        Times.Checked = Checked
        Trebuchet.Checked = Checked
        Verdana.Checked = Checked
    End Sub


    Protected Overloads Sub RemoveDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDefaults.Click
        If RemoveDefaults.Checked = True Then
            RemoveDefault(True)
        End If
        If RemoveDefaults.Checked = False Then
            RemoveDefault(False)
        End If
    End Sub

    ''' <summary>
    ''' Ringtones is only ever cleared here, never ticked, so Select All can ask about it
    ''' separately; unticking the group clears it along with the rest.
    ''' </summary>
    Public Sub RemoveDefault(ByVal Checked As Boolean)
        RemoveDefaults.Checked = Checked
        Backgrounds.Checked = Checked
        Music.Checked = Checked
        If Checked = False Then
            Ringtones.Checked = False
        End If
        Themes.Checked = Checked
        Videos.Checked = Checked
    End Sub

    Protected Overloads Sub RemoveAllApps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllApps.Click
        If RemoveAllApps.Checked = True Then
            RemoveApps(True)
        ElseIf RemoveAllApps.Checked = False Then
            RemoveApps(False)
        End If
    End Sub

    ''' <summary>
    ''' Backgrounds, Themes and Videos also belong to the default-media group. Ticking or unticking
    ''' all apps therefore changes them too, while the RemoveDefaults master box stays as it was.
    ''' </summary>
    Public Sub RemoveApps(ByVal Checked As Boolean)
        RemoveAllApps.Checked = Checked
        AppWorld.Checked = Checked
        AppCenter.Checked = Checked
        ATTHotSpot.Checked = Checked
        Backup.Checked = Checked
        BBMaps.Checked = Checked
        CityID.Checked = Checked
        DoDCerts.Checked = Checked
        Backgrounds.Checked = Checked
        Themes.Checked = Checked
        Videos.Checked = Checked
        EventLog.Checked = Checked
        HelpFiles.Checked = Checked
        ITPolicyViewer.Checked = Checked
        LunarCalendar.Checked = Checked
        MemoPad.Checked = Checked
        MusicCN.Checked = Checked
        Movitalk.Checked = Checked
        MyFaves.Checked = Checked
        Stock.Checked = Checked
        OTAUpgrade.Checked = Checked
        PassApps.Checked = Checked
        Podcasts.Checked = Checked
        SetupWiz.Checked = Checked
        SimCard.Checked = Checked
        Slacker.Checked = Checked
        SuretypeT12.Checked = Checked
        SMime.Checked = Checked
        MobileBackup.Checked = Checked
        Tasks.Checked = Checked
        TeleNav.Checked = Checked
        TTY.Checked = Checked
        VcastMusic.Checked = Checked
        Vcast.Checked = Checked
        VZWPTT.Checked = Checked
        VVM.Checked = Checked
        Vodafone.Checked = Checked
        VNR.Checked = Checked
        VAD.Checked = Checked
        VZNav.Checked = Checked
        YouTube.Checked = Checked
    End Sub


    ''' <summary>
    ''' Ticks every group through its helper. RemoveDefault(True) leaves Ringtones alone, so the
    ''' prompt that follows decides it, with No preselected.
    ''' </summary>
    Protected Overloads Sub SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll.Click, SelectAllToolStripMenuItem.Click
        RemoveAllLangs(True)
        RemoveApps(True)
        RemoveDocs2Go(True)
        RemoveIMs(True)
        RemoveDefault(True)
        RemoveAllFonts(True)
        RemoveAllGames(True)

        Dim msg = "Would you also like to remove the Default Ringtones?"
        Dim title = "Remove Default Ringtones?"
        Dim style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
        Dim response = MsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then
            Ringtones.Checked = True
            ToolStripStatusLabel1.Text = "All options have been selected."
        Else
            Ringtones.Checked = False
            ToolStripStatusLabel1.Text = "All options have been selected except for the what you've said no to."
        End If
    End Sub

    ''' <summary>
    ''' RemoveDefault(False) also clears Ringtones, so nothing stays ticked in any of these groups.
    ''' </summary>
    Protected Overloads Sub SelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectNone.Click, SelectNoneToolStripMenuItem.Click
        RemoveAllLangs(False)
        RemoveApps(False)
        RemoveDocs2Go(False)
        RemoveIMs(False)
        RemoveAllFonts(False)
        RemoveAllGames(False)
        RemoveDefault(False)
        ToolStripStatusLabel1.Text = "All options have been deselected."
    End Sub
    Public Sub Shrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shrink.Click, ShrinkMyOSToolStripMenuItem.Click
        ShrinkInitiate()
    End Sub
    Public Sub RefreshFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshFolders.Click
        RefreshOSFolders()
        ToolStripStatusLabel1.Text = "OS folders refreshed."
    End Sub
    ''' <summary>
    ''' Only shows the entry box; the shrink itself runs when OK is clicked.
    ''' </summary>
    Public Sub CustomShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomShrink.Click
        CustomGroupBox.Show()
        ToolStripStatusLabel1.Text = "Enter the files to shrink, one per line (wildcards such as net_rim_bb_camera* work)."
    End Sub
    ''' <summary>
    ''' Shrinks by the patterns typed in the Custom Shrink box, one per line, as the ticked options
    ''' shrink: out of Java into Java\RemovedFiles, where Put It Back finds them.
    ''' </summary>
    Public Sub CustomShrinkOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomShrinkOK.Click
        ' OSFolder is tested, but the paths below come from InstallDir; Browse and the load set
        ' the two together.
        If String.IsNullOrEmpty(OSFolder.Text) = True Then
            MsgBox("You must click Browse and choose the OS folder you would like Shrunk.")
            Exit Sub
        End If
        ' Measures before anything moves, so the measurement at the end has a JavaBytes to
        ' subtract from.
        GetFolderSize(My.Settings.InstallDir & "\Java\", False)
        ' RemovedFiles is created first, so each moved file has a folder to land in.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.InstallDir & "\Java\RemovedFiles\") Then
        Else
            My.Computer.FileSystem.CreateDirectory(My.Settings.InstallDir & "\Java\RemovedFiles\")
        End If
        ' Each non-blank line is trimmed and passed as a wildcard pattern searched in the top
        ' level of Java; a line that matches nothing moves nothing.
        For Each CustomFile As String In CustomShrinkBox.Lines
            If CustomFile.Trim <> "" Then
                MovingFiles(CustomFile.Trim, "Shrink")
            End If
        Next
        ' The second measurement fills the shrunk size and the total saved that the messages
        ' report.
        GetFolderSize(My.Settings.InstallDir & "\Java\", True)
        ToolStripStatusLabel1.Text = "Your OS has been shrunk from " & JavaSize.Text & " to " & JavaSizeShrunk.Text & " with your custom settings."
        MsgBox("Your OS has been shrunk from " & JavaSize.Text & " to " & JavaSizeShrunk.Text & " with your custom settings!")
    End Sub
    Public Sub LiveShrinkInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiveShrinkInfo.Click
        MsgBox("Shrink My OS Live! removes the options you have ticked straight from the device plugged in by USB, without loading a new OS. It needs JavaLoader.exe in AlviVex's folder and your device password in Phone Tools (if it has one). This is a BETA feature: back up your device first.", MsgBoxStyle.Information, "Shrink My OS Live!")
    End Sub
    ''' <summary>
    ''' The Enter key presses the current tab's own button, as M_OnKeyDown picks it.
    ''' </summary>
    Public Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        M_OnKeyDown(sender, Nothing)
    End Sub
    ''' <summary>
    ''' Refuses to start when no folder is chosen or when the loader folder itself is chosen, and
    ''' otherwise starts ShrinkOSWorker.
    ''' </summary>
    Public Sub ShrinkInitiate()
        If String.IsNullOrEmpty(OSFolder.Text) = True Then
            MsgBox("You must place this .exe in your OS's Install folder and check the box below Browse. Otherwise, you must click Browse and choose the OS folder you would like Shrunk.")
            ToolStripStatusLabel1.Text = "Make sure you place this!"


        ElseIf OSFolder.Text = "C:\Program Files (x86)\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"
        ElseIf OSFolder.Text = "C:\Program Files\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"

        ElseIf OSFolder.Text = "D:\Program Files (x86)\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"
        ElseIf OSFolder.Text = "D:\Program Files\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"

        ElseIf OSFolder.Text = "E:\Program Files (x86)\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"
        ElseIf OSFolder.Text = "E:\Program Files\Common Files\Research In Motion\Shared\Loader Files" Then
            MsgBox("Make sure you choose your OS's install folder!")
            ToolStripStatusLabel1.Text = "Make sure you choose your OS's install folder!"
        Else

            ' A run already in progress is left alone rather than started twice, and the Shrink
            ' button is disabled once the worker has started.
            If ShrinkOSWorker.IsBusy Then Return
            ShrinkOSWorker.RunWorkerAsync()
            Shrink.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Moves the files that match the SearchString wildcard in the way Command selects; a Command
    ''' other than the four shown does nothing. The install folder is read once from settings.
    ''' </summary>
    Public Sub MovingFiles(ByVal SearchString As String, ByVal Command As String)
        Dim InstallDir = My.Settings.InstallDir
        If Command = "Shrink" Then
            ' Shrink takes matches from the top level of Java into Java\RemovedFiles. The
            ' overwrite flag True replaces a same-named file already there, such as one left from
            ' an earlier shrink.
            For Each ToGo In My.Computer.FileSystem.GetFiles(InstallDir & "\Java\", FileIO.SearchOption.SearchTopLevelOnly, SearchString)
                Dim ToGoInfo As New FileInfo(ToGo)
                My.Computer.FileSystem.MoveFile(ToGo, InstallDir & "\Java\" & "RemovedFiles\" & ToGoInfo.Name, True)
            Next

        ElseIf Command = "ShrinkALX" Then
            ' ShrinkALX takes matches from the package root itself, not from Java, yet stores them
            ' in the same RemovedFiles folder, which is why PutBack sends .alx files back to the
            ' root.
            For Each ToGo In My.Computer.FileSystem.GetFiles(InstallDir & "\", FileIO.SearchOption.SearchTopLevelOnly, SearchString)
                Dim ToGoInfo As New FileInfo(ToGo)
                My.Computer.FileSystem.MoveFile(ToGo, InstallDir & "\Java\" & "RemovedFiles\" & ToGoInfo.Name, True)
            Next

        ElseIf Command = "PutBack" Then
            ' Everything matching in RemovedFiles goes back into Java, except the .alx files that
            ' ShrinkALX took from the package root: they go back to the root.
            For Each ToGo In My.Computer.FileSystem.GetFiles(InstallDir & "\Java\" & "RemovedFiles\", FileIO.SearchOption.SearchTopLevelOnly, SearchString)
                Dim ToGoInfo As New FileInfo(ToGo)
                My.Computer.FileSystem.MoveFile(ToGo, InstallDir & If(ToGoInfo.Extension.ToLower() = ".alx", "\", "\Java\") & ToGoInfo.Name, True)
            Next

        ElseIf Command = "LiveShrink" Then

            ' Every name listed in JavaLoaderBox that holds SearchString is recorded. CodList is
            ' space-separated with the newest entry first, so "c" added to "b a" gives "c b a", and
            ' added to an empty list gives "c ". Contains is a substring test, so a name that
            ' appears inside an existing entry is not added.
            For Each Listed As String In JavaLoaderBox.Items
                If Listed.Contains(SearchString) Then
                    If My.Settings.CodList.Contains(Listed) Then
                    Else
                        My.Settings.CodList = Listed & " " & My.Settings.CodList
                    End If
                End If
            Next
        End If
    End Sub


End Class
