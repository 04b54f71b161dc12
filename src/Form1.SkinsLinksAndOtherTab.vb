Imports System.IO
Imports System.Net
Imports System.ComponentModel


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Restores the saved app groups to the connected device by running JavaLoader.exe, then
    ''' reports the outcome in the status bar and in a message box.
    ''' </summary>
    Public Sub RestoreAppsWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles RestoreAppsWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf RestoreAppsWorker_DoWork), sender, e) : Exit Sub

        ' An empty JavaLoaderBox is taken to mean the device's file system hasn't been read yet,
        ' so no loader run is started.
        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before saving any files.")

        Else
            Dim restoreapps As New Process()
            ' The device password is appended right after -w with no space, so a password of abc
            ' gives the arguments " -u -wabc restoregroups".
            Dim restorestartInfo As New ProcessStartInfo("JavaLoader.exe", " -u -w" & DevicePass.Text & " restoregroups")
            ' UseShellExecute must be False for RedirectStandardOutput to be allowed, and
            ' CreateNoWindow keeps the console window hidden.
            restorestartInfo.UseShellExecute = False
            restorestartInfo.CreateNoWindow = True
            restorestartInfo.RedirectStandardOutput = True
            restoreapps.StartInfo = restorestartInfo
            ' Start throws if JavaLoader.exe can't be found, and that exception leaves this
            ' handler.
            restoreapps.Start()

            ' LoaderRefusal receives the running process with its redirected output. A result
            ' other than Nothing is treated as the reason the restore failed and is shown after
            ' the fixed message.
            Dim Refusal As String = LoaderRefusal(restoreapps)
            ' The saved CodList setting is emptied on both outcomes, before the result is checked.
            My.Settings.CodList = ""

            If Refusal IsNot Nothing Then
                ToolStripStatusLabel1.Text = "The Apps could not be restored. " & Refusal
                MsgBox("The Apps could not be restored. " & Refusal)
            Else
                ToolStripStatusLabel1.Text = "All Apps have been restored to the current device."
                MsgBox("All Apps have been restored to the current device.")
            End If

        End If



    End Sub
    ''' <summary>
    ''' Applies the saved theme and syncs the three theme menu ticks. The three flags are checked
    ''' independently, so if more than one is True the later block wins: Default over BlackPink, and
    ''' BlackPink over BlackWhite. If none is True, Theme isn't called and the controls keep their
    ''' current colors.
    ''' </summary>
    Sub SkinsMenu()

        If My.Settings.BlackWhiteTheme = True Then
            BlackWhiteToolStripMenuItem.Checked = True
            Theme(Color.Black, SystemColors.Control)
            BlackPinkToolStripMenuItem.Checked = False
            DefaultToolStripMenuItem.Checked = False
        End If

        If My.Settings.BlackPinkTheme = True Then
            BlackPinkToolStripMenuItem.Checked = True
            Theme(Color.Black, Color.DeepPink)
            DefaultToolStripMenuItem.Checked = False
            BlackWhiteToolStripMenuItem.Checked = False
        End If

        If My.Settings.DefaultTheme = True Then
            DefaultToolStripMenuItem.Checked = True
            Theme(SystemColors.Control, Color.Black)
            BlackPinkToolStripMenuItem.Checked = False
            BlackWhiteToolStripMenuItem.Checked = False
        End If

    End Sub
#Region "Theme Manager"

    ''' <summary>
    ''' Reads Checked as it stands when Click is raised. Ticking applies the black background with
    ''' light text and makes this the only saved theme flag. Unticking clears only this flag and
    ''' leaves the colors as they are, so with no flag set SkinsMenu applies nothing.
    ''' </summary>
    Private Sub BlackWhiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackWhiteToolStripMenuItem.Click
        If BlackWhiteToolStripMenuItem.Checked Then
            Theme(Color.Black, System.Drawing.SystemColors.Control)
            My.Settings.BlackWhiteTheme = True
            My.Settings.DefaultTheme = False
            My.Settings.BlackPinkTheme = False
            Me.BlackPinkToolStripMenuItem.Checked = False
            Me.DefaultToolStripMenuItem.Checked = False
        ElseIf Not BlackWhiteToolStripMenuItem.Checked Then
            My.Settings.BlackWhiteTheme = False
        Else
            My.Settings.BlackWhiteTheme = False
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as the black and white item, with deep pink text on black.
    ''' </summary>
    Private Sub BlackPinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackPinkToolStripMenuItem.Click
        If BlackPinkToolStripMenuItem.Checked Then
            Theme(Color.Black, Color.DeepPink)
            My.Settings.BlackPinkTheme = True
            Me.DefaultToolStripMenuItem.Checked = False
            Me.BlackWhiteToolStripMenuItem.Checked = False
            My.Settings.DefaultTheme = False
            My.Settings.BlackWhiteTheme = False
        ElseIf Not BlackPinkToolStripMenuItem.Checked Then
            My.Settings.BlackPinkTheme = False
        Else
            My.Settings.BlackPinkTheme = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, bringing back the system control background with black text.
    ''' </summary>
    Private Sub DefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultToolStripMenuItem.Click
        If DefaultToolStripMenuItem.Checked Then
            Theme(System.Drawing.SystemColors.Control, Color.Black)
            My.Settings.DefaultTheme = True
            Me.BlackPinkToolStripMenuItem.Checked = False
            Me.BlackWhiteToolStripMenuItem.Checked = False
            My.Settings.BlackWhiteTheme = False
            My.Settings.BlackPinkTheme = False
        ElseIf Not DefaultToolStripMenuItem.Checked Then
            My.Settings.DefaultTheme = False
        Else
            My.Settings.DefaultTheme = False
        End If
    End Sub

    ''' <summary>
    ''' Paints the form with one background color and one text color. Panels, tabs and text fields
    ''' get BackColor, while labels, group boxes and most text get ForeColor. Button backgrounds
    ''' aren't set here, so button text is chosen separately at the end.
    ''' </summary>
    Sub Theme(ByVal BackColor As Color, ByVal ForeColor As Color)
        Me.BackColor = BackColor
        MenuStrip1.BackColor = BackColor
        StatusStrip1.BackColor = BackColor
        SelectOSText.BackColor = BackColor
        DeviceText.BackColor = BackColor
        WWYLTD.BackColor = BackColor

        StartTab.BackColor = BackColor
        ShrinkTab.BackColor = BackColor
        CaJTab.BackColor = BackColor
        OTADownloader.BackColor = BackColor
        BaHTab.BackColor = BackColor
        ToolsTab.BackColor = BackColor
        OtherTab.BackColor = BackColor
        JavaSize.BackColor = BackColor
        JavaSizeShrunk.BackColor = BackColor
        BeforeFiles.BackColor = BackColor
        AfterFiles.BackColor = BackColor
        ShrinkTotal.BackColor = BackColor
        SelectShrinkOptionsText.BackColor = BackColor
        OTAInfoBox.BackColor = BackColor
        OTAName.BackColor = BackColor
        OTAVersion.BackColor = BackColor
        OTAVendor.BackColor = BackColor
        OTADesc.BackColor = BackColor
        OTANameTitle.BackColor = BackColor
        OTAVersionTitle.BackColor = BackColor
        OTAVendorTitle.BackColor = BackColor
        OTADescTitle.BackColor = BackColor
        TextBox13.BackColor = BackColor
        Radio.BackColor = BackColor
        AppMgrtitle.BackColor = BackColor
        AppMgr.BackColor = BackColor
        BluetoothTitle.BackColor = BackColor
        BluetoothText.BackColor = BackColor
        TextBox20.BackColor = BackColor
        BrowserTxt.BackColor = BackColor
        TextBox6.BackColor = BackColor
        CameraText.BackColor = BackColor
        TextBox19.BackColor = BackColor
        FontText.BackColor = BackColor
        TextBox8.BackColor = BackColor
        GPSText.BackColor = BackColor
        TextBox18.BackColor = BackColor
        MediaTxt.BackColor = BackColor
        TextBox11.BackColor = BackColor
        PlazmicText.BackColor = BackColor
        KeyboardTitle.BackColor = BackColor
        KeyboardText.BackColor = BackColor
        TextBox14.BackColor = BackColor
        VideoRecorderText.BackColor = BackColor
        TextBox15.BackColor = BackColor
        ProcessLauncher.BackColor = BackColor
        TextBox16.BackColor = BackColor
        Voice.BackColor = BackColor
        OfflineMode.BackColor = BackColor
        PIN.BackColor = BackColor
        UserPIN.BackColor = BackColor
        PassBox.BackColor = BackColor


        WWYLTD.ForeColor = ForeColor
        MenuStrip1.ForeColor = ForeColor
        SelectOSText.ForeColor = ForeColor
        StatusStrip1.ForeColor = ForeColor
        ToolStripStatusLabel1.ForeColor = ForeColor
        Version.ForeColor = ForeColor
        DeviceText.ForeColor = ForeColor
        SelectShrinkOptionsText.ForeColor = ForeColor
        AppGroupBox.ForeColor = ForeColor
        LangGroupBox.ForeColor = ForeColor
        IMGroupBox.ForeColor = ForeColor
        EngGroupBox.ForeColor = ForeColor
        GamesGroupBox.ForeColor = ForeColor
        Advanced.ForeColor = ForeColor
        CustomGroupBox.ForeColor = ForeColor
        DefaultsBox.ForeColor = ForeColor
        DefFontsBox.ForeColor = ForeColor
        SelectBox.ForeColor = ForeColor
        SettingsBox.ForeColor = ForeColor
        ShrinkInfoBox.ForeColor = ForeColor
        JavaSize.ForeColor = ForeColor
        JavaSizeShrunk.ForeColor = ForeColor
        BeforeFiles.ForeColor = ForeColor
        AfterFiles.ForeColor = ForeColor
        ShrinkTotal.ForeColor = ForeColor
        FileTitle.ForeColor = ForeColor
        FileCount.ForeColor = ForeColor
        AppName.ForeColor = ForeColor
        DescText.ForeColor = ForeColor
        CaJVersion.ForeColor = ForeColor
        Vendor.ForeColor = ForeColor
        FileName.ForeColor = ForeColor
        CaJSaveTo.ForeColor = ForeColor
        OptionsGroupBox.ForeColor = ForeColor
        AfterCAJGroupBox.ForeColor = ForeColor
        ClearGroupBox.ForeColor = ForeColor
        ' These two, and the button group after ReadCount, get the back color first. The branch at
        ' the end then sets every one of them again.
        Clear.ForeColor = BackColor
        ClearAll.ForeColor = BackColor
        Url2OTA.ForeColor = ForeColor
        OTAInfoBox.ForeColor = ForeColor
        OTASaveTo.ForeColor = ForeColor
        Convert2Alx.ForeColor = ForeColor
        OTANameTitle.ForeColor = ForeColor
        OTAVersionTitle.ForeColor = ForeColor
        OTAVendorTitle.ForeColor = ForeColor
        OTADescTitle.ForeColor = ForeColor
        OTAName.ForeColor = ForeColor
        OTAVersion.ForeColor = ForeColor
        OTAVendor.ForeColor = ForeColor
        OTADesc.ForeColor = ForeColor
        AppMgrBox.ForeColor = ForeColor
        BTBox.ForeColor = ForeColor
        BrowserBox.ForeColor = ForeColor
        CamBox.ForeColor = ForeColor
        FontsBox.ForeColor = ForeColor
        GPSBox.ForeColor = ForeColor
        MediaBox.ForeColor = ForeColor
        PlazmicBox.ForeColor = ForeColor
        PLBox.ForeColor = ForeColor
        VidBox.ForeColor = ForeColor
        KeyboardBox.ForeColor = ForeColor
        BaHBreakdown.ForeColor = ForeColor
        TextBox13.ForeColor = ForeColor
        Radio.ForeColor = ForeColor
        AppMgrtitle.ForeColor = ForeColor
        AppMgr.ForeColor = ForeColor
        BluetoothTitle.ForeColor = ForeColor
        BluetoothText.ForeColor = ForeColor
        TextBox20.ForeColor = ForeColor
        BrowserTxt.ForeColor = ForeColor
        TextBox6.ForeColor = ForeColor
        CameraText.ForeColor = ForeColor
        TextBox19.ForeColor = ForeColor
        FontText.ForeColor = ForeColor
        TextBox8.ForeColor = ForeColor
        GPSText.ForeColor = ForeColor
        TextBox18.ForeColor = ForeColor
        MediaTxt.ForeColor = ForeColor
        TextBox11.ForeColor = ForeColor
        PlazmicText.ForeColor = ForeColor
        KeyboardTitle.ForeColor = ForeColor
        KeyboardText.ForeColor = ForeColor
        TextBox14.ForeColor = ForeColor
        VideoRecorderText.ForeColor = ForeColor
        TextBox15.ForeColor = ForeColor
        ProcessLauncher.ForeColor = ForeColor
        TextBox16.ForeColor = ForeColor
        Voice.ForeColor = ForeColor
        OfflineMode.ForeColor = ForeColor
        PhoneInfoBox.ForeColor = ForeColor
        PIN.ForeColor = ForeColor
        UserPIN.ForeColor = ForeColor
        PassBox.ForeColor = ForeColor

        FileSystemBox.ForeColor = ForeColor
        CODFilesBox.ForeColor = ForeColor
        EventLogBox.ForeColor = ForeColor
        OtherBox.ForeColor = ForeColor

        ReadCount.ForeColor = ForeColor
        ConnectPhone.ForeColor = BackColor
        ReadFiles.ForeColor = BackColor
        SaveRead.ForeColor = BackColor
        InstallCOD.ForeColor = BackColor
        SaveCOD.ForeColor = BackColor
        RemoveCOD.ForeColor = BackColor
        SaveApps.ForeColor = BackColor
        SaveAllCods.ForeColor = BackColor
        ReadEventLog.ForeColor = BackColor
        SaveEventLog.ForeColor = BackColor
        ClearEventLog.ForeColor = BackColor
        Screenshot.ForeColor = BackColor
        SyncTime.ForeColor = BackColor
        RadioSwapBox.ForeColor = ForeColor
        LaunchAppsBox.ForeColor = ForeColor
        AddHybridFilesBox.ForeColor = ForeColor
        URLShortenBox.ForeColor = ForeColor
        Autocopy.ForeColor = ForeColor
        LatestTweetsBox.ForeColor = ForeColor
        welsazatwitter.ForeColor = ForeColor
        n4_bb.ForeColor = ForeColor
        Crackberry.ForeColor = ForeColor
        oblevio.ForeColor = ForeColor
        mattyg.ForeColor = ForeColor

        ' Only the Default call passes SystemColors.Control as the background, so this branch runs
        ' just for that theme and both black themes take the Else. Color equality also compares
        ' the color's name, so a color with the same ARGB value built another way would not match.
        If BackColor = SystemColors.Control Then

            ' On the light background, link and button text take the fore color, which is black.
            ShrinkLink.ForeColor = ForeColor
            TweetLink.ForeColor = ForeColor
            ShowTweets.ForeColor = ForeColor
            Loader.ForeColor = ForeColor
            CustomShrinkOK.ForeColor = ForeColor
            BBMCP.ForeColor = ForeColor
            BBSAK.ForeColor = ForeColor
            BBDM.ForeColor = ForeColor
            Clear.ForeColor = ForeColor
            ClearAll.ForeColor = ForeColor

            ConnectPhone.ForeColor = ForeColor
            ReadFiles.ForeColor = ForeColor
            SaveRead.ForeColor = ForeColor
            InstallCOD.ForeColor = ForeColor
            SaveCOD.ForeColor = ForeColor
            RemoveCOD.ForeColor = ForeColor
            SaveApps.ForeColor = ForeColor
            SaveAllCods.ForeColor = ForeColor
            ReadEventLog.ForeColor = ForeColor
            SaveEventLog.ForeColor = ForeColor
            ClearEventLog.ForeColor = ForeColor
            Screenshot.ForeColor = ForeColor
            SyncTime.ForeColor = ForeColor
            Swap.ForeColor = ForeColor
            AddHybridFiles.ForeColor = ForeColor
            SelectAll.ForeColor = ForeColor
            SelectNone.ForeColor = ForeColor
            LoadShrink.ForeColor = ForeColor
            SaveShrink.ForeColor = ForeColor


        Else

            ' On the black themes, link and button text take the back color rather than the
            ' theme's text color. For example, Theme(Color.Black, Color.DeepPink) leaves Swap's
            ' text black, not pink.
            ShrinkLink.ForeColor = BackColor
            TweetLink.ForeColor = BackColor
            ShowTweets.ForeColor = BackColor
            Loader.ForeColor = BackColor
            CustomShrinkOK.ForeColor = BackColor
            BBMCP.ForeColor = BackColor
            BBSAK.ForeColor = BackColor
            BBDM.ForeColor = BackColor
            Clear.ForeColor = BackColor
            ClearAll.ForeColor = BackColor

            ConnectPhone.ForeColor = BackColor
            ReadFiles.ForeColor = BackColor
            SaveRead.ForeColor = BackColor
            InstallCOD.ForeColor = BackColor
            SaveCOD.ForeColor = BackColor
            RemoveCOD.ForeColor = BackColor
            SaveApps.ForeColor = BackColor
            SaveAllCods.ForeColor = BackColor
            ReadEventLog.ForeColor = BackColor
            SaveEventLog.ForeColor = BackColor
            ClearEventLog.ForeColor = BackColor
            Screenshot.ForeColor = BackColor
            SyncTime.ForeColor = BackColor
            Swap.ForeColor = BackColor
            AddHybridFiles.ForeColor = BackColor
            SelectAll.ForeColor = BackColor
            SelectNone.ForeColor = BackColor
            LoadShrink.ForeColor = BackColor
            SaveShrink.ForeColor = BackColor

        End If

    End Sub

#End Region

    ''' <summary>
    ''' The custom name box is turned off for the one service named here and on for every other
    ''' choice. URLShortenWorker_DoWork sends the custom name only while this box is enabled.
    ''' </summary>
    Private Sub Shortener_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shortener.SelectedIndexChanged

        If Shortener.SelectedItem = "dcom.me" Then
            CustomURL.Enabled = False

        Else
            CustomURL.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Clears the placeholder on click so a user name can be typed; any other text is left alone.
    ''' PullTweetWorker_DoWork also treats the placeholder as no user.
    ''' </summary>
    Private Sub OtherUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherUser.Click

        If OtherUser.Text = "Other User..." Then
            OtherUser.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Process.Start hands the page to the default browser and returns without waiting, so the
    ''' status text goes back to WelcomeText almost at once.
    ''' </summary>
    Private Sub DeviceUnlocksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceUnlocksToolStripMenuItem.Click

        ToolStripStatusLabel1.Text = "Showing the WelsaZa Device Unlocks..."
        Process.Start("http://unlocks.example/unlocks/")
        ToolStripStatusLabel1.Text = WelcomeText

    End Sub

    Private Sub ChatBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChatBoxToolStripMenuItem.Click

        ToolStripStatusLabel1.Text = "Showing the WelsaZa Chat Box..."
        Process.Start("http://forum.example/misc.php?do=cchatbox")
        ToolStripStatusLabel1.Text = WelcomeText

    End Sub

    ''' <summary>
    ''' The website, forum and help links: each opens its page in the browser, as the Chat Box does.
    ''' </summary>
    Private Sub WebPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToWebsiteToolStripMenuItem.Click, HomeToolStripMenuItem.Click, DownloadsToolStripMenuItem.Click, ForumsToolStripMenuItem.Click, HelpCenterToolStripMenuItem.Click, StoreToolStripMenuItem.Click, SignUpToolStripMenuItem.Click, BlackBerryOSToolStripMenuItem.Click, BerryAddictedToolStripMenuItem.Click, CrackBerryToolStripMenuItem.Click, TheMobiZoneToolStripMenuItem.Click, TwitterToolStripMenuItem.Click, Donation.Click, LinkLabel1.LinkClicked, LinkLabel2.LinkClicked, LinkLabel3.LinkClicked, LinkLabel4.LinkClicked, LinkLabel5.LinkClicked, LinkLabel6.LinkClicked
        ' The page is chosen by which control raised the event, tested in the order below.
        Dim Page As String
        If sender Is DownloadsToolStripMenuItem Then
            Page = "http://www.osbuilds.example/downloads.php"
        ElseIf sender Is ForumsToolStripMenuItem Then
            Page = "http://forum.example/forum.php"
        ElseIf sender Is HelpCenterToolStripMenuItem Then
            Page = "http://forum.example/faq.php"
        ElseIf sender Is StoreToolStripMenuItem Then
            Page = "http://www.osbuilds.example/store.php"
        ElseIf sender Is SignUpToolStripMenuItem Then
            Page = "http://www.osbuilds.example/vip.php"
        ElseIf sender Is BlackBerryOSToolStripMenuItem Then
            Page = "http://www.blackberryos.example/forums/alvivex"
        ElseIf sender Is BerryAddictedToolStripMenuItem Then
            Page = "http://www.berryaddicted.example/forums/alvivex"
        ElseIf sender Is CrackBerryToolStripMenuItem Then
            Page = "http://forums.crackberry.example/alvivex"
        ElseIf sender Is TheMobiZoneToolStripMenuItem Then
            Page = "http://www.themobizone.example/forums/alvivex"
        ElseIf sender Is TwitterToolStripMenuItem Then
            Page = "http://www.twitter.com/WelsaZa"
        ElseIf sender Is Donation Then
            Page = "http://www.osbuilds.example/donate.php"
        ElseIf TypeOf sender Is LinkLabel Then
            Page = "http://forum.example/help/" & TabControl1.SelectedTab.Name
        Else
            ' The website and home items fall through to the site's index page, as would any other
            ' sender.
            Page = "http://www.osbuilds.example/index.php"
        End If
        ' The address shows in the status bar only until Process.Start returns.
        ToolStripStatusLabel1.Text = "Showing " & Page & "..."
        Process.Start(Page)
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    ''' <summary>
    ''' The Start tab's buttons go to their tab.
    ''' </summary>
    Private Sub StartButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartShrink.Click, StartCAJ.Click, StartOTA.Click, StartBaH.Click, StartTools.Click, StartOther.Click
        ' The Else branch covers StartOther and any sender not listed above.
        If sender Is StartShrink Then
            TabControl1.SelectedTab = ShrinkTab
        ElseIf sender Is StartCAJ Then
            TabControl1.SelectedTab = CaJTab
        ElseIf sender Is StartOTA Then
            TabControl1.SelectedTab = OTADownloader
        ElseIf sender Is StartBaH Then
            TabControl1.SelectedTab = BaHTab
        ElseIf sender Is StartTools Then
            TabControl1.SelectedTab = ToolsTab
        Else
            TabControl1.SelectedTab = OtherTab
        End If
    End Sub

    Private Sub HowToToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToToolStripMenuItem1.Click
        HowTo.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The version text comes from the VersionNumber setting.
        MsgBox("AlviVex" & vbNewLine & "Version " & My.Settings.VersionNumber & vbNewLine & "Tools for your BlackBerry OS installs and handsets.", MsgBoxStyle.Information, "About AlviVex")
    End Sub

#Region "Other Tab"
    ''' <summary>
    ''' Only the chosen model's radio list shows in the Radio Swap box.
    ''' </summary>
    Private Sub DeviceComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceComboBox.SelectedIndexChanged
        ' Each list's model number is its control name with "ComboBox" removed, matched against
        ' the start of the device text. For "9700-1", only ComboBox9700 gives "9700" and stays
        ' visible. All the model numbers are distinct four-digit codes, so at most one list shows.
        For Each RadioList In {ComboBox8330, ComboBox8520, ComboBox8900, ComboBox9000, ComboBox9500, ComboBox9520, ComboBox9530, ComboBox9550, ComboBox9630, ComboBox9700}
            RadioList.Visible = DeviceComboBox.Text.StartsWith(RadioList.Name.Replace("ComboBox", ""))
        Next
        ' Clearing Radio makes SwapWorker_DoWork leave the radio alone until a version is picked
        ' for the new model.
        Radio.Text = ""
    End Sub

    Private Sub Swap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Swap.Click
        ' RunWorkerAsync throws while the worker is still running, so a click during a swap is
        ' ignored.
        If SwapWorker.IsBusy Then Return
        SwapWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Swaps the radio in the install's GSM or CDMA folder for the version chosen, fetched as the
    ''' hybrid parts are; the install's own radio is kept in that folder's Backup.
    ''' </summary>
    Private Sub SwapWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SwapWorker.DoWork
        ' As in RestoreAppsWorker_DoWork, the body runs on the form's thread, so the form stays
        ' unresponsive until every download returns.
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SwapWorker_DoWork), sender, e) : Exit Sub
        Dim installDir As String = My.Settings.InstallDir
        ' The GSM folder is the default. When a CDMA folder exists it is used instead, even if a
        ' GSM folder exists too.
        Dim RadioDir As String = installDir & "\GSM\"
        If My.Computer.FileSystem.DirectoryExists(installDir & "\CDMA\") Then
            RadioDir = installDir & "\CDMA\"
        End If
        ' An empty choice or "Leave It!" skips the swap without touching any file.
        If Radio.Text = "" Or Radio.Text = "Leave It!" Then
            ToolStripStatusLabel1.Text = "Your radio has been left as it is."
            MsgBox("Your radio has been left as it is.")
        ElseIf My.Computer.FileSystem.DirectoryExists(RadioDir) = False Then
            MsgBox("No radio (GSM or CDMA folder) was found in your OS folder. Make sure you have selected the right OS folder.")
        Else
            Me.UseWaitCursor = True
            ' CreateDirectory succeeds when the folder already exists. Backup is a subfolder and
            ' the file listing is top-level only, so the backed-up files are never swapped
            ' themselves.
            My.Computer.FileSystem.CreateDirectory(RadioDir & "Backup\")
            For Each RadioFile As String In My.Computer.FileSystem.GetFiles(RadioDir, FileIO.SearchOption.SearchTopLevelOnly)
                Dim RadioName As String = System.IO.Path.GetFileName(RadioFile)
                ' The first swap's backup holds the install's own radio and is kept by the next swaps.
                If Not System.IO.File.Exists(RadioDir & "Backup\" & RadioName) Then System.IO.File.Copy(RadioFile, RadioDir & "Backup\" & RadioName, True)
                ' Each top-level file is deleted and replaced by a download of the same name, so
                ' the new radio keeps the original file names.
                System.IO.File.Delete(RadioFile)
                ToolStripStatusLabel1.Text = "Downloading the " & Radio.Text & " radio for your " & DeviceComboBox.Text & "..."
                ' The model folder is the first four characters of the device text, so that text
                ' must be at least four characters long. For example, "9700-1" with radio 5.0
                ' fetches 9700/5.0/ plus the file name. A failed download throws out of the loop
                ' after that file has been deleted, and its original stays in Backup.
                My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/Radio/" & DeviceComboBox.Text.Substring(0, 4) & "/" & Radio.Text & "/" & RadioName, RadioDir & RadioName)
            Next
            Me.UseWaitCursor = False
            ToolStripStatusLabel1.Text = "Your radio has been swapped to " & Radio.Text & "! Launch Loader to load it to your phone."
            MsgBox("Your radio has been swapped to " & Radio.Text & "! Launch Loader to load it to your phone.")
        End If
    End Sub

    ''' <summary>
    ''' Shortens the link with the chosen service, with the custom name where the service takes one;
    ''' then copies and tweets it when those boxes are ticked.
    ''' </summary>
    Private Sub URLShortenWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles URLShortenWorker.DoWork
        ' Runs on the form's thread like the other workers, so the form waits on the web request
        ' below.
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf URLShortenWorker_DoWork), sender, e) : Exit Sub
        ' The placeholder text or an empty box counts as no link.
        If UrlShrinkText.Text = "Enter your URL to shorten here..." Or UrlShrinkText.Text = "" Then
            MsgBox("Please enter the link you would like to shorten.")
        ElseIf Shortener.SelectedItem Is Nothing Then
            MsgBox("Please choose a service to shorten your link with.")
        Else
            ToolStripStatusLabel1.Text = "Shortening your link with " & Shortener.SelectedItem & "..."
            ' The chosen service name becomes the host of the request. The long link is escaped,
            ' so "a b&c" is sent as "a%20b%26c" and can't break the query string.
            Dim ShortenLink As String = "http://" & Shortener.SelectedItem & "/yourls-api.php?action=shorturl&format=simple&url=" & Uri.EscapeDataString(UrlShrinkText.Text)
            ' The custom name is added only when its box is enabled and holds something other than
            ' its placeholder, and it is escaped the same way.
            If CustomURL.Enabled And CustomURL.Text <> "Custom Name" And CustomURL.Text <> "" Then
                ShortenLink = ShortenLink & "&keyword=" & Uri.EscapeDataString(CustomURL.Text)
            End If
            ' The whole response body, trimmed of surrounding whitespace, is taken as the short
            ' link. A network or HTTP error throws out of this handler before anything is copied
            ' or tweeted.
            ShrunkUrl.Text = New Net.WebClient().DownloadString(ShortenLink).Trim()
            If Autocopy.Checked = True Then
                Clipboard.SetText(ShrunkUrl.Text)
            End If
            If AutoTweetLink.Checked = True Then
                ' Calls the tweet button's handler directly, with TweetLink as the sender, once
                ' ShrunkUrl already holds the new link.
                TweetLink_Click(TweetLink, EventArgs.Empty)
            End If
            ToolStripStatusLabel1.Text = "Your link has been shortened to " & ShrunkUrl.Text
        End If
    End Sub

    ''' <summary>
    ''' The status text is set before the check, so device text that doesn't start with four digits
    ''' leaves that text showing and calls nothing.
    ''' </summary>
    Private Sub FindLatestHybrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindLatestHybrid.Click
        ToolStripStatusLabel1.Text = "Checking for Latest " & DeviceComboBox.SelectedItem & " Hybrid..."
        ' Substring(0, 4) needs at least four characters in the device text.
        If IsNumeric(DeviceComboBox.Text.Substring(0, 4)) Then
            ' GrabLatest is passed the four-digit model number and the file name LatestHybrid.txt.
            GrabLatest(DeviceComboBox.Text.Substring(0, 4), "LatestHybrid.txt")
        End If
    End Sub

    Private Sub BBSAK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBSAK.Click
        ToolStripStatusLabel1.Text = "Launching BlackBerry Swiss Army Knife"
        ' The path is relative to a Program Files folder, and LaunchProgram resolves it.
        LaunchProgram("BBSAK\BBSAK.exe")
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    Private Sub BBDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBDM.Click
        ToolStripStatusLabel1.Text = "Launching BlackBerry Desktop Manager"
        ' If the program isn't found, nothing starts and the status text is simply reset.
        LaunchProgram("Research In Motion\BlackBerry\DesktopMgr.exe")
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    ''' <summary>
    ''' Starts the first copy of a program found in Program Files, on the drives BBMCP_Click looks
    ''' on. If none exists, nothing is launched.
    ''' </summary>
    Sub LaunchProgram(ByVal ProgramPath As String)
        ' The folders are tried in the listed order, and the first one that holds the program
        ' wins.
        For Each ProgramFiles In {"C:\Program Files (x86)\", "C:\Program Files\", "D:\Program Files (x86)\", "D:\Program Files\", "E:\Program Files\", "E:\Program Files (x86)\", "F:\Program Files\"}
            If My.Computer.FileSystem.FileExists(ProgramFiles & ProgramPath) Then
                ' Shell starts the program with its window focused and returns without waiting for
                ' it.
                Shell(ProgramFiles & ProgramPath, AppWinStyle.NormalFocus)
                Exit Sub
            End If
        Next
    End Sub
#End Region

#Region "Add Hybrid Files"

    Private Sub AddHybridFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddHybridFiles.Click

        ' The IsBusy check keeps a second click from starting the worker again while it runs.
        If AddHybridFileWorker.IsBusy <> True Then
            AddHybridFileWorker.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Adds newer OS files to the install's Java folder after a confirmation whose default button
    ''' is No. OS6Files takes priority over OS52Files. With neither ticked, both sets are added, the
    ''' 6.0 set first, so a file in both lists ends up as its 5.2 download while Backup keeps the
    ''' original.
    ''' </summary>
    Private Sub AddHybridFileWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles AddHybridFileWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf AddHybridFileWorker_DoWork), sender, e) : Exit Sub
        Dim installDir As String = My.Settings.InstallDir

        If OS6Files.Checked Then
            ' The MsgBoxStyle flags are added together: the critical icon, Yes and No buttons, and
            ' the second button (No) as the default.
            Dim result As MsgBoxResult = MsgBox("Are you sure you would like to add the 6.0 files to your OS install? Please backup your device before installing these files! A backup of the original files will be created in the Java\Backup folder.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Add 6.0 Files? (USE AT YOUR OWN RISK)")

            If result = MsgBoxResult.Yes Then
                Me.UseWaitCursor = True
                ' The empty branch means the Backup folder is created only when it is missing.
                If My.Computer.FileSystem.DirectoryExists(installDir & "\Java\Backup\") Then
                Else
                    My.Computer.FileSystem.CreateDirectory(installDir & "\Java\Backup\")
                End If

                ' The wait cursor and the success message wait until every download in the set has
                ' returned.
                DownloadOSFiles("OS6")

                MsgBox("Added OS6 Files To Your Install! Launch Loader to load to your phone.")
                ToolStripStatusLabel1.Text = "Added OS6 Files To Your Install! Launch Loader to load to your phone."
                Me.UseWaitCursor = False
            End If

        ElseIf OS52Files.Checked Then

            Dim result As MsgBoxResult = MsgBox("Are you sure you would like to add the 5.2 files to your OS install? Please backup your device before installing these files! A backup of the original files will be created in the Java\Backup folder.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Add 5.2 Files? (USE AT YOUR OWN RISK)")

            If result = MsgBoxResult.Yes Then
                Me.UseWaitCursor = True
                If My.Computer.FileSystem.DirectoryExists(installDir & "\Java\Backup\") Then
                Else
                    My.Computer.FileSystem.CreateDirectory(installDir & "\Java\Backup\")
                End If

                DownloadOSFiles("OS5")

                MsgBox("Added WelsaZa' OS 5.2 Files To Your Install! Launch Loader to load to your phone.")
                ToolStripStatusLabel1.Text = "Added WelsaZa' OS 5.2 Files To Your Install! Launch Loader to load to your phone."
                Me.UseWaitCursor = False
            End If

        Else
            Dim result As MsgBoxResult = MsgBox("Are you sure you would like to add the 5.2/6.0 files to your OS install? Please backup your device before installing these files! A backup of the original files will be created in the Java\Backup folder.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Add 5.2/6.0 Files? (USE AT YOUR OWN RISK)")

            If result = MsgBoxResult.Yes Then
                Me.UseWaitCursor = True
                If My.Computer.FileSystem.DirectoryExists(installDir & "\Java\Backup\") Then
                Else
                    My.Computer.FileSystem.CreateDirectory(installDir & "\Java\Backup\")
                End If

                DownloadOSFiles("OS6")
                DownloadOSFiles("OS5")

                MsgBox("Added OS 5.2/6.0 Files To Your Install! Launch Loader to load to your phone.")
                ToolStripStatusLabel1.Text = "Added OS 5.2/6.0 Files To Your Install! Launch Loader to load to your phone."
                Me.UseWaitCursor = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces each file named in a list box's lines. "OS6" selects OS6FileList, and any other
    ''' value selects OS52FileList. Each line is one file name inside the install's Java folder.
    ''' </summary>
    Sub DownloadOSFiles(ByVal OS As String)
        Dim installDir As String = My.Settings.InstallDir
        Dim OSFiles As String

        If OS = "OS6" Then
            For Each OSFiles In OS6FileList.Lines

                ' An existing file is backed up only when Backup doesn't already hold that name,
                ' so the first run's copy of the original survives later runs. The file is then
                ' deleted so the download writes a fresh one. A name not yet in the install is
                ' simply downloaded.
                If System.IO.File.Exists(installDir & "\Java\" & OSFiles) Then
                    If Not System.IO.File.Exists(installDir & "\Java\Backup\" & OSFiles) Then System.IO.File.Copy(installDir & "\Java\" & OSFiles, installDir & "\Java\Backup\" & OSFiles, True)
                    System.IO.File.Delete(installDir & "\Java\" & OSFiles)
                End If
                ToolStripStatusLabel1.Text = "Downloading/Adding OS6 Files To Your Install!"
                ' The download and the local file share the line's name, so a line "a.cod" fetches
                ' OS6Files/a.cod into Java\a.cod.
                My.Computer.Network.DownloadFile("https://files.example/tool/OS6Files/" & OSFiles, installDir & "\Java\" & OSFiles)

            Next
        Else
            For Each OSFiles In OS52FileList.Lines

                If System.IO.File.Exists(installDir & "\Java\" & OSFiles) Then
                    If Not System.IO.File.Exists(installDir & "\Java\Backup\" & OSFiles) Then System.IO.File.Copy(installDir & "\Java\" & OSFiles, installDir & "\Java\Backup\" & OSFiles, True)
                    System.IO.File.Delete(installDir & "\Java\" & OSFiles)
                End If
                ToolStripStatusLabel1.Text = "Downloading/Adding WelsaZa' OS 5.2 Files To Your Install!"
                My.Computer.Network.DownloadFile("https://files.example/tool/OS52Files/" & OSFiles, installDir & "\Java\" & OSFiles)

            Next

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Starts the tweet fetch unless one is already running.
    ''' </summary>
    Public Sub RefreshTweets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowTweets.Click

        'Get Latest Tweets
        If PullTweetWorker.IsBusy <> True Then
            PullTweetWorker.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the tweet box from scratch. Each ticked account is pulled in the fixed order below
    ''' and then the typed user, so tweets are grouped by account, not by time.
    ''' </summary>
    Private Sub PullTweetWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PullTweetWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf PullTweetWorker_DoWork), sender, e) : Exit Sub
        ToolStripStatusLabel1.Text = "Grabbing latest tweets..."
        TweetBox.Clear()
        Me.UseWaitCursor = True

        ' The check box names don't all match the account they pull; the account is the string
        ' given in each branch.
        If welsazatwitter.Checked Then
            PullTweets("WelsaZa")
        End If

        If BBTweaks.Checked Then
            PullTweets("BBTweaks")
        End If

        If Crackberry.Checked Then
            PullTweets("CrackBerry")
        End If

        If Driphter_Com.Checked Then
            PullTweets("Driphter_Com")
        End If

        If oblevio.Checked Then
            PullTweets("oblevio")
        End If

        If n4_bb.Checked Then
            PullTweets("N4_BB")
        End If

        If mattyg.Checked Then
            PullTweets("sellevik")
        End If

        If theiexplorers.Checked Then
            PullTweets("theiexplorers")
        End If

        ' The placeholder or an empty box means no extra user.
        If OtherUser.Text = "Other User..." Or OtherUser.Text = "" Then

        Else
            If OtherUser.Text.Contains("@") Then
                ' Every @ is removed and the cleaned name is written back to the box, so "@abc"
                ' becomes "abc" both in the request and on screen.
                OtherUser.Text = OtherUser.Text.Replace("@", "")
            End If
            PullTweets(OtherUser.Text)
        End If
        Me.UseWaitCursor = False
        ToolStripStatusLabel1.Text = WelcomeText

    End Sub

    ''' <summary>
    ''' Appends one account's tweets to TweetBox by scanning the XML timeline as plain text, line by
    ''' line, without an XML parser. It needs each text element on one line, with at least two
    ''' spaces before its opening tag.
    ''' </summary>
    Public Sub PullTweets(ByVal User As String)

        Dim Web As WebRequest = System.Net.WebRequest.Create("http://api.twitter.com/1/statuses/user_timeline/" & User & ".xml")
        Try
            ' GetResponse throws on an HTTP error status, and the Catch below takes that too.
            ' Lines appended before a failure stay in the box.
            Dim Response As WebResponse = Web.GetResponse
            Using responseReader As StreamReader = New StreamReader(Response.GetResponseStream())
                While Not responseReader.EndOfStream
                    Dim text As String = responseReader.ReadLine
                    ' For user abc, the line "  <text>Hi &amp; bye</text>" becomes "@abc: Hi &
                    ' bye". Only &amp; and &quot; are decoded; other entities stay as written.
                    If text.Contains("  <text>") Then
                        Dim ReplaceString1 As String = text.Replace("  <text>", "@" & User & ": ")
                        Dim ReplaceString2 As String = ReplaceString1.Replace("</text>", "")
                        Dim ReplaceString3 As String = ReplaceString2.Replace("&amp;", "&")
                        Dim ReplaceString4 As String = ReplaceString3.Replace("&quot;", Chr(34))
                        TweetBox.AppendText(ReplaceString4 & vbNewLine)

                    End If
                End While
            End Using

        Catch ex As Exception
            'HTML content could not be read, or there is no such user: the next user's tweets are
            'pulled.

        End Try
    End Sub

    ''' <summary>
    ''' Opens the clicked link's text with the system's default handler for it.
    ''' </summary>
    Public Sub TweetBox_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles TweetBox.LinkClicked

        Process.Start(e.LinkText)

    End Sub

    ''' <summary>
    ''' The confirmation defaults to No. Yes starts the live shrink worker only if it is idle, so a
    ''' Yes while it runs does nothing and shows no message.
    ''' </summary>
    Private Sub LiveShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiveShrink.Click

        Dim result As MsgBoxResult = MsgBox("This is a BETA feature. Are you sure you would like to Shrink the OS on the current device? Please make sure to create a back-up, just in case!", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Shrink Your OS Live? [BETA]")

        If result = MsgBoxResult.Yes Then

            If LiveShrinkWorker.IsBusy <> True Then
                ' Starts the asynchronous operation.
                LiveShrinkWorker.RunWorkerAsync()
            End If

        Else
            ToolStripStatusLabel1.Text = "You have selected not to Shrink Your OS Live."
            MsgBox("You have selected not to Shrink Your OS Live.")

        End If
    End Sub


End Class
