Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the settings file one line at a time and maps each recognised line to a control on the
    ''' form. Most lines are bare tokens that tick a box, and the rest are "Key=Value" pairs that
    ''' fill a text box, set the shortener choice or tick a menu item. Loading only ever sets
    ''' Checked to True, so a control the file does not mention keeps whatever state it already had.
    ''' </summary>
    Sub LoadSettings(ByVal SettingsPath As String)
        ' The status text changes before the file is opened, so if reading fails it still says
        ' settings are loading.
        ToolStripStatusLabel1.Text = "Loading settings from file."
        Try

            ' A missing or unreadable path makes the StreamReader constructor throw, which goes
            ' straight to the Catch below without changing any control.
            Using sr As New StreamReader(SettingsPath)
                Dim line As String
                ' Read the lines from the file until the end 
                ' of the file is reached. 
                Do
                    ' At end of file ReadLine returns Nothing. Because the test sits at the bottom
                    ' of the Do loop, the body still runs once with that Nothing before the loop
                    ' stops.
                    line = sr.ReadLine()
                    ' Each token is compared exactly and case-sensitively, and the first branch
                    ' that matches wins. A line with leading or trailing spaces, or a different
                    ' case, matches nothing and is ignored.
                    If line = "AppWorld" Then
                        AppWorld.Checked = True
                    ElseIf line = "AppCenter" Then
                        AppCenter.Checked = True
                    ElseIf line = "ATTHotSpot" Then
                        ATTHotSpot.Checked = True
                    ElseIf line = "Backup" Then
                        Backup.Checked = True
                    ElseIf line = "BBMaps" Then
                        BBMaps.Checked = True
                    ElseIf line = "CityID" Then
                        CityID.Checked = True
                    ElseIf line = "DoDCerts" Then
                        DoDCerts.Checked = True
                    ElseIf line = "Backgrounds" Then
                        Backgrounds.Checked = True
                    ElseIf line = "Themes" Then
                        Themes.Checked = True
                    ElseIf line = "Music" Then
                        Music.Checked = True
                    ElseIf line = "Videos" Then
                        Videos.Checked = True
                    ElseIf line = "RemoveDocsToGo" Then
                        RemoveDocsToGo.Checked = True
                    ElseIf line = "SheetToGo" Then
                        SheetToGo.Checked = True
                    ElseIf line = "SlideshowsToGo" Then
                        SlideshowsToGo.Checked = True
                    ElseIf line = "WordToGo" Then
                        WordToGo.Checked = True
                    ElseIf line = "EventLog" Then
                        EventLog.Checked = True
                    ElseIf line = "HelpFiles" Then
                        HelpFiles.Checked = True
                    ElseIf line = "ITPolicyViewer" Then
                        ITPolicyViewer.Checked = True
                    ElseIf line = "LunarCalendar" Then
                        LunarCalendar.Checked = True
                    ElseIf line = "Movitalk" Then
                        Movitalk.Checked = True
                    ElseIf line = "MusicCN" Then
                        MusicCN.Checked = True
                    ElseIf line = "MyFaves" Then
                        MyFaves.Checked = True
                    ElseIf line = "MemoPad" Then
                        MemoPad.Checked = True
                    ElseIf line = "OTAUpgrade" Then
                        OTAUpgrade.Checked = True
                    ElseIf line = "PassApps" Then
                        PassApps.Checked = True
                    ElseIf line = "PodCasts" Then
                        ' Some file tokens differ from their control names (PodCasts/Podcasts,
                        ' SureType12/SuretypeT12, Telenav/TeleNav, Japanese Fonts/JapaneseFont,
                        ' Monopoly/Monoply). Renaming either side breaks the link between a saved
                        ' line and its control.
                        Podcasts.Checked = True
                    ElseIf line = "Ringtones" Then
                        Ringtones.Checked = True
                    ElseIf line = "SetupWiz" Then
                        SetupWiz.Checked = True
                    ElseIf line = "SimCard" Then
                        SimCard.Checked = True
                    ElseIf line = "Stock" Then
                        Stock.Checked = True
                    ElseIf line = "Slacker" Then
                        Slacker.Checked = True
                    ElseIf line = "SureType12" Then
                        SuretypeT12.Checked = True
                    ElseIf line = "SMime" Then
                        SMime.Checked = True
                    ElseIf line = "MobileBackup" Then
                        MobileBackup.Checked = True
                    ElseIf line = "Tasks" Then
                        Tasks.Checked = True
                    ElseIf line = "Telenav" Then
                        TeleNav.Checked = True
                    ElseIf line = "TTY" Then
                        TTY.Checked = True
                    ElseIf line = "VcastMusic" Then
                        VcastMusic.Checked = True
                    ElseIf line = "Vcast" Then
                        Vcast.Checked = True
                    ElseIf line = "VZWPTT" Then
                        VZWPTT.Checked = True
                    ElseIf line = "VVM" Then
                        VVM.Checked = True
                    ElseIf line = "Vodafone" Then
                        Vodafone.Checked = True
                    ElseIf line = "VNR" Then
                        VNR.Checked = True
                    ElseIf line = "VAD" Then
                        VAD.Checked = True
                    ElseIf line = "VZNav" Then
                        VZNav.Checked = True
                    ElseIf line = "YouTube" Then
                        YouTube.Checked = True
                    ElseIf line = "RemoveLangs" Then
                        RemoveLangs.Checked = True
                    ElseIf line = "Afrikaans" Then
                        Afrikaans.Checked = True
                    ElseIf line = "Arabic" Then
                        Arabic.Checked = True
                    ElseIf line = "Catalan" Then
                        Catalan.Checked = True
                    ElseIf line = "Chinese" Then
                        Chinese.Checked = True
                    ElseIf line = "Czech" Then
                        Czech.Checked = True
                    ElseIf line = "Danish" Then
                        Danish.Checked = True
                    ElseIf line = "Dutch" Then
                        Dutch.Checked = True
                    ElseIf line = "French" Then
                        French.Checked = True
                    ElseIf line = "Galician" Then
                        Galician.Checked = True
                    ElseIf line = "German" Then
                        German.Checked = True
                    ElseIf line = "Greek" Then
                        Greek.Checked = True
                    ElseIf line = "Hebrew" Then
                        Hebrew.Checked = True
                    ElseIf line = "Hindi" Then
                        Hindi.Checked = True
                    ElseIf line = "Hungarian" Then
                        Hungarian.Checked = True
                    ElseIf line = "Indonesian" Then
                        Indonesian.Checked = True
                    ElseIf line = "Italian" Then
                        Italian.Checked = True
                    ElseIf line = "Japanese" Then
                        Japanese.Checked = True
                    ElseIf line = "Korean" Then
                        Korean.Checked = True
                    ElseIf line = "Norwegian" Then
                        Norwegian.Checked = True
                    ElseIf line = "Polish" Then
                        Polish.Checked = True
                    ElseIf line = "Portuguese" Then
                        Portuguese.Checked = True
                    ElseIf line = "Romanian" Then
                        Romanian.Checked = True
                    ElseIf line = "Russian" Then
                        Russian.Checked = True
                    ElseIf line = "Spanish" Then
                        Spanish.Checked = True
                    ElseIf line = "" Then
                        ' A blank line, or the end of the file (Nothing), names no setting.
                    ElseIf line = "Swedish" Then
                        ' Swedish and the tokens after it are tested only after the blank-line
                        ' branch. That order is harmless for tokens, since a non-empty line never
                        ' equals "".
                        Swedish.Checked = True
                    ElseIf line = "Thai" Then
                        Thai.Checked = True
                    ElseIf line = "Turkish" Then
                        Turkish.Checked = True
                    ElseIf line = "UKEnglish" Then
                        UKEnglish.Checked = True
                    ElseIf line = "Vietnamese" Then
                        Vietnamese.Checked = True
                    ElseIf line = "Financial" Then
                        Financial.Checked = True
                    ElseIf line = "Legal" Then
                        Legal.Checked = True
                    ElseIf line = "Medical" Then
                        Medical.Checked = True
                    ElseIf line = "AIM" Then
                        AIM.Checked = True
                    ElseIf line = "BBM" Then
                        BBM.Checked = True
                    ElseIf line = "Facebook" Then
                        Facebook.Checked = True
                    ElseIf line = "Feeds" Then
                        Feeds.Checked = True
                    ElseIf line = "Fetion" Then
                        Fetion.Checked = True
                    ElseIf line = "Flickr" Then
                        Flickr.Checked = True
                    ElseIf line = "Gmail" Then
                        Gmail.Checked = True
                    ElseIf line = "Google" Then
                        Google.Checked = True
                    ElseIf line = "ICQ" Then
                        ICQ.Checked = True
                    ElseIf line = "MSN" Then
                        MSN.Checked = True
                    ElseIf line = "MySpace" Then
                        MySpace.Checked = True
                    ElseIf line = "Twitter" Then
                        Twitter.Checked = True
                    ElseIf line = "Yahoo" Then
                        Yahoo.Checked = True
                    ElseIf line = "Arial" Then
                        ' Font tokens come next. "Japanese Fonts" contains a space and does not
                        ' collide with the language token "Japanese", because every comparison is
                        ' an exact match.
                        Arial.Checked = True
                    ElseIf line = "ArabicFont" Then
                        ArabicFont.Checked = True
                    ElseIf line = "Courier" Then
                        Courier.Checked = True
                    ElseIf line = "European" Then
                        European.Checked = True
                    ElseIf line = "Georgia" Then
                        Georgia.Checked = True
                    ElseIf line = "Indic" Then
                        Indic.Checked = True
                    ElseIf line = "Japanese Fonts" Then
                        JapaneseFont.Checked = True
                    ElseIf line = "Misc" Then
                        Misc.Checked = True
                    ElseIf line = "Tahoma" Then
                        Tahoma.Checked = True
                    ElseIf line = "Times" Then
                        Times.Checked = True
                    ElseIf line = "Trebuchet" Then
                        Trebuchet.Checked = True
                    ElseIf line = "Verdana" Then
                        Verdana.Checked = True
                    ElseIf line = "BlockBreaker" Then
                        ' The game tokens follow the same pattern, one exact line per check box.
                        BlockBreaker.Checked = True
                    ElseIf line = "Bejeweled" Then
                        Bejeweled.Checked = True
                    ElseIf line = "Brickbreaker" Then
                        Brickbreaker.Checked = True
                    ElseIf line = "Klondike" Then
                        Klondike.Checked = True
                    ElseIf line = "Monopoly" Then
                        Monoply.Checked = True
                    ElseIf line = "Peggle" Then
                        Peggle.Checked = True
                    ElseIf line = "Sudoku" Then
                        Sudoku.Checked = True
                    ElseIf line = "Tetris" Then
                        Tetris.Checked = True
                    ElseIf line = "Texas" Then
                        Texas.Checked = True
                    ElseIf line = "TheSims" Then
                        TheSims.Checked = True
                    ElseIf line = "WordMole" Then
                        WordMole.Checked = True
                    ElseIf line.Contains("CAJ_SaveFolder") Then
                        SaveTo.Text = line.Replace("CAJ_SaveFolder=", "")
                    ElseIf line = "CAJ_MoveFiles=1" Then
                        MoveToDir.Checked = True
                    ElseIf line = "CAJ_Upload=1" Then
                        UploadIt.Checked = True
                    ElseIf line = "CAJ_TweetIt=1" Then
                        TweetOTA.Checked = True
                    ElseIf line = "CAJ_ZipIt=1" Then
                        ZipIt.Checked = True
                    ElseIf line.Contains("OTA_SaveFolder") Then
                        ' This works like CAJ_SaveFolder: "OTA_SaveFolder=D:\Apps" puts "D:\Apps"
                        ' into OTASaveTo.
                        OTASaveTo.Text = line.Replace("OTA_SaveFolder=", "")
                    ElseIf line = "OTA_ConvertToALX=1" Then
                        Convert2Alx.Checked = True
                    ElseIf line = "OfflineMode=1" Then
                        OfflineMode.Checked = True
                    ElseIf line = "AlwaysOnTop=1" Then
                        AlwaysOnTopToolStripMenuItem.Checked = True
                    ElseIf line = "AutoTweetShrink=1" Then
                        AutoTweetToolStripMenuItem1.Checked = True
                    ElseIf line = "LaunchLoader=1" Then
                        LaunchLoaderAfterShrinkToolStripMenuItem.Checked = True
                    ElseIf line = "SaveOnShrink=1" Then
                        SaveSettingsOnShrinkToolStripMenuItem.Checked = True
                    ElseIf line = "ShowAdvanced=1" Then
                        ShowAdvancedShrinkOptionsToolStripMenuItem.Checked = True
                    ElseIf line.Contains("ShortenService=") Then
                        ' The text after "ShortenService=" is assigned as the selected item of the
                        ' Shortener list, so it has to equal one of that list's entries to pick
                        ' it.
                        Shortener.SelectedItem = line.Replace("ShortenService=", "")
                    ElseIf line = "CopyURLToClipboard=1" Then
                        Autocopy.Checked = True
                    ElseIf line = "TweetURL=1" Then
                        AutoTweetLink.Checked = True
                    ElseIf line = "Skin=Default" Then
                        DefaultToolStripMenuItem.Checked = True
                    ElseIf line = "Skin=Black/Pink" Then
                        BlackPinkToolStripMenuItem.Checked = True
                    ElseIf line = "Skin=Black/Gray" Then
                        BlackWhiteToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=Shrink" Then
                        ShrinkAOSToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=CAJ" Then
                        CreateAJADToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=OTA" Then
                        OTADownloaderToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=BAH" Then
                        BuildAHybridToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=Tools" Then
                        PhoneToolsToolStripMenuItem.Checked = True
                    ElseIf line = "StartTab=Other" Then
                        OtherToolStripMenuItem.Checked = True
                    End If
                Loop While line IsNot Nothing
                sr.Close()
            End Using
            ' This is reached only when every line was read without an exception.
            ToolStripStatusLabel1.Text = "Shrink settings have been loaded."
            MsgBox("Shrink settings have been loaded.")
        Catch E As Exception
            ' Any exception, whether from opening, reading or setting a control, lands here.
            ' Checks already applied before the failure stay applied, and the message shows a
            ' fixed file name rather than SettingsPath.
            MsgBox("BBHToolSettings.ini could not be read")
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever ZipIt changes, both from a click and from LoadSettings. It acts only on the
    ''' change to checked and does nothing when the box is cleared.
    ''' </summary>
    Public Sub ZipIt_CheckedChanged(sender As Object, e As EventArgs) Handles ZipIt.CheckedChanged
        If ZipIt.Checked = True Then
            ' The emptiness test reads FileBox, while the paths to archive are taken from
            ' FilePathBox in the loop below.
            If FileBox.Items.Count = 0 Then
                MsgBox("No files to zip...")
            Else
                Dim FName As String
                ToolStripStatusLabel1.Text = "Zipping..."
                ' Each file gets a separate archiver run that adds it to the same archive. Every
                ' Shell call passes Wait=True, so the runs happen one after another and the form
                ' stays blocked until each finishes.
                For Each FName In FilePathBox.Items
                    Sleep(200)
                    ' Spaces are removed from the archive name, and the result is written back to
                    ' the text box. For example, "My Apps" becomes "MyApps", giving "MyApps.zip".
                    ' The check repeats on every pass but changes the text only on the first.
                    If FileText.Text.Contains(" ") Then
                        FileText.Text = FileText.Text.Replace(" ", String.Empty)
                    End If
                    ' Candidate install folders are probed in a fixed order (C: x86, C:, D: x86,
                    ' D:, E:, E: x86, F:), and the first Rar.exe found is used. The probe repeats
                    ' for every file.
                    If My.Computer.FileSystem.FileExists("C:\Program Files (x86)\WinRAR\Rar.exe") Then
                        ' "a" adds to the archive and "-ep" stores the file without its folder
                        ' path. The archive name and the file path are each wrapped in quotes, so
                        ' paths that contain spaces survive as single arguments.
                        Shell("""C:\Program Files (x86)\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("C:\Program Files\WinRAR\Rar.exe") Then
                        Shell("""C:\Program Files\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("D:\Program Files (x86)\WinRAR\Rar.exe") Then
                        Shell("""D:\Program Files (x86)\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("D:\Program Files\WinRAR\Rar.exe") Then
                        Shell("""D:\Program Files\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("E:\Program Files\WinRAR\Rar.exe") Then
                        Shell("""E:\Program Files\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("E:\Program Files (x86)\WinRAR\Rar.exe") Then
                        Shell("""E:\Program Files (x86)\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    ElseIf My.Computer.FileSystem.FileExists("F:\Program Files\WinRAR\Rar.exe") Then
                        Shell("""F:\Program Files\WinRAR\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)
                    Else
                        ' Found in none of those places, Rar.exe is fetched (over https) into the install
                        ' folder, once, and run from there.
                        If Not My.Computer.FileSystem.FileExists(My.Settings.InstallDir + "\Rar.exe") Then My.Computer.Network.DownloadFile("https://www.tooldownloads.example/BBHTool/Rar.exe", My.Settings.InstallDir + "\Rar.exe")
                        ' The downloaded copy is run with the same arguments as the installed
                        ' copies, so only the executable's location differs.
                        Shell("""" + My.Settings.InstallDir + "\Rar.exe"" a -ep """ + FileText.Text + ".zip"" """ + FName + """", AppWinStyle.MinimizedNoFocus, True)

                    End If


                Next
                ' The name shown is the space-stripped name from the text box, matching the
                ' archive name the loop passed to the archiver.
                ToolStripStatusLabel1.Text = "Your " + FileText.Text + ".zip has been created!"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shortening runs on the background worker so the form stays responsive.
    ''' </summary>
    Public Sub ShrinkLink_Click(sender As Object, e As EventArgs) Handles ShrinkLink.Click
        ' BackgroundWorker.RunWorkerAsync throws InvalidOperationException if the worker is still
        ' running, so a second click during a job is simply ignored.
        If URLShortenWorker.IsBusy = True Then Return
        URLShortenWorker.RunWorkerAsync()
    End Sub

    Public Sub UrlShrinkText_Click(sender As Object, e As EventArgs) Handles UrlShrinkText.Click
        ' Clears the box only when it still shows the exact prompt text, so a URL the user already
        ' typed is never wiped by clicking into the field.
        If UrlShrinkText.Text = "Enter your URL to shorten here..." Then
            UrlShrinkText.Text = ""
        End If
    End Sub

    Public Sub CustomURLText_Click(sender As Object, e As EventArgs) Handles CustomURL.Click
        ' Works the same way as the URL box: only the exact "Custom Name" prompt is cleared, and
        ' any other text is left alone.
        If CustomURL.Text = "Custom Name" Then
            CustomURL.Text = ""
        End If
    End Sub

    Public Sub TweetLink_Click(sender As Object, e As EventArgs) Handles TweetLink.Click
        ' Both the empty text and the "Your shortened URL..." prompt mean no link has been
        ' shortened yet.
        If ShrunkUrl.Text = "" Or ShrunkUrl.Text = "Your shortened URL..." Then
            MsgBox("There is no link to tweet! Please shrink a link before trying to tweet it.")
        Else
            ' Process.Start with a web address opens it in the default browser. The shortened URL
            ' is appended as-is as the status parameter of Twitter's page.
            System.Diagnostics.Process.Start("http://www.twitter.com?status=" + ShrunkUrl.Text)
        End If
    End Sub

End Class
