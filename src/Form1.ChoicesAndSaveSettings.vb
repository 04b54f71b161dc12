' Lets the user start an external loader program, copies choices from combo boxes into paired text
' boxes, and saves or loads the tool's settings file. The launcher checks a fixed list of install
' paths in order and starts the first one it finds. Each URL combo copies its selected item into
' its own text box, while every OS shrink model combo writes into the one shared Radio box. Saving
' goes through SaveSettingsToFile, which asks before replacing an existing file and then calls
' WriteSettingsFile to write the checked options as section headers and plain tokens. Loading uses
' the file in the current directory if there is one, and otherwise asks the user to pick a file.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tries a fixed list of seven full paths to the loader executable and starts only the first
    ''' one that exists. If none exist, nothing is launched and no error is shown. Either way the
    ''' status bar goes back to WelcomeText.
    ''' </summary>
    Public Sub LaunchLoader()
        ToolStripStatusLabel1.Text = "Launching Loader to update your phone. Please plug it in now."

        ' The order sets which copy wins when several are installed. For C and D the (x86) folder
        ' is checked before the plain one, for E the plain folder comes first, and F has only the
        ' plain folder.
        If My.Computer.FileSystem.FileExists("C:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            ' Shell is called without its Wait argument, so it returns as soon as the process
            ' starts. Because of that, the status text set at the top is replaced almost at once
            ' by the line below.
            Shell("C:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("C:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("C:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("D:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("D:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("D:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("D:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("E:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("E:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("E:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("E:\Program Files (x86)\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        ElseIf My.Computer.FileSystem.FileExists("F:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe") = True Then
            Shell("F:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe", AppWinStyle.NormalFocus)
        End If
        ' This runs whether or not a loader was found, so a missing loader leaves no trace in the
        ' status bar.
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    Public Sub Loader1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loader1.Click, Loader.Click, LaunchLoaderToolStripMenuItem.Click
        ' Three controls (two buttons or links and a menu item) share this handler, so all of them
        ' go through the same path search.
        LaunchLoader()
    End Sub

    'AppWorld URL changed
    Public Sub AppManager_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppManager.SelectedIndexChanged
        ' When the selection is cleared, SelectedItem is Nothing and the empty branch leaves the
        ' text box holding its last URL rather than blanking it. The same pattern repeats in each
        ' URL handler below.
        If AppManager.SelectedItem Is Nothing Then
        Else
            ' SelectedItem is typed Object, so this assignment depends on VB's implicit conversion
            ' of the item to String.
            AppMgr.Text = AppManager.SelectedItem
        End If
    End Sub

    'Bluetooth URL changed
    Public Sub Bluetooth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bluetooth.SelectedIndexChanged
        If Bluetooth.SelectedItem Is Nothing Then
        Else
            BluetoothText.Text = Bluetooth.SelectedItem
        End If
    End Sub

    'Camera URL changed
    Public Sub Camera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Camera.SelectedIndexChanged
        If Camera.SelectedItem Is Nothing Then
        Else
            CameraText.Text = Camera.SelectedItem
        End If
    End Sub

    'Fonts URL changed
    Public Sub Fonts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fonts.SelectedIndexChanged
        If Fonts.SelectedItem Is Nothing Then
        Else
            FontText.Text = Fonts.SelectedItem
        End If
    End Sub

    'GPS URL changed
    Public Sub GPS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPS.SelectedIndexChanged
        If GPS.SelectedItem Is Nothing Then
        Else
            GPSText.Text = GPS.SelectedItem
        End If
    End Sub

    'VideoCamera URL changed
    Public Sub VideoCamera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoCamera.SelectedIndexChanged
        If VideoCamera.SelectedItem Is Nothing Then
        Else
            VideoRecorderText.Text = VideoCamera.SelectedItem
        End If
    End Sub

    'Keyboard URL changed
    Public Sub Keyboard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keyboard.SelectedIndexChanged
        If Keyboard.SelectedItem Is Nothing Then
        Else
            KeyboardText.Text = Keyboard.SelectedItem
        End If
    End Sub

    'ProcessLauncher URL changed
    Public Sub PLauncher_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PLauncher.SelectedIndexChanged
        If PLauncher.SelectedItem Is Nothing Then
        Else
            ProcessLauncher.Text = PLauncher.SelectedItem
        End If
    End Sub

    'Plazmic URL changed
    Public Sub Plazmic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Plazmic.SelectedIndexChanged
        If Plazmic.SelectedItem Is Nothing Then
        Else
            PlazmicText.Text = Plazmic.SelectedItem
        End If
    End Sub

    'Browser URL changed
    Public Sub Browser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browser.SelectedIndexChanged
        If Browser.SelectedItem Is Nothing Then
        Else
            BrowserTxt.Text = Browser.SelectedItem
        End If
    End Sub

    'Media URL changed
    Public Sub Media_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Media.SelectedIndexChanged
        If Media.SelectedItem Is Nothing Then
        Else
            MediaTxt.Text = Media.SelectedItem
        End If
    End Sub

    'OS Shrink - 8900 selected
    Public Sub ComboBox8900_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8900.SelectedIndexChanged
        ' Every model combo below writes into the same Radio box, so whichever combo changed last
        ' sets its value. Unlike the URL handlers there is no Nothing check, so a cleared
        ' selection passes Nothing straight to Radio.Text.
        Radio.Text = ComboBox8900.SelectedItem
    End Sub

    'OS Shrink - 9700 selected
    Public Sub ComboBox9700_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9700.SelectedIndexChanged
        ' Same shared target as the 8900 handler: picking a 9700 entry overwrites any value
        ' another model combo put there.
        Radio.Text = ComboBox9700.SelectedItem
    End Sub

    'OS Shrink - 8330 selected
    Public Sub ComboBox8330_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8330.SelectedIndexChanged
        Radio.Text = ComboBox8330.SelectedItem
    End Sub

    'OS Shrink - 9520 selected
    Public Sub ComboBox9520_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9520.SelectedIndexChanged
        Radio.Text = ComboBox9520.SelectedItem
    End Sub

    'OS Shrink - 9550 selected
    Public Sub ComboBox9550_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9550.SelectedIndexChanged
        Radio.Text = ComboBox9550.SelectedItem
    End Sub

    'OS Shrink - 9500 selected
    Public Sub ComboBox9500_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9500.SelectedIndexChanged
        Radio.Text = ComboBox9500.SelectedItem
    End Sub

    'OS Shrink - 9530 selected
    Public Sub ComboBox9530_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9530.SelectedIndexChanged
        Radio.Text = ComboBox9530.SelectedItem
    End Sub

    'OS Shrink - 9000 (Bold) selected
    Public Sub ComboBox9000_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9000.SelectedIndexChanged
        Radio.Text = ComboBox9000.SelectedItem
    End Sub

    'OS Shrink - 9630 (Tour) selected
    Public Sub ComboBox9630_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9630.SelectedIndexChanged
        Radio.Text = ComboBox9630.SelectedItem
    End Sub

    'OS Shrink - 8520 (Gemini) selected
    Public Sub ComboBox8520_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8520.SelectedIndexChanged
        ' The last of the model combos. All of them follow the same one-line pattern, so adding a
        ' model means adding a handler that writes to Radio.
        Radio.Text = ComboBox8520.SelectedItem
    End Sub

    'Let's save the tool settings to a file called BBHToolSettings.ini file in the current directory of the BBH Tool
    Public Sub SaveSettingsToFile()
        ' The path is built from the process's current directory, not from the executable's
        ' folder. Anything that changes the current directory also changes where the file is
        ' looked for and written.
        If System.IO.File.Exists(My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini") Then
            Dim SaveText, SaveTitle As String
            Dim SaveStyle As MsgBoxStyle
            Dim SaveResult As MsgBoxResult
            SaveText = "BBHToolSettings.ini already exists, would you like to overwrite?"
            SaveTitle = "Overwrite BBHToolSettings.ini?"
            ' DefaultButton2 makes No the default, so pressing Enter keeps the existing file.
            ' Critical only picks the icon.
            SaveStyle = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            SaveResult = MsgBox(SaveText, SaveStyle, SaveTitle)
            ' Any answer other than Yes, including closing the box, keeps the old file and writes
            ' nothing.
            If SaveResult = MsgBoxResult.Yes Then
                'Yes, delete and create another.
                System.IO.File.Delete(My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini")
                ' The file was deleted just before this call on purpose. WriteSettingsFile opens
                ' the file in append mode, so without the delete the new settings would be added
                ' after the old ones in the same file.
                WriteSettingsFile()
                ' The confirmation box and the "overwritten" status appear only on this overwrite
                ' path. A first-time save in the Else branch below shows neither.
                MsgBox("BBH Tool settings have been saved to " & My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini")
                ToolStripStatusLabel1.Text = "BBHToolSettings.ini overwritten."
            Else
                ToolStripStatusLabel1.Text = "BBHToolSettings.ini has not be saved."
            End If
        Else
            ' There is no existing file here, so the append-mode writer creates a new one. This
            ' path gives no message and leaves the status bar unchanged.
            WriteSettingsFile()
        End If
    End Sub

    ''' <summary>
    ''' Writes a header line, then one section per group of options. Each section starts with a
    ''' bracketed title and lists one token per checked box, in the fixed order below; unchecked
    ''' boxes write nothing, so a missing token means off. For example, with only AppWorld and
    ''' Backup checked, the Applications part is "[Applications]", "AppWorld", "Backup", then a
    ''' blank line. The opening is append mode (True), so callers must delete an existing file first
    ''' or the output piles onto it.
    ''' </summary>
    Public Sub WriteSettingsFile()
        'Create the file and write the settings to it.
        Dim oWrite As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter( _
                               My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini", True)
        ' The header embeds the version from My.Settings, so files saved by different versions
        ' differ in their first line.
        oWrite.WriteLine("[AlviVex v" & My.Settings.VersionNumber & " Settings - BBHToolSettings.ini]")
        oWrite.WriteLine("")
        ' This marker line has a dash-wrapped title, not a bracketed section of its own; the
        ' bracketed sections follow it.
        oWrite.WriteLine("-[Shrink Settings]-")

        'Now we will take time to write out the shrink settings, if they are checked!
        oWrite.WriteLine("[Applications]")
        ' Most tokens match their control names exactly. The few that differ are noted where they
        ' occur, since the written spelling is what ends up in saved files.
        If AppWorld.Checked = True Then
            oWrite.WriteLine("AppWorld")
        End If
        If AppCenter.Checked = True Then
            oWrite.WriteLine("AppCenter")
        End If
        If ATTHotSpot.Checked = True Then
            oWrite.WriteLine("ATTHotSpot")
        End If
        If Backup.Checked = True Then
            oWrite.WriteLine("Backup")
        End If
        If BBMaps.Checked = True Then
            oWrite.WriteLine("BBMaps")
        End If
        If CityID.Checked = True Then
            oWrite.WriteLine("CityID")
        End If
        If RemoveDocsToGo.Checked = True Then
            oWrite.WriteLine("RemoveDocsToGo")
        End If
        If SheetToGo.Checked = True Then
            oWrite.WriteLine("SheetToGo")
        End If
        If SlideshowsToGo.Checked = True Then
            oWrite.WriteLine("SlideshowsToGo")
        End If
        If WordToGo.Checked = True Then
            oWrite.WriteLine("WordToGo")
        End If
        If DoDCerts.Checked = True Then
            oWrite.WriteLine("DoDCerts")
        End If
        If EventLog.Checked = True Then
            oWrite.WriteLine("EventLog")
        End If
        If HelpFiles.Checked = True Then
            oWrite.WriteLine("HelpFiles")
        End If
        If ITPolicyViewer.Checked = True Then
            oWrite.WriteLine("ITPolicyViewer")
        End If
        If LunarCalendar.Checked = True Then
            oWrite.WriteLine("LunarCalendar")
        End If
        If MemoPad.Checked = True Then
            oWrite.WriteLine("MemoPad")
        End If
        If Movitalk.Checked = True Then
            oWrite.WriteLine("Movitalk")
        End If
        If MusicCN.Checked = True Then
            oWrite.WriteLine("MusicCN")
        End If
        If MyFaves.Checked = True Then
            oWrite.WriteLine("MyFaves")
        End If
        If OTAUpgrade.Checked = True Then
            oWrite.WriteLine("OTAUpgrade")
        End If
        If PassApps.Checked = True Then
            oWrite.WriteLine("PassApps")
        End If
        If Podcasts.Checked = True Then
            ' The control is Podcasts but the token is written as "PodCasts". Changing the
            ' spelling would change what saved files contain.
            oWrite.WriteLine("PodCasts")
        End If
        If SetupWiz.Checked = True Then
            oWrite.WriteLine("SetupWiz")
        End If
        If SimCard.Checked = True Then
            oWrite.WriteLine("SimCard")
        End If
        If Slacker.Checked = True Then
            oWrite.WriteLine("Slacker")
        End If
        If Stock.Checked = True Then
            oWrite.WriteLine("Stock")
        End If
        If SMime.Checked = True Then
            oWrite.WriteLine("SMime")
        End If
        If MobileBackup.Checked = True Then
            oWrite.WriteLine("MobileBackup")
        End If
        If Tasks.Checked = True Then
            oWrite.WriteLine("Tasks")
        End If
        If TeleNav.Checked = True Then
            ' The control is TeleNav but the token is written as "Telenav".
            oWrite.WriteLine("Telenav")
        End If
        If TTY.Checked = True Then
            oWrite.WriteLine("TTY")
        End If
        If SuretypeT12.Checked = True Then
            ' The control is SuretypeT12 but the token is written as "SureType12".
            oWrite.WriteLine("SureType12")
        End If
        If VcastMusic.Checked = True Then
            oWrite.WriteLine("VcastMusic")
        End If
        If Vcast.Checked = True Then
            oWrite.WriteLine("Vcast")
        End If
        If VZWPTT.Checked = True Then
            oWrite.WriteLine("VZWPTT")
        End If
        If VVM.Checked = True Then
            oWrite.WriteLine("VVM")
        End If
        If Vodafone.Checked = True Then
            oWrite.WriteLine("Vodafone")
        End If
        If VNR.Checked = True Then
            oWrite.WriteLine("VNR")
        End If
        If VAD.Checked = True Then
            oWrite.WriteLine("VAD")
        End If
        If VZNav.Checked = True Then
            oWrite.WriteLine("VZNav")
        End If
        If YouTube.Checked = True Then
            oWrite.WriteLine("YouTube")
        End If
        ' A blank line separates each section from the next one. The same pattern is used before
        ' every following header.
        oWrite.WriteLine("")
        oWrite.WriteLine("[Defaults]")
        If Backgrounds.Checked = True Then
            oWrite.WriteLine("Backgrounds")
        End If
        If Music.Checked = True Then
            oWrite.WriteLine("Music")
        End If
        If Ringtones.Checked = True Then
            oWrite.WriteLine("Ringtones")
        End If
        If Themes.Checked = True Then
            oWrite.WriteLine("Themes")
        End If
        If Videos.Checked = True Then
            oWrite.WriteLine("Videos")
        End If
        oWrite.WriteLine("")
        oWrite.WriteLine("[Languages]")
        ' This is written as an ordinary token in the Languages section, next to the individual
        ' language names, even though it is a separate option from them.
        If RemoveLangs.Checked = True Then
            oWrite.WriteLine("RemoveLangs")
        End If
        If Afrikaans.Checked = True Then
            oWrite.WriteLine("Afrikaans")
        End If
        If Arabic.Checked = True Then
            oWrite.WriteLine("Arabic")
        End If
        If Catalan.Checked = True Then
            oWrite.WriteLine("Catalan")
        End If
        If Chinese.Checked = True Then
            oWrite.WriteLine("Chinese")
        End If
        If Czech.Checked = True Then
            oWrite.WriteLine("Czech")
        End If
        If Danish.Checked = True Then
            oWrite.WriteLine("Danish")
        End If
        If Dutch.Checked = True Then
            oWrite.WriteLine("Dutch")
        End If
        If French.Checked = True Then
            oWrite.WriteLine("French")
        End If
        If Galician.Checked = True Then
            oWrite.WriteLine("Galician")
        End If
        If German.Checked = True Then
            oWrite.WriteLine("German")
        End If
        If Greek.Checked = True Then
            oWrite.WriteLine("Greek")
        End If
        If Hebrew.Checked = True Then
            oWrite.WriteLine("Hebrew")
        End If
        If Hindi.Checked = True Then
            oWrite.WriteLine("Hindi")
        End If
        If Hungarian.Checked = True Then
            oWrite.WriteLine("Hungarian")
        End If
        If Indonesian.Checked = True Then
            oWrite.WriteLine("Indonesian")
        End If
        If Italian.Checked = True Then
            oWrite.WriteLine("Italian")
        End If
        If Japanese.Checked = True Then
            oWrite.WriteLine("Japanese")
        End If
        If Korean.Checked = True Then
            oWrite.WriteLine("Korean")
        End If
        If Norwegian.Checked = True Then
            oWrite.WriteLine("Norwegian")
        End If
        If Polish.Checked = True Then
            oWrite.WriteLine("Polish")
        End If
        If Portuguese.Checked = True Then
            oWrite.WriteLine("Portuguese")
        End If
        If Romanian.Checked = True Then
            oWrite.WriteLine("Romanian")
        End If
        If Russian.Checked = True Then
            oWrite.WriteLine("Russian")
        End If
        If Spanish.Checked = True Then
            oWrite.WriteLine("Spanish")
        End If
        If Swedish.Checked = True Then
            oWrite.WriteLine("Swedish")
        End If
        If Thai.Checked = True Then
            oWrite.WriteLine("Thai")
        End If
        If Turkish.Checked = True Then
            oWrite.WriteLine("Turkish")
        End If
        If UKEnglish.Checked = True Then
            oWrite.WriteLine("UKEnglish")
        End If
        If Vietnamese.Checked = True Then
            oWrite.WriteLine("Vietnamese")
        End If
        ' Financial, Legal and Medical are written into the Languages section after the language
        ' names, so they are read as part of that section.
        If Financial.Checked = True Then
            oWrite.WriteLine("Financial")
        End If
        If Legal.Checked = True Then
            oWrite.WriteLine("Legal")
        End If
        If Medical.Checked = True Then
            oWrite.WriteLine("Medical")
        End If
        oWrite.WriteLine("")
        oWrite.WriteLine("[IM/Social]")
        If AIM.Checked = True Then
            oWrite.WriteLine("AIM")
        End If
        If BBM.Checked = True Then
            oWrite.WriteLine("BBM")
        End If
        If Facebook.Checked = True Then
            oWrite.WriteLine("Facebook")
        End If
        If Feeds.Checked = True Then
            oWrite.WriteLine("Feeds")
        End If
        If Fetion.Checked = True Then
            oWrite.WriteLine("Fetion")
        End If
        If Flickr.Checked = True Then
            oWrite.WriteLine("Flickr")
        End If
        If Gmail.Checked = True Then
            oWrite.WriteLine("Gmail")
        End If
        If Google.Checked = True Then
            oWrite.WriteLine("Google")
        End If
        If ICQ.Checked = True Then
            oWrite.WriteLine("ICQ")
        End If
        If MSN.Checked = True Then
            oWrite.WriteLine("MSN")
        End If
        If MySpace.Checked = True Then
            oWrite.WriteLine("MySpace")
        End If
        If Twitter.Checked = True Then
            oWrite.WriteLine("Twitter")
        End If
        If Yahoo.Checked = True Then
            oWrite.WriteLine("Yahoo")
        End If
        oWrite.WriteLine("")
        oWrite.WriteLine("[Fonts]")
        If Arial.Checked = True Then
            oWrite.WriteLine("Arial")
        End If
        If ArabicFont.Checked = True Then
            oWrite.WriteLine("ArabicFont")
        End If
        If Courier.Checked = True Then
            oWrite.WriteLine("Courier")
        End If
        If European.Checked = True Then
            oWrite.WriteLine("European")
        End If
        If Georgia.Checked = True Then
            oWrite.WriteLine("Georgia")
        End If
        If Indic.Checked = True Then
            oWrite.WriteLine("Indic")
        End If
        If JapaneseFont.Checked = True Then
            ' The token "Japanese Fonts" contains a space, unlike every other token. It is also
            ' distinct from the "Japanese" token written in the Languages section.
            oWrite.WriteLine("Japanese Fonts")
        End If
        If Misc.Checked = True Then
            oWrite.WriteLine("Misc")
        End If
        If Tahoma.Checked = True Then
            oWrite.WriteLine("Tahoma")
        End If
        If Times.Checked = True Then
            oWrite.WriteLine("Times")
        End If
        If Trebuchet.Checked = True Then
            oWrite.WriteLine("Trebuchet")
        End If
        If Verdana.Checked = True Then
            oWrite.WriteLine("Verdana")
        End If
        oWrite.WriteLine("")
        oWrite.WriteLine("[Games]")
        If BlockBreaker.Checked = True Then
            oWrite.WriteLine("BlockBreaker")
        End If
        If Bejeweled.Checked = True Then
            oWrite.WriteLine("Bejeweled")
        End If
        If Brickbreaker.Checked = True Then
            oWrite.WriteLine("Brickbreaker")
        End If
        If Klondike.Checked = True Then
            oWrite.WriteLine("Klondike")
        End If
        If Monoply.Checked = True Then
            ' The control name is Monoply but the token is written as "Monopoly".
            oWrite.WriteLine("Monopoly")
        End If
        If Peggle.Checked = True Then
            oWrite.WriteLine("Peggle")
        End If
        If Sudoku.Checked = True Then
            oWrite.WriteLine("Sudoku")
        End If
        If Tetris.Checked = True Then
            oWrite.WriteLine("Tetris")
        End If
        If Texas.Checked = True Then
            oWrite.WriteLine("Texas")
        End If
        If TheSims.Checked = True Then
            oWrite.WriteLine("TheSims")
        End If
        If WordMole.Checked = True Then
            oWrite.WriteLine("WordMole")
        End If
        'CREATE-A-JAD CUSTOM SETTINGS
        oWrite.WriteLine("")
        ' From this section on, options are written as key=value lines instead of bare tokens.
        oWrite.WriteLine("[Create-A-JAD]")
        oWrite.WriteLine("")
        'Create-A-JAD Directory
        If SaveTo.Text = "Browse for Save To folder..." Then
        Else
            ' The save folder is written only when the box no longer shows its placeholder prompt.
            ' A folder path is written as is, including any spaces, after the equals sign.
            oWrite.WriteLine("CAJ_SaveFolder=" & SaveTo.Text)
        End If
        'Move Files to Folder
        If MoveToDir.Checked = True Then
            ' Check boxes here write "=1" only when checked. Unchecked options write no line at
            ' all, not "=0".
            oWrite.WriteLine("CAJ_MoveFiles=1")
        End If
        'Upload Files
        If UploadIt.Checked = True Then
            oWrite.WriteLine("CAJ_Upload=1")
        End If
        'SEND YOUR BROADCAST!
        If TweetOTA.Checked = True Then
            oWrite.WriteLine("CAJ_TweetIt=1")
        End If
        'ZIP OTA FILES
        If ZipIt.Checked = True Then
            oWrite.WriteLine("CAJ_ZipIt=1")
        End If

        'OTA DOWNLOADER - SAVE TO DIRECTORY
        oWrite.WriteLine("")
        oWrite.WriteLine("[OTA Downloader]")
        ' Uses the same placeholder test as the Create-A-JAD folder: the prompt text means no
        ' folder was chosen, so no key is written.
        If OTASaveTo.Text = "Browse for Save To folder..." Then
        Else
            oWrite.WriteLine("OTA_SaveFolder=" & OTASaveTo.Text)
        End If
        'Convert to ALX
        If Convert2Alx.Checked = True Then
            oWrite.WriteLine("OTA_ConvertToALX=1")
        End If

        'BUILD-A-HYBRID OFFLINE MODE
        oWrite.WriteLine("")
        oWrite.WriteLine("[Build-A-Hybrid]")
        ' Offline mode is the only option in this section. When it is off, the section header is
        ' still written but has no entries.
        If OfflineMode.Checked = True Then
            oWrite.WriteLine("OfflineMode=1")
        End If

        'START TAB
        oWrite.WriteLine("")
        oWrite.WriteLine("[Other]")
        ' Each start-tab menu item is tested on its own. If more than one were checked, each would
        ' add its own StartTab line in this order.
        If ShrinkAOSToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=Shrink")
        End If
        If CreateAJADToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=CAJ")
        End If
        If OTADownloaderToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=OTA")
        End If
        If BuildAHybridToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=BAH")
        End If
        If PhoneToolsToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=Tools")
        End If
        If OtherToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("StartTab=Other")
        End If
        ' The remaining menu toggles use the same rule: a key=1 line when checked and nothing
        ' otherwise.
        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("AlwaysOnTop=1")
        End If
        If AutoTweetToolStripMenuItem1.Checked = True Then
            oWrite.WriteLine("AutoTweetShrink=1")
        End If
        If LaunchLoaderAfterShrinkToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("LaunchLoader=1")
        End If
        If SaveSettingsOnShrinkToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("SaveOnShrink=1")
        End If
        If ShowAdvancedShrinkOptionsToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("ShowAdvanced=1")
        End If
        'SKINS
        If BlackWhiteToolStripMenuItem.Checked = True Then
            ' The ElseIf chain writes at most one Skin line, with precedence Black/Gray, then
            ' Black/Pink, then Default. If none is checked, no Skin line is written. The
            ' BlackWhite menu item is saved as "Black/Gray".
            oWrite.WriteLine("Skin=Black/Gray")
        ElseIf BlackPinkToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("Skin=Black/Pink")
        ElseIf DefaultToolStripMenuItem.Checked = True Then
            oWrite.WriteLine("Skin=Default")
        End If
        'URL SHORTENER OPTIONS
        If Shortener.SelectedItem = "" Then
        Else
            ' With no selection, SelectedItem is Nothing, which VB's comparison treats as equal to
            ' the empty string. Either case therefore skips this line, so the key appears only
            ' when a service was actually chosen.
            oWrite.WriteLine("ShortenService=" & Shortener.SelectedItem)
        End If

        If Autocopy.Checked = True Then
            oWrite.WriteLine("CopyURLToClipboard=1")
        End If
        If AutoTweetLink.Checked = True Then
            oWrite.WriteLine("TweetURL=1")
        End If

        ' Closing flushes the buffered lines to disk. Until this call the file may be incomplete.
        oWrite.Close()
    End Sub

    Public Sub SaveShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveShrink.Click, SaveAllSettingsToolStripMenuItem.Click
        ' A button and a menu item share this path, so both use the same overwrite prompt.
        SaveSettingsToFile()
    End Sub

    Public Sub LoadShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadShrink.Click, LoadAllSettingsToolStripMenuItem.Click
        ' If the settings file exists in the current directory, it is loaded straight away with no
        ' dialog. The user is asked to browse only when that file is missing.
        If System.IO.File.Exists(My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini") Then
            LoadSettings(My.Computer.FileSystem.CurrentDirectory & "\BBHToolSettings.ini")
        Else
            BrowseSettings()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a settings file and loads it; Cancel loads nothing.
    ''' </summary>
    Public Sub BrowseSettings()
        ToolStripStatusLabel1.Text = "Browsing... (Select your BBHToolSettings.ini)"
        ' The filter allows only .ini files. FilterIndex is 1-based, so 1 selects that one entry.
        OpenFileDialog1.Filter = "Settings Files (*.ini)|*.ini"
        OpenFileDialog1.FilterIndex = 1
        ' Clearing the name stops a file picked on an earlier browse from appearing pre-filled in
        ' the dialog.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = False
        ' Only an OK result loads anything. The chosen full path is passed on, so the file can
        ' come from any folder, not just the current directory.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadSettings(OpenFileDialog1.FileName)
        Else
            ToolStripStatusLabel1.Text = "No settings file was chosen."
        End If
    End Sub

End Class
