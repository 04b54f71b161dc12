Imports System.ComponentModel
Imports System.IO

Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a hybrid Java folder. After an optional overwrite prompt it backs up the install's
    ''' Java folder. Then, for each component box with a selection, it either copies matching files
    ''' from the local loader folder (offline) or downloads again each named file that is already
    ''' installed (online). The progress bar advances once per online component. Every step reads or
    ''' writes form controls, which is why the body is sent back to the form's thread below.
    ''' </summary>
    Sub BaHWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BaHWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf BaHWorker_DoWork), sender, e) : Exit Sub
        ' InputDir is the install folder from settings. All component paths below add \Java\ to
        ' it, so only the Java subfolder is changed.
        Dim InputDir As String = My.Settings.InstallDir

        BaHProgressBar.Minimum = 0
        ' Eleven is one for the starting value plus one step for each of the ten component groups
        ' below. A run with every group selected online ends exactly at Maximum: Value 1, then ten
        ' PerformStep calls, gives 11.
        BaHProgressBar.Maximum = 11
        ' Starting at 1 means the bar already shows some progress before any component is handled.
        BaHProgressBar.Value = 1
        ' PerformStep adds this amount each time, and ProgressBar clamps a step past Maximum to
        ' 11.
        BaHProgressBar.Step = 1

        ' With no backup yet the build goes ahead; an existing one is only overwritten when the user says so.
        Dim Result As MsgBoxResult = MsgBoxResult.Yes
        ' Only the folder's existence is tested. Any JavaBackup folder left by an earlier build
        ' raises the prompt, whatever it holds.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.InstallDir + "JavaBackup\") = True Then
            Dim ExistsMessage As String = "There is currently already a back up of your Java folder at " + My.Settings.InstallDir + "JavaBackup\" + " - Would you like to continue anyways?"
            Dim Style As MsgBoxStyle
            Dim Title As String

            ' vbDefaultButton2 below makes No the default, so pressing Enter skips the build.
            Title = "Warning - Another Backup Exists!"   ' Define title.
            ' Define buttons.
            Style = vbYesNo + vbCritical + vbDefaultButton2
            ' Display message.
            Result = MsgBox(ExistsMessage, Style, Title)
        End If

            ' Yes comes either from the user or from the default set above when no backup folder
            ' exists. No goes straight to the status message near the end.
            If Result = MsgBoxResult.Yes Then
                ' All of this runs on the form's thread, so the label may not repaint until a
                ' message box or the end of the handler lets the form process messages.
                ToolStripStatusLabel1.Text = "Building your Hybrid..."

                ' The whole Java folder is copied with overwrite on, so after a Yes, files in an
                ' existing backup are replaced by the current ones. This runs before any component
                ' is touched, so the backup holds the state from before this build.
                My.Computer.FileSystem.CopyDirectory(My.Settings.InstallDir + "\Java\", My.Settings.InstallDir + "\JavaBackup\", True)

                ' An empty branch means no selection: the component is left as it is and no
                ' progress step is taken, which is why the bar is topped up at the end. Every
                ' group below follows this shape.
                If AppManager.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' Offline, BuildAHybrid first saves the install's matching files to
                    ' Java\Backup. It then copies every Java file matching the wildcard from the
                    ' loader folder named by the selected item.
                    BuildAHybrid("net_rim_app_manager*", AppManager)
                Else
                    ' Online, a file is replaced only if it already exists in the install's Java
                    ' folder. The selected item names the remote OS folder that holds a file of
                    ' the same name.
                    If File.Exists(InputDir + "\Java\net_rim_app_manager.cod") Then
                        ' The delete comes first because DownloadFile without an overwrite
                        ' argument refuses to write over an existing file and throws. If the
                        ' download then fails, the file is gone from Java until it is restored
                        ' from JavaBackup.
                        File.Delete(InputDir + "\Java\net_rim_app_manager.cod")
                        ' The message takes the component name from AppMgrBox's text and the OS
                        ' from the selected item, so the user sees which version is being fetched.
                        ToolStripStatusLabel1.Text = "Downloading " + AppMgrBox.Text + " from OS " & AppManager.SelectedItem & " for your Hybrid..."
                        ' DownloadFile blocks until the file is written, so the next check starts
                        ' only after this download finishes.
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & AppManager.SelectedItem & "/net_rim_app_manager.cod", InputDir + "\Java\net_rim_app_manager.cod")
                    Else
                        ' A missing file is reported and skipped. The rest of the group and its
                        ' progress step still run.
                        ToolStripStatusLabel1.Text = "No net_rim_app_manager.cod exists. Make sure you have selected the right OS folder."
                        ' The message box is modal and halts the build until dismissed. A wrong OS
                        ' folder can therefore bring up one box per missing file in a group.
                        MsgBox("No net_rim_app_manager.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' Each file in a group is checked on its own, so one missing file does not
                    ' stop the others from being replaced.
                    If File.Exists(InputDir + "\Java\net_rim_app_manager_console.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_app_manager_console.cod")
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & AppManager.SelectedItem & "/net_rim_app_manager_console.cod", InputDir + "\Java\net_rim_app_manager_console.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_app_manager_console.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_app_manager_console.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' The step is taken once per group, however many of its files were actually
                    ' replaced, and only on the online path.
                    BaHProgressBar.PerformStep()
                End If

                ' Each group reads its own combo box, so one build can combine components from
                ' different OS versions.
                If Bluetooth.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' The wildcard sits on both sides, so offline copies any Java file with
                    ' bluetooth anywhere in its name, while the online branch replaces only
                    ' net_rim_bluetooth.cod.
                    BuildAHybrid("*bluetooth*", Bluetooth)
                Else
                    ' Online never adds a component: a file that is not already installed is only
                    ' reported, never downloaded.
                    If File.Exists(InputDir + "\Java\net_rim_bluetooth.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bluetooth.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + BTBox.Text + " from OS " & Bluetooth.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Bluetooth.SelectedItem & "/net_rim_bluetooth.cod", InputDir + "\Java\net_rim_bluetooth.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bluetooth.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bluetooth.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If Camera.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' Offline copies every file starting with net_rim_bb_camera, whereas online
                    ' handles just the one file below.
                    BuildAHybrid("net_rim_bb_camera*", Camera)
                Else
                    If File.Exists(InputDir + "\Java\net_rim_bb_camera.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_camera.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + CamBox.Text + " from OS " & Camera.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Camera.SelectedItem & "/net_rim_bb_camera.cod", InputDir + "\Java\net_rim_bb_camera.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_camera.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_camera.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If Fonts.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' The offline pattern takes every file starting with net_rim_font, a wider set
                    ' than the three files named in the online branch.
                    BuildAHybrid("net_rim_font*", Fonts)
                Else
                    ' Unlike the other checks, this one has no Else, so a missing Arabic keypad
                    ' font is skipped without any message.
                    If File.Exists(InputDir + "\Java\net_rim_font_arabic_keypad.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_font_arabic_keypad.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + FontsBox.Text + " from OS " & Fonts.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Fonts.SelectedItem & "/net_rim_font_arabic_keypad.cod", InputDir + "\Java\net_rim_font_arabic_keypad.cod")
                    End If

                    ' This check and the next one run even when the Arabic file was missing. The
                    ' downloading message is set only inside the Arabic branch, so without that
                    ' file the Fonts downloads never show it.
                    If File.Exists(InputDir + "\Java\net_rim_font_european_sff.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_font_european_sff.cod")
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Fonts.SelectedItem & "/net_rim_font_european_sff.cod", InputDir + "\Java\net_rim_font_european_sff.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_font_european_sff.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_font_european_sff.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_font_latin_truetype.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_font_latin_truetype.cod")
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Fonts.SelectedItem & "/net_rim_font_latin_truetype.cod", InputDir + "\Java\net_rim_font_latin_truetype.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_font_latin_truetype.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_font_latin_truetype.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If GPS.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' GPS covers two file families, so BuildAHybrid runs once per pattern. Each
                    ' call does its own backup and copy for its pattern only.
                    BuildAHybrid("net_rim_bb_gps_ee*", GPS)
                    BuildAHybrid("net_rim_bb_gas*", GPS)
                Else
                    If File.Exists(InputDir + "\Java\net_rim_bb_gps_ee.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_gps_ee.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + GPSBox.Text + " from OS " & GPS.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & GPS.SelectedItem & "/net_rim_bb_gps_ee.cod", InputDir + "\Java\net_rim_bb_gps_ee.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_gps_ee.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_gps_ee.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' No status text is set here, so this download runs under the message set for
                    ' net_rim_bb_gps_ee.cod, or under an earlier group's text if that file was
                    ' missing.
                    If File.Exists(InputDir + "\Java\net_rim_bb_gas.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_gas.cod")
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & GPS.SelectedItem & "/net_rim_bb_gas.cod", InputDir + "\Java\net_rim_bb_gas.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_gas.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_gas.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If Media.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' Together the two patterns cover files starting with net_rim_bb_media or
                    ' net_rim_media. net_rim_plazmic_mediaengine.cod, which the online branch
                    ' replaces in this group, matches neither.
                    BuildAHybrid("net_rim_bb_media*", Media)
                    BuildAHybrid("net_rim_media*", Media)
                Else
                    ' Each Media download sets the same status text again, so the label shows no
                    ' per-file change while this group runs.
                    If File.Exists(InputDir + "\Java\net_rim_bb_medialibrary.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_medialibrary.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_bb_medialibrary.cod", InputDir + "\Java\net_rim_bb_medialibrary.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_medialibrary.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_medialibrary.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_bb_media_plugin.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_media_plugin.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_bb_media_plugin.cod", InputDir + "\Java\net_rim_bb_media_plugin.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_media_plugin.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_media_plugin.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_media_actions.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_media_actions.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_media_actions.cod", InputDir + "\Java\net_rim_media_actions.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_media_actions.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_media_actions.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_media_actions_daemon.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_media_actions_daemon.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_media_actions_daemon.cod", InputDir + "\Java\net_rim_media_actions_daemon.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_media_actions_daemon.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_media_actions_daemon.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_bb_medialibraryplayer.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_medialibraryplayer.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_bb_medialibraryplayer.cod", InputDir + "\Java\net_rim_bb_medialibraryplayer.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_medialibraryplayer.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_medialibraryplayer.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_bb_mediaapp_launcher_app.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_mediaapp_launcher_app.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_bb_mediaapp_launcher_app.cod", InputDir + "\Java\net_rim_bb_mediaapp_launcher_app.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_mediaapp_launcher_app.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_mediaapp_launcher_app.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_bb_mediacontenthandler.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_mediacontenthandler.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_bb_mediacontenthandler.cod", InputDir + "\Java\net_rim_bb_mediacontenthandler.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_mediacontenthandler.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_mediacontenthandler.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' Offline, this file and both media_actions files are covered by the
                    ' net_rim_media* pattern rather than net_rim_bb_media*.
                    If File.Exists(InputDir + "\Java\net_rim_media.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_media.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_media.cod", InputDir + "\Java\net_rim_media.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_media.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_media.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_media_api.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_media_api.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_media_api.cod", InputDir + "\Java\net_rim_media_api.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_media_api.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_media_api.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' This media engine file belongs to the Media group online even though its
                    ' name starts with net_rim_plazmic.
                    If File.Exists(InputDir + "\Java\net_rim_plazmic_mediaengine.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_mediaengine.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + MediaBox.Text + " from OS " & Media.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Media.SelectedItem & "/net_rim_plazmic_mediaengine.cod", InputDir + "\Java\net_rim_plazmic_mediaengine.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_mediaengine.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_mediaengine.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    ' One step covers all ten Media files, the same as a single-file group.
                    BaHProgressBar.PerformStep()
                End If

                If Plazmic.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' This pattern also matches net_rim_plazmic_mediaengine.cod. Offline that file
                    ' therefore comes from the Plazmic selection, while online it comes from the
                    ' Media selection.
                    BuildAHybrid("net_rim_plazmic*", Plazmic)
                Else
                    ' The five files named online all start with net_rim_plazmic, so the offline
                    ' pattern can match each of them and possibly more.
                    If File.Exists(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_00.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_00.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PlazmicBox.Text + " from OS " & Plazmic.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Plazmic.SelectedItem & "/net_rim_plazmic_mediaengine_smil_00.cod", InputDir + "\Java\net_rim_plazmic_mediaengine_smil_00.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_mediaengine_smil_00.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_mediaengine_smil_00.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_format.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_format.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PlazmicBox.Text + " from OS " & Plazmic.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Plazmic.SelectedItem & "/net_rim_plazmic_mediaengine_smil_format.cod", InputDir + "\Java\net_rim_plazmic_mediaengine_smil_format.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_mediaengine_smil_format.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_mediaengine_smil_format.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_mms.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_mediaengine_smil_mms.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PlazmicBox.Text + " from OS " & Plazmic.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Plazmic.SelectedItem & "/net_rim_plazmic_mediaengine_smil_mms.cod", InputDir + "\Java\net_rim_plazmic_mediaengine_smil_mms.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_mediaengine_smil_mms.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_mediaengine_smil_mms.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_plazmic_pushactivator.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_pushactivator.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PlazmicBox.Text + " from OS " & Plazmic.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Plazmic.SelectedItem & "/net_rim_plazmic_pushactivator.cod", InputDir + "\Java\net_rim_plazmic_pushactivator.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_pushactivator.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_pushactivator.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    If File.Exists(InputDir + "\Java\net_rim_plazmic_themereader.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_plazmic_themereader.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PlazmicBox.Text + " from OS " & Plazmic.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Plazmic.SelectedItem & "/net_rim_plazmic_themereader.cod", InputDir + "\Java\net_rim_plazmic_themereader.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_plazmic_themereader.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_plazmic_themereader.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If PLauncher.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' The trailing wildcard lets offline pick up any file whose name continues
                    ' past net_rim_process_launcher, not only the one file replaced online.
                    BuildAHybrid("net_rim_process_launcher*", PLauncher)
                Else
                    If File.Exists(InputDir + "\Java\net_rim_process_launcher.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_process_launcher.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + PLBox.Text + " from OS " & PLauncher.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & PLauncher.SelectedItem & "/net_rim_process_launcher.cod", InputDir + "\Java\net_rim_process_launcher.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_process_launcher.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_process_launcher.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If VideoCamera.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' The pattern is a full file name with no wildcard, so offline copies exactly
                    ' the one file, the same file the online branch replaces.
                    BuildAHybrid("net_rim_bb_videorecorder.cod", VideoCamera)
                Else
                    If File.Exists(InputDir + "\Java\net_rim_bb_videorecorder.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_videorecorder.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + VidBox.Text + " from OS " & VideoCamera.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & VideoCamera.SelectedItem & "/net_rim_bb_videorecorder.cod", InputDir + "\Java\net_rim_bb_videorecorder.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_videorecorder.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_videorecorder.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

                If Keyboard.SelectedItem Is Nothing Then

                ElseIf OfflineMode.Checked = True Then
                    ' Also an exact file name, so both modes touch only
                    ' net_rim_bb_virtual_keyboard.cod.
                    BuildAHybrid("net_rim_bb_virtual_keyboard.cod", Keyboard)
                Else
                    If File.Exists(InputDir + "\Java\net_rim_bb_virtual_keyboard.cod") Then
                        File.Delete(InputDir + "\Java\net_rim_bb_virtual_keyboard.cod")
                        ToolStripStatusLabel1.Text = "Downloading " + KeyboardBox.Text + " from OS " & Keyboard.SelectedItem & " for your Hybrid..."
                        My.Computer.Network.DownloadFile("https://downloads.example/BBHTool/BaH/" & Keyboard.SelectedItem & "/net_rim_bb_virtual_keyboard.cod", InputDir + "\Java\net_rim_bb_virtual_keyboard.cod")
                    Else
                        ToolStripStatusLabel1.Text = "No net_rim_bb_virtual_keyboard.cod exists. Make sure you have selected the right OS folder."
                        MsgBox("No net_rim_bb_virtual_keyboard.cod exists. Make sure you have selected the right OS folder.")
                    End If

                    BaHProgressBar.PerformStep()
                End If

            ' Offline runs and unselected groups take no step, so the bar is set straight to
            ' Maximum to show the build finished. With only Camera selected online, Value is 2
            ' here and jumps to 11.
            If BaHProgressBar.Value <> 11 Then
                BaHProgressBar.Value = 11
            End If
        Else
            ' Reached only when the user answered No to the backup prompt. Nothing was backed up,
            ' copied or downloaded.
            ToolStripStatusLabel1.Text = "There is currently a back up of your Java folder at " + My.Settings.InstallDir + "JavaBackup\" + " - Please remove/rename it before you continue."
        End If

        ' Runs on both the Yes and No paths, so the BuildHybrid button is enabled again either
        ' way.
        BuildHybrid.Enabled = True
    End Sub
End Class
