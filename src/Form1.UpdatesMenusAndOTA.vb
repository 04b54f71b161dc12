' Gathers the form's menu, update-check and OTA-download handlers. The update check fetches one
' text file over HTTP, compares its whole body with the stored version setting, and offers to open
' UpdateLink when they differ. Six start-tab menu items share one rule: at most one may stay
' checked, and each handler writes the matching flags in My.Settings. The OTA section takes a link
' and a save folder, then starts OTAWorker in the background. The save folder is kept in
' My.Settings.OTADir.
Imports System.IO
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim VersionTextFilter As NumberOnlyTextbox

    ''' <summary>
    ''' Tries seven fixed install paths in order, and the first one that exists is launched. If none
    ''' exists, nothing starts and no message is shown, so only the brief status text shows that
    ''' anything happened. Shell with no style argument starts the program minimized with focus and
    ''' returns without waiting for it, so the status label goes back to WelcomeText at once.
    ''' </summary>
    Public Sub BBMCP_Click(sender As System.Object, e As System.EventArgs) Handles BBMCP.Click
        ToolStripStatusLabel1.Text = "Launching BlackBerry Master Control Program"
        If My.Computer.FileSystem.FileExists("C:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe") Then
            Shell("C:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("C:\Program Files\BlackBerry Master Control Program\mcp.exe") Then
            Shell("C:\Program Files\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("D:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe") Then
            Shell("D:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("D:\Program Files\BlackBerry Master Control Program\mcp.exe") Then
            Shell("D:\Program Files\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("E:\Program Files\BlackBerry Master Control Program\mcp.exe") Then
            Shell("E:\Program Files\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("E:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe") Then
            Shell("E:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe")
        ElseIf My.Computer.FileSystem.FileExists("F:\Program Files\BlackBerry Master Control Program\mcp.exe") Then
            Shell("F:\Program Files\BlackBerry Master Control Program\mcp.exe")
        End If
        ToolStripStatusLabel1.Text = WelcomeText
    End Sub

    ''' <summary>
    ''' Runs on the UI thread from start to end. The form cannot respond while the request waits and
    ''' while the message box is open.
    ''' </summary>
    Sub CheckForUpdates()
        ToolStripStatusLabel1.Text = "Checking for updates..."

        Dim wrGETURL As WebRequest
        Dim sr As StreamReader

        wrGETURL = WebRequest.Create("http://www.sellevik.com/BBHTool/bbh.txt")
        ' GetResponse blocks the UI thread until the server answers. A request that fails (no
        ' network, the server down or answering an error) is told on the status line.
        Dim myWebResponse As WebResponse
        Try
            myWebResponse = wrGETURL.GetResponse()
        Catch ex As WebException
            ' Only a WebException is caught here. Any other exception from the request passes up
            ' to the caller, and the status line keeps "Checking for updates...".
            ToolStripStatusLabel1.Text = "Could not check for updates: " & ex.Message
            Exit Sub
        End Try

        ' The whole response body is read as a single string, and nothing is trimmed.
        sr = New StreamReader(myWebResponse.GetResponseStream())

        ' The test needs exact, case-sensitive equality between the body and VersionNumber. For
        ' example, a body of "2.1" matches a setting of "2.1", but "2.1" followed by a line break
        ' does not, and that case takes the download prompt.
        If sr.ReadToEnd = My.Settings.VersionNumber Then
            ToolStripStatusLabel1.Text = "You have the latest version of AlviVex by teltetro"
        Else
            ' This branch covers every mismatch, whether the server's version is higher or lower
            ' than the local one.
            Dim Prompt As MsgBoxResult
            Dim Message As String
            Dim Title As String
            Dim Buttons As MsgBoxStyle

            Message = "You do not have the latest version of AlviVex. Would you like to download it?"
            Title = "Download Latest?"
            ' The three flags are combined with Or. The dialog shows the critical icon and Yes/No
            ' buttons, and DefaultButton2 makes No the default, so pressing Enter declines.
            Buttons = MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2

            'Display a message and saves the response.
            Prompt = MsgBox(Message, Buttons, Title)

            Select Case Prompt
                Case MsgBoxResult.Yes
                    ' Process.Start with a link opens it in the shell's default handler, normally
                    ' the browser. The program itself does not download anything.
                    Process.Start(UpdateLink)

                Case Else

            End Select
            ' The status line goes back to WelcomeText only on this path. After a match, the
            ' "latest version" text stays on screen.
            ToolStripStatusLabel1.Text = WelcomeText
        End If
        myWebResponse.Close()
    End Sub

    Public Sub CheckForUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates()
    End Sub
    ''' <summary>
    ''' The item's current Checked state is copied into CheckStart. The handler does not call
    ''' My.Settings.Save, so the value persists only if settings are saved somewhere else.
    ''' </summary>
    Public Sub CheckAtStartToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckAtStartToolStripMenuItem.Click
        If CheckAtStartToolStripMenuItem.Checked = True Then
            My.Settings.CheckStart = True

        ElseIf CheckAtStartToolStripMenuItem.Checked = False Then
            My.Settings.CheckStart = False

        End If
    End Sub
    Public Sub AlwaysOnTopToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        AlwaysOnTop()
    End Sub
    ''' <summary>
    ''' Keeps the OnTop setting and the form's TopMost property matched to the menu check. Any code
    ''' that checks or unchecks the item must call this for the window to follow.
    ''' </summary>
    Sub AlwaysOnTop()
        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            My.Settings.OnTop = True
            Me.TopMost = True

        ElseIf AlwaysOnTopToolStripMenuItem.Checked = False Then
            My.Settings.OnTop = False
            Me.TopMost = False

        End If
    End Sub
    ''' <summary>
    ''' All six start-tab handlers use the same pattern and read Checked as it stands when Click
    ''' runs. First this item is tested against the other five in turn. If any is also checked, a
    ''' warning shows, this item is unchecked again, and no setting changes. For example, with this
    ''' item and the OTA item both checked, the first three tests fail, the fourth matches, and
    ''' StartShrinkTab is left as it was.
    ''' </summary>
    Public Sub ShrinkAOSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShrinkAOSToolStripMenuItem.Click
        If ShrinkAOSToolStripMenuItem.Checked = True And CreateAJADToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            ShrinkAOSToolStripMenuItem.Checked = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = True And BuildAHybridToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            ShrinkAOSToolStripMenuItem.Checked = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = True And OtherToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            ShrinkAOSToolStripMenuItem.Checked = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = True And OTADownloaderToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            ShrinkAOSToolStripMenuItem.Checked = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = True And PhoneToolsToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            ShrinkAOSToolStripMenuItem.Checked = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = False Then
            My.Settings.StartShrinkTab = False
        ElseIf ShrinkAOSToolStripMenuItem.Checked = True Then
            My.Settings.StartShrinkTab = True
            My.Settings.StartCAJTab = False
            My.Settings.StartOTATab = False
            My.Settings.StartBaHTab = False
            My.Settings.StartToolsTab = False
            My.Settings.StartOtherTab = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the handler above, with StartCAJTab as this item's own flag. The conflict
    ''' tests run in a different order, but the result is the same whichever checked item matches
    ''' first.
    ''' </summary>
    Public Sub CreateAJADToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateAJADToolStripMenuItem.Click
        If CreateAJADToolStripMenuItem.Checked = True And ShrinkAOSToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            CreateAJADToolStripMenuItem.Checked = False
        ElseIf CreateAJADToolStripMenuItem.Checked = True And BuildAHybridToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            CreateAJADToolStripMenuItem.Checked = False
        ElseIf CreateAJADToolStripMenuItem.Checked = True And OtherToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            CreateAJADToolStripMenuItem.Checked = False
        ElseIf CreateAJADToolStripMenuItem.Checked = True And OTADownloaderToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            CreateAJADToolStripMenuItem.Checked = False
        ElseIf CreateAJADToolStripMenuItem.Checked = True And PhoneToolsToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            CreateAJADToolStripMenuItem.Checked = False
        ElseIf CreateAJADToolStripMenuItem.Checked = False Then
            My.Settings.StartCAJTab = False
        ElseIf CreateAJADToolStripMenuItem.Checked = True Then
            My.Settings.StartCAJTab = True
            My.Settings.StartShrinkTab = False
            My.Settings.StartToolsTab = False
            My.Settings.StartOTATab = False
            My.Settings.StartBaHTab = False
            My.Settings.StartOtherTab = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern again, with StartBaHTab as this item's own flag. A conflict with any of the
    ''' five other items unchecks only this item, and the checked item it clashed with stays
    ''' checked.
    ''' </summary>
    Public Sub BuildAHybridToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BuildAHybridToolStripMenuItem.Click
        If BuildAHybridToolStripMenuItem.Checked = True And ShrinkAOSToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            BuildAHybridToolStripMenuItem.Checked = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = True And CreateAJADToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            BuildAHybridToolStripMenuItem.Checked = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = True And OtherToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            BuildAHybridToolStripMenuItem.Checked = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = True And OTADownloaderToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            BuildAHybridToolStripMenuItem.Checked = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = True And PhoneToolsToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            BuildAHybridToolStripMenuItem.Checked = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = False Then
            My.Settings.StartBaHTab = False
        ElseIf BuildAHybridToolStripMenuItem.Checked = True Then
            My.Settings.StartBaHTab = True
            My.Settings.StartToolsTab = False
            My.Settings.StartCAJTab = False
            My.Settings.StartShrinkTab = False
            My.Settings.StartOTATab = False
            My.Settings.StartOtherTab = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, with StartToolsTab as this item's own flag. The blank line in the False branch
    ''' changes nothing.
    ''' </summary>
    Public Sub PhoneToolsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PhoneToolsToolStripMenuItem.Click
        If PhoneToolsToolStripMenuItem.Checked = True And ShrinkAOSToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            PhoneToolsToolStripMenuItem.Checked = False
        ElseIf PhoneToolsToolStripMenuItem.Checked = True And CreateAJADToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            PhoneToolsToolStripMenuItem.Checked = False
        ElseIf PhoneToolsToolStripMenuItem.Checked = True And OtherToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            PhoneToolsToolStripMenuItem.Checked = False
        ElseIf PhoneToolsToolStripMenuItem.Checked = True And OTADownloaderToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            PhoneToolsToolStripMenuItem.Checked = False
        ElseIf PhoneToolsToolStripMenuItem.Checked = True And BuildAHybridToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            PhoneToolsToolStripMenuItem.Checked = False
        ElseIf PhoneToolsToolStripMenuItem.Checked = False Then
            My.Settings.StartToolsTab = False

        ElseIf PhoneToolsToolStripMenuItem.Checked = True Then
            My.Settings.StartToolsTab = True
            My.Settings.StartBaHTab = False
            My.Settings.StartCAJTab = False
            My.Settings.StartShrinkTab = False
            My.Settings.StartOTATab = False
            My.Settings.StartOtherTab = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, with StartOtherTab as this item's own flag.
    ''' </summary>
    Public Sub OtherToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OtherToolStripMenuItem.Click
        If OtherToolStripMenuItem.Checked = True And ShrinkAOSToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OtherToolStripMenuItem.Checked = False
        ElseIf OtherToolStripMenuItem.Checked = True And CreateAJADToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OtherToolStripMenuItem.Checked = False
        ElseIf OtherToolStripMenuItem.Checked = True And BuildAHybridToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OtherToolStripMenuItem.Checked = False
        ElseIf OtherToolStripMenuItem.Checked = True And OTADownloaderToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OtherToolStripMenuItem.Checked = False
        ElseIf OtherToolStripMenuItem.Checked = True And PhoneToolsToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OtherToolStripMenuItem.Checked = False
        ElseIf OtherToolStripMenuItem.Checked = False Then
            My.Settings.StartOtherTab = False
        ElseIf OtherToolStripMenuItem.Checked = True Then
            My.Settings.StartOtherTab = True
            My.Settings.StartCAJTab = False
            My.Settings.StartBaHTab = False
            My.Settings.StartShrinkTab = False
            My.Settings.StartOTATab = False
            My.Settings.StartToolsTab = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, with StartOTATab as this item's own flag.
    ''' </summary>
    Public Sub OTADownloaderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OTADownloaderToolStripMenuItem.Click
        If OTADownloaderToolStripMenuItem.Checked = True And ShrinkAOSToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OTADownloaderToolStripMenuItem.Checked = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = True And CreateAJADToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OTADownloaderToolStripMenuItem.Checked = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = True And BuildAHybridToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OTADownloaderToolStripMenuItem.Checked = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = True And OtherToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OTADownloaderToolStripMenuItem.Checked = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = True And PhoneToolsToolStripMenuItem.Checked = True Then
            MsgBox("You can not start on two tabs at once - please choose which one you would like and only check that one.")
            OTADownloaderToolStripMenuItem.Checked = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = False Then
            My.Settings.StartOTATab = False
        ElseIf OTADownloaderToolStripMenuItem.Checked = True Then
            My.Settings.StartOTATab = True
            My.Settings.StartOtherTab = False
            My.Settings.StartCAJTab = False
            My.Settings.StartBaHTab = False
            My.Settings.StartShrinkTab = False
            My.Settings.StartToolsTab = False
        End If
    End Sub
    Public Sub DownloadOTA_Click(sender As System.Object, e As System.EventArgs) Handles DownloadOTA.Click
        ' The link only has to contain ".jad" somewhere, and the match is case sensitive, so
        ' ".JAD" fails. In that case the link is refused with the worker's message.
        If OTALink.Text.Contains(".jad") Then
            ' Only an empty string is refused here. Any non-empty text passes this check,
            ' including the folder prompt text.
            If OTASave.Text = "" Then
                MsgBox("You must choose a folder to save your OTA to.")
                Exit Sub
            End If
            ' RunWorkerAsync throws InvalidOperationException when the worker is already running.
            ' Returning early makes a second click during a download do nothing.
            If OTAWorker.IsBusy = True Then Exit Sub
            OTAWorker.RunWorkerAsync()
            ' The button is disabled only after the worker has started, so a refused link or a
            ' missing folder leaves it enabled.
            DownloadOTA.Enabled = False
            ' A bar left at 100 by an earlier download is reset to 0. This happens just after the
            ' worker starts, so it runs at the same time as the worker's first steps.
            If OTAProgressBar.Value >= 100 Then
                OTAProgressBar.Value = 0
            End If
        Else
            MsgBox("Your URL must end in .jad for the OTA to be downloaded.", MsgBoxStyle.OkOnly)
        End If
    End Sub
    ''' <summary>
    ''' Clears the placeholder on the first click only when the text still equals it exactly. Any
    ''' text the user has typed is kept.
    ''' </summary>
    Public Sub OTALink_Click(sender As System.Object, e As System.EventArgs) Handles OTALink.Click
        If OTALink.Text = "Enter OTA link ending with .jad" Then
            OTALink.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Clears the save box only while it still holds the exact browse prompt, as the link box does.
    ''' </summary>
    Public Sub OTASave_Click(sender As System.Object, e As System.EventArgs) Handles OTASave.Click
        If OTASave.Text = "Browse for Save To folder..." Then
            OTASave.Text = ""
        End If
    End Sub
    Public Sub OTABrowse_Click(sender As System.Object, e As System.EventArgs) Handles OTABrowse.Click
        ToolStripStatusLabel1.Text = "Browsing... (Select where to save your OTA files)"
        With FolderBrowserDialog1
            ' The dialog opens at the process's current directory. It does not open at a
            ' previously saved OTADir.
            .SelectedPath = My.Computer.FileSystem.CurrentDirectory
            .ShowNewFolderButton = False
            .Description = "Select where to save your OTA files:"
        End With
        ' On OK, both the text box and the setting get the chosen path with a trailing backslash.
        ' For example, choosing C:\OTA stores "C:\OTA\".
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            OTASave.Text = FolderBrowserDialog1.SelectedPath & "\"
            My.Settings.OTADir = FolderBrowserDialog1.SelectedPath & "\"
        Else
            ' Cancel does not keep the earlier choice. Both values are replaced with the current
            ' directory plus a backslash.
            OTASave.Text = My.Computer.FileSystem.CurrentDirectory & "\"
            My.Settings.OTADir = My.Computer.FileSystem.CurrentDirectory & "\"
        End If
        ' Saves at once, so the folder is kept even if the program exits before any download runs.
        My.Settings.Save()
        ToolStripStatusLabel1.Text = "Save Folder selected. Download your OTA!"
    End Sub
End Class
