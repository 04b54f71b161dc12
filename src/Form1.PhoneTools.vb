' Drives an external loader program from this form's buttons and menus to list, save, remove and
' install modules on a connected device, read and clear its event log, and run device commands
' such as screenshot, time sync, memory recovery, reset and wipe. Each command builds an argument
' line from the password box and starts the loader hidden, with its output redirected. The output
' is then either read line by line into JavaLoaderBox or handed to LoaderRefusal, which decides
' between the success and refusal messages. The list commands go through BackgroundWorkers whose
' DoWork handlers marshal straight back to the form's thread, while the others run directly in
' their click handlers. JavaLoaderBox is shared state: a file read or an event log read fills it,
' and the remove and save commands take module names from it and gather them in the CodList
' setting. ConnectPhone_Click makes the command group boxes visible and switches the list to
' multi-selection once the loader reports a PIN.
Imports System.Diagnostics
Imports System.IO
Imports System.ComponentModel
Imports System.Array
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Linq.Enumerable

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A click while ReadFilesWorker is still running is ignored, because calling RunWorkerAsync on
    ''' a busy BackgroundWorker throws InvalidOperationException. Every worker-backed button below
    ''' keeps the same guard.
    ''' </summary>
    Sub ReadFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFiles.Click
        If ReadFilesWorker.IsBusy = True Then
            Exit Sub
        End If

        ReadFilesWorker.RunWorkerAsync()
    End Sub

    Sub ReadFilesWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReadFilesWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf ReadFilesWorker_DoWork), sender, e) : Exit Sub
        ' Because of the Invoke above, the listing runs on the form's thread, so the form neither
        ' repaints nor takes clicks until the loader's output ends.
        ReadDeviceFiles()
    End Sub

    ''' <summary>
    ''' Lists the device's modules by running the loader's dir command and turning each output line
    ''' into a list entry. It then sorts the list and enables the commands that need a module list.
    ''' </summary>
    Sub ReadDeviceFiles()
        ToolStripStatusLabel1.Text = "Reading File System from Device..."

        ' An earlier listing or event log is dropped, so the new listing replaces it rather than
        ' extending it.
        If JavaLoaderBox.Items.Count <> 0 Then
            JavaLoaderBox.Items.Clear()

        End If

        ' Reading the event log is blocked while the listing runs, since both fill JavaLoaderBox;
        ' it is enabled again once the listing is complete.
        ReadEventLog.Enabled = False

        Dim ReadFilesProcess As New Process()
        ' The password is joined to -w with no space between them. For example, a password box
        ' holding abc gives the arguments " -u -wabc dir -1".
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe", " -u -w" + DevicePass.Text + " dir -1")
        ' UseShellExecute must be False for RedirectStandardOutput to be allowed, and
        ' CreateNoWindow keeps a console window from appearing.
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        ReadFilesProcess.StartInfo = Parameters
        ReadFilesProcess.Start()

        Dim reader As StreamReader
        reader = ReadFilesProcess.StandardOutput
        Dim line As String

        ' The end of the output is tested before each read, so a loader that prints nothing
        ' lists nothing.
        Do Until ReadFilesProcess.StandardOutput.EndOfStream
            Dim count As Integer = 1
            line = reader.ReadLine()
            ' Each output line is taken as a module name and shown with .cod added, so a line abc
            ' becomes abc.cod. The remove and save commands pass these entries back to the loader
            ' exactly as listed.
            JavaLoaderBox.Items.Add(line + ".cod")
        Loop

        ' Close only releases the process handle; the loop above has already read the output to
        ' its end.
        ReadFilesProcess.Close()

        ' Setting Sorted after the entries are added reorders them alphabetically. Sorted stays
        ' True afterwards, so lines added later, including event log lines, are also placed in
        ' alphabetical order.
        JavaLoaderBox.Sorted = True

        ' These commands all work on the listed names, so they are enabled only after a listing
        ' has finished.
        SaveRead.Enabled = True
        RemoveCOD.Enabled = True
        SaveCOD.Enabled = True
        SaveApps.Enabled = True
        RestoreApps.Enabled = True
        SaveAllCods.Enabled = True

        ReadEventLog.Enabled = True

        ' Saving the event log is turned off because the list now holds module names, not log
        ' lines.
        SaveEventLog.Enabled = False

        ReadCount.Text = "Total Files: " & JavaLoaderBox.Items.Count

        ToolStripStatusLabel1.Text = "File System read, Displaying File System above"


    End Sub

    ''' <summary>
    ''' Reads a started loader's answer to its end, waits for it to exit and releases it. It returns
    ''' Nothing when the loader did the job, and what it said when it refused (a wrong password, no
    ''' device), so that the caller tells the refusal and not a success.
    ''' </summary>
    Function LoaderRefusal(ByVal Loader As Process) As String
        ' The whole output is read before WaitForExit. Waiting first could stall if the loader
        ' filled the output pipe and blocked while nothing was reading it.
        Dim Answer As String = Loader.StandardOutput.ReadToEnd()
        Loader.WaitForExit()
        ' A zero exit code counts as success and yields Nothing. A refusal with no output still
        ' yields an empty string rather than Nothing, so callers that test IsNot Nothing still
        ' report it as a refusal.
        If Loader.ExitCode <> 0 Then LoaderRefusal = Answer.Trim() Else LoaderRefusal = Nothing
        ' Close releases the process, so a caller must not touch the Process object after this
        ' function returns.
        Loader.Close()
    End Function

    Sub SaveRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveRead.Click
        If SaveReadWorker.IsBusy = True Then
            Exit Sub
        End If

        SaveReadWorker.RunWorkerAsync()
    End Sub
    Sub SaveReadWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveReadWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SaveReadWorker_DoWork), sender, e) : Exit Sub

        ' An empty list means nothing has been read yet, so there is nothing to write.
        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before trying to save the read.")
        Else

            ToolStripStatusLabel1.Text = "Saving File System read to SystemRead.txt..."

            ' WriteAllText below is called with append set to True, so an old file is deleted
            ' first. Otherwise a second save would add the new listing after the old one.
            If My.Computer.FileSystem.FileExists("SystemRead.Txt") Then
                My.Computer.FileSystem.DeleteFile("SystemRead.Txt")
            End If

            Dim compare As String
            For Each compare In JavaLoaderBox.Items
                ' Each entry becomes one line, and the file is opened and closed once per entry.
                ' The relative name resolves against the current directory.
                My.Computer.FileSystem.WriteAllText("SystemRead.txt", compare + vbNewLine, True)
            Next


            ToolStripStatusLabel1.Text = "System Read saved to SystemRead.txt"

            MsgBox("File System Read saved to SystemRead.txt")
        End If
    End Sub

    ''' <summary>
    ''' Starts reading the device event log into JavaLoaderBox and switches the buttons so that only
    ''' the log can be saved and no file listing can start in the meantime.
    ''' </summary>
    Sub ReadEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadEventLog.Click
        If JavaLoaderBox.Items.Count <> 0 Then
            JavaLoaderBox.Items.Clear()

        End If

        If ReadLogWorker.IsBusy = True Then
            Exit Sub
        End If

        ReadLogWorker.RunWorkerAsync()
        ' These button changes take effect before any log line arrives. The worker's DoWork waits
        ' on Invoke until this handler has returned and freed the form's thread.
        SaveRead.Enabled = False

        SaveEventLog.Enabled = True

        ' ReadFiles stays disabled until ReadLogWorker_DoWork turns it back on at the end of the
        ' log read.
        ReadFiles.Enabled = False

    End Sub

    Sub ReadLogWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReadLogWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf ReadLogWorker_DoWork), sender, e) : Exit Sub
        ToolStripStatusLabel1.Text = "Reading Event Log..."
        Dim ReadDeviceLog As New Process()
        ' This is the same hidden, redirected launch as the file listing, with the eventlog
        ' command instead of dir -1.
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " eventlog")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        ReadDeviceLog.StartInfo = Parameters
        ReadDeviceLog.Start()

        Dim reader As StreamReader
        reader = ReadDeviceLog.StandardOutput
        Dim line As String

        Do Until ReadDeviceLog.StandardOutput.EndOfStream
            Dim count As Integer = 1
            line = reader.ReadLine()
            ' Log lines are kept as printed, minus trailing whitespace. No .cod is added, because
            ' these lines are not module names.
            JavaLoaderBox.Items.Add(line.TrimEnd())
        Loop

        ReadDeviceLog.Close()

        ' Re-enables the file listing that ReadEventLog_Click turned off before the read.
        ReadFiles.Enabled = True

        ToolStripStatusLabel1.Text = "Device Event Log read, Displaying Event Log above"
    End Sub

    Sub RemoveCOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCOD.Click
        If RemoveFilesWorker.IsBusy = True Then
            Exit Sub
        End If

        RemoveFilesWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Erases the modules selected in JavaLoaderBox in a single loader run, after checking that a
    ''' listing exists and that something is selected.
    ''' </summary>
    Sub RemoveFilesWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles RemoveFilesWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf RemoveFilesWorker_DoWork), sender, e) : Exit Sub

        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before removing any files.")
        Else
            If JavaLoaderBox.SelectedItems.Count = 0 Then
                MsgBox("There are no files selected for removal. ")
            Else

                ToolStripStatusLabel1.Text = "Removing .COD File(s)..."


                ' Each selected name is appended with a space on both sides, onto whatever CodList
                ' already holds. For example, selecting abc.cod and xyz.cod gives " abc.cod
                ' xyz.cod ".
                For Each Selected As String In JavaLoaderBox.SelectedItems
                    My.Settings.CodList = My.Settings.CodList + " " + Selected + " "
                Next

                Dim CodRemove As New Process()
                Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                                       " -u -w" + DevicePass.Text + " erase -f " + My.Settings.CodList)
                Parameters.UseShellExecute = False
                Parameters.CreateNoWindow = True
                Parameters.RedirectStandardOutput = True
                CodRemove.StartInfo = Parameters
                CodRemove.Start()


                ' LoaderRefusal waits for the erase to finish and releases the process; its result
                ' chooses between the two messages below.
                Dim Refusal As String = LoaderRefusal(CodRemove)

                ' CodList is emptied whatever the outcome, because the next command that gathers
                ' names appends to whatever it still holds.
                My.Settings.CodList = ""

                If Refusal IsNot Nothing Then
                    ' The loader's own trimmed output follows the fixed text, so the user sees the
                    ' reason the loader gave.
                    ToolStripStatusLabel1.Text = "The .COD file(s) could not be removed. " & Refusal
                    MsgBox("The .COD file(s) could not be removed. " & Refusal)
                Else
                    ToolStripStatusLabel1.Text = ".COD file(s) were successfully removed."

                    MsgBox(".COD file(s) were successfully removed.")
                End If
            End If
        End If
    End Sub

    Sub SaveCOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCOD.Click
        If SaveFilesWorker.IsBusy = True Then
            Exit Sub
        End If

        SaveFilesWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Uses the same checks, name gathering, refusal handling and CodList reset as
    ''' RemoveFilesWorker_DoWork, with the save command in place of erase -f.
    ''' </summary>
    Sub SaveFilesWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveFilesWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SaveFilesWorker_DoWork), sender, e) : Exit Sub

        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before saving any files.")
        Else
            If JavaLoaderBox.SelectedItems.Count = 0 Then
                MsgBox("There are no files selected for saving. ")
            Else

                ToolStripStatusLabel1.Text = "Saving selected .COD(s) to the current directory."


                For Each Selected As String In JavaLoaderBox.SelectedItems
                    My.Settings.CodList = My.Settings.CodList + " " + Selected + " "
                Next

                Dim CodRemove As New Process()
                Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                                       " -u -w" + DevicePass.Text + " save " + My.Settings.CodList)
                Parameters.UseShellExecute = False
                Parameters.CreateNoWindow = True
                Parameters.RedirectStandardOutput = True
                CodRemove.StartInfo = Parameters
                CodRemove.Start()


                Dim Refusal As String = LoaderRefusal(CodRemove)

                My.Settings.CodList = ""

                If Refusal IsNot Nothing Then
                    ToolStripStatusLabel1.Text = "The selected .COD(s) could not be saved. " & Refusal
                    MsgBox("The selected .COD(s) could not be saved. " & Refusal)
                Else
                    ToolStripStatusLabel1.Text = "Selected .COD(s) have been saved to the current directory."

                    MsgBox("Selected .COD(s) have been saved to the current directory.")
                End If
            End If
        End If
    End Sub

    Sub SaveAllCods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllCods.Click
        If SaveAllWorker.IsBusy = True Then
            Exit Sub
        End If

        SaveAllWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Saves every listed module, whether selected or not, and then moves the saved files into a
    ''' Dump folder under the current directory.
    ''' </summary>
    Sub SaveAllWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveAllWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SaveAllWorker_DoWork), sender, e) : Exit Sub

        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before saving any files.")
        Else

            ' Dump is created only when it is missing. The empty Then branch leaves an existing
            ' folder and its files as they are.
            If My.Computer.FileSystem.DirectoryExists("Dump") = True Then

            Else
                My.Computer.FileSystem.CreateDirectory("Dump")
            End If

            ToolStripStatusLabel1.Text = "Saving all .COD(s) from the Device to current directory."


            ' Items is gathered here rather than SelectedItems, so the current selection has no
            ' effect on what is saved.
            For Each Selected As String In JavaLoaderBox.Items
                My.Settings.CodList = My.Settings.CodList + " " + Selected + " "
            Next

            Dim CodRemove As New Process()
            Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                                   " -u -w" + DevicePass.Text + " save " + My.Settings.CodList)
            Parameters.UseShellExecute = False
            Parameters.CreateNoWindow = True
            Parameters.RedirectStandardOutput = True
            CodRemove.StartInfo = Parameters
            CodRemove.Start()

            ' The modules must be saved before they can be moved into Dump.
            Dim Refusal As String = LoaderRefusal(CodRemove)

            My.Settings.CodList = ""

            If Refusal IsNot Nothing Then
                ToolStripStatusLabel1.Text = "The .COD(s) could not be saved. " & Refusal
                MsgBox("The .COD(s) could not be saved. " & Refusal)
                ' Leaving here skips the moves below, so after a refusal nothing is moved into
                ' Dump.
                Exit Sub
            End If
            ' Each listed name must now exist as a file in the current directory. For example,
            ' abc.cod moves from the current directory's abc.cod to Dump\abc.cod, replacing any
            ' earlier copy there because overwrite is True. A missing file makes MoveFile throw,
            ' and the names after it are not moved.
            For Each Selected As String In JavaLoaderBox.Items
                My.Computer.FileSystem.MoveFile(My.Computer.FileSystem.CurrentDirectory + "\" + Selected,
                                                "Dump\" + Selected, True)
            Next

            ToolStripStatusLabel1.Text = "All .COD(s) have been saved to the current directory."

            MsgBox("All .COD(s) have been saved to the current directory.")
        End If
    End Sub

    Sub SaveEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveEventLog.Click
        If SaveLogWorker.IsBusy = True Then
            Exit Sub
        End If

        SaveLogWorker.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' Writes the lines now in JavaLoaderBox to EventLog.txt. ReadEventLog_Click enables this
    ''' button and ReadDeviceFiles disables it, so the list is expected to hold log lines here.
    ''' </summary>
    Sub SaveLogWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveLogWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SaveLogWorker_DoWork), sender, e) : Exit Sub

        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system Event Log first before trying to save it.")
        Else
            ToolStripStatusLabel1.Text = "Saving Event Log to EventLog.txt.."

            ' The old file is deleted first for the same reason as SystemRead.txt: each entry
            ' below is appended.
            If My.Computer.FileSystem.FileExists("EventLog.txt") Then
                My.Computer.FileSystem.DeleteFile("EventLog.txt")
            End If

            Dim compare As String
            For Each compare In JavaLoaderBox.Items
                My.Computer.FileSystem.WriteAllText("EventLog.txt", compare + vbNewLine, True)
            Next

            ToolStripStatusLabel1.Text = "Your Event Log has been saved to the as EventLog.txt in the current directory."

            MsgBox("Your Event Log has been saved to the as EventLog.txt in the current directory.")
        End If
    End Sub

    ''' <summary>
    ''' Runs in the click handler itself, so the form waits for the loader to exit before showing
    ''' the result.
    ''' </summary>
    Sub ClearEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEventLog.Click


        ToolStripStatusLabel1.Text = "Clearing Event Log..."

        Dim ClearDeviceLog As New Process()
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " cleareventlog")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        ClearDeviceLog.StartInfo = Parameters
        ClearDeviceLog.Start()

        Dim Refusal As String = LoaderRefusal(ClearDeviceLog)

        If Refusal IsNot Nothing Then
            ToolStripStatusLabel1.Text = "Your Event Log could not be cleared. " & Refusal
            MsgBox("Your Event Log could not be cleared. " & Refusal)
        Else
            ToolStripStatusLabel1.Text = "Your Event Log has been cleared."

            MsgBox("Your Event Log has been cleared.")
        End If
    End Sub

    ''' <summary>
    ''' Asks the loader for device information and treats a PIN line in its output as proof of a
    ''' connection. Only then does it show the command boxes and prepare the list for
    ''' multi-selection.
    ''' </summary>
    Sub ConnectPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectPhone.Click
        ToolStripStatusLabel1.Text = "Connecting to your Device..."


        Dim ConnectDevice As New Process()
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " deviceinfo")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        ConnectDevice.StartInfo = Parameters
        ConnectDevice.Start()

        Dim reader As StreamReader
        reader = ConnectDevice.StandardOutput
        Dim line As String

        ' Do … Loop Until checks for the end of the output after each pass, so one ReadLine always
        ' runs. When the loader prints nothing, that ReadLine returns Nothing, Contains throws,
        ' and the Catch shows the plug-in message.
        Do
            line = reader.ReadLine()
            Try
                ' The prefix must match exactly, including the run of spaces. A line "PIN:
                ' 0x2a3b4c5d" leaves 2A3B4C5D in UserPIN. If no line matches, nothing is revealed
                ' and the status keeps its connecting text.
                If line.Contains("PIN:                0x") Then
                    line = line.Replace("PIN:                0x", "")
                    UserPIN.Text = line.ToUpper()

                    FileSystemBox.Visible = True
                    CODFilesBox.Visible = True
                    ThirdPartyAppsBox.Visible = True
                    EventLogBox.Visible = True
                    OtherBox.Visible = True

                    ToolStripStatusLabel1.Text = "Successfully connected to your Device: " + UserPIN.Text + "."

                    ' Anything listed before the connection is dropped, so the next read starts
                    ' from an empty list.
                    JavaLoaderBox.Items.Clear()

                    ' MultiExtended lets Shift and Ctrl pick several modules, which the remove and
                    ' save commands then send in a single loader run.
                    JavaLoaderBox.SelectionMode = SelectionMode.MultiExtended
                End If
            Catch ex As Exception
                ToolStripStatusLabel1.Text =
                    "Please plug your phone in and try again - If it is plugged in, try a different USB port!"
                MsgBox(
                    "Please plug your phone in and try again - If it is plugged in, try a different USB port!")
            End Try
        Loop Until ConnectDevice.StandardOutput.EndOfStream

        ConnectDevice.Close()
    End Sub

    ''' <summary>
    ''' Installs .cod or .jad files chosen on this computer with one loader load command.
    ''' </summary>
    Sub InstallCOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallCOD.Click
        ' CodList is emptied both before and after the install, so the load command carries only
        ' the files chosen in this dialog.
        My.Settings.CodList = ""

        ToolStripStatusLabel1.Text = "Browsing... (Select your .cod/.jad files to install)"

        OpenFileDialog1.Filter = "COD Files (*.cod)|*.cod|JAD Files (*.jad)|*.jad"
        ' FilterIndex is 1-based, so 1 opens the dialog on the COD filter.
        OpenFileDialog1.FilterIndex = 1

        ' Blanking FileName keeps an earlier choice from being offered again.
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.Multiselect = True

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ToolStripStatusLabel1.Text = "Installing .COD(s)..."

            ' For two picks, C:\a\x.cod and C:\b c\y.jad, CodList becomes "C:\a\x.cod" "C:\b
            ' c\y.jad", with each path in its own quotes.
            For Each codPath As String In OpenFileDialog1.FileNames
                ' Full paths are quoted and joined with a trailing space, so a path containing a
                ' space stays one argument.
                My.Settings.CodList = My.Settings.CodList + """" + codPath + """ "
            Next

            Dim CodInstall As New Process()
            Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                                   " -u -w" + DevicePass.Text + " load " + My.Settings.CodList)
            Parameters.UseShellExecute = False
            Parameters.CreateNoWindow = True
            Parameters.RedirectStandardOutput = True
            CodInstall.StartInfo = Parameters

            CodInstall.Start()

            Dim Refusal As String = LoaderRefusal(CodInstall)

            If Refusal IsNot Nothing Then
                ToolStripStatusLabel1.Text = "The selected .COD(s) could not be installed. " & Refusal
                MsgBox("The selected .COD(s) could not be installed. " & Refusal)
            Else
                ToolStripStatusLabel1.Text = "Selected .COD(s) have been installed to the connected device. Enjoy!"

                MsgBox("Selected .COD(s) have been installed to the connected device. Enjoy!")
            End If
        Else
            ' Cancelling the dialog lands here, so no loader is started.
            ToolStripStatusLabel1.Text = "You did not choose any .COD(s). Please choose some .COD(s) to install."
            MsgBox("You did not choose any .COD(s). Please choose some .COD(s) to install.")
        End If

        My.Settings.CodList = ""
    End Sub

    ''' <summary>
    ''' Has the loader write a bitmap of the device screen into the current directory, then opens
    ''' that file in SSViewer.
    ''' </summary>
    Sub Screenshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screenshot.Click

        ToolStripStatusLabel1.Text = "Taking screenshot of your Device's screen..."

        Dim ms As Integer
        Dim ssName As String

        ms = Now.Millisecond

        ' The millisecond is placed inside the format string itself, where digits are copied as
        ' literal text. With ms at 347 the format is MM_dd_yyyy_347, giving the month, day and
        ' year joined by underscores, then _347.bmp.
        ssName = "Screenshot-" + Format(Now, "MM_dd_yyyy_" & ms) + ".bmp"

        ' Shell with Wait = True returns once the loader has written the bitmap and ended.
        Shell("""JavaLoader.exe""  -u -w" + DevicePass.Text + " screenshot " + ssName, AppWinStyle.MinimizedNoFocus, True)

        ToolStripStatusLabel1.Text = "Screenshot saved to " + ssName

        Sleep(1000)

        ' Image.FromFile keeps the bitmap file locked until the image is disposed, so the one shown
        ' before is disposed first.
        If SSViewer.PictureBox1.Image IsNot Nothing Then SSViewer.PictureBox1.Image.Dispose()
        ' Image.FromFile resolves ssName against the current directory, which is where the loader
        ' was told to write it.
        SSViewer.PictureBox1.Image = Image.FromFile(ssName)
        SSViewer.FileName.Text = ssName
        ' SSViewer is the same form each time, so a new screenshot replaces the picture shown
        ' before.
        SSViewer.Show()
        MsgBox("Screenshot saved to " + ssName)
    End Sub

    ''' <summary>
    ''' Recovers the chosen number of MB of memory on the connected device.
    ''' </summary>
    Sub RecoveryMem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoveryMem.Click
        ToolStripStatusLabel1.Text = "Recovering " & RecoverMemoryAmount.Value & " MB of memory on your Device..."

        Dim RecoverDevice As New Process()
        ' The chosen amount becomes the loader's last argument; for example, 5 ends the arguments
        ' with "recovermemory 5".
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " recovermemory " & RecoverMemoryAmount.Value)
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        RecoverDevice.StartInfo = Parameters
        RecoverDevice.Start()

        Dim Refusal As String = LoaderRefusal(RecoverDevice)

        If Refusal IsNot Nothing Then
            ToolStripStatusLabel1.Text = "Memory could not be recovered on your Device. " & Refusal
            MsgBox("Memory could not be recovered on your Device. " & Refusal)
        Else
            ToolStripStatusLabel1.Text = "Memory has been recovered on your Device."

            MsgBox("Memory has been recovered on your Device.")
        End If
    End Sub

    ''' <summary>
    ''' Tells how many of the listed modules are selected for Remove and Save.
    ''' </summary>
    Sub JavaLoaderBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JavaLoaderBox.SelectedIndexChanged
        ' With 3 of 40 entries picked, the status reads "3 of 40 selected.".
        ToolStripStatusLabel1.Text = JavaLoaderBox.SelectedItems.Count & " of " & JavaLoaderBox.Items.Count & " selected."
    End Sub

    ''' <summary>
    ''' Runs directly in the click handler, like ClearEventLog_Click. The command line carries no
    ''' time value, only the settime command.
    ''' </summary>
    Sub SyncTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncTime.Click
        ToolStripStatusLabel1.Text = "Syncing PC time to Device..."

        Dim SyncDevice As New Process()
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " settime")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        SyncDevice.StartInfo = Parameters
        SyncDevice.Start()

        Dim Refusal As String = LoaderRefusal(SyncDevice)

        If Refusal IsNot Nothing Then
            ToolStripStatusLabel1.Text = "Your Device's time could not be synced. " & Refusal
            MsgBox("Your Device's time could not be synced. " & Refusal)
        Else
            ToolStripStatusLabel1.Text = "Your Device's time has been synced to your computer's time."

            MsgBox("Your Device's time has been synced to your computer's time.")
        End If
    End Sub

    ''' <summary>
    ''' Restores the device's IT policy only after two confirmations: a Yes in a warning box and the
    ''' typed word reset.
    ''' </summary>
    Sub FactoryReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FactoryReset.Click

        Dim ResetDevice As New Process()
        ' The loader is prepared here but started only after both confirmations pass; otherwise it
        ' is never started.
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " resettofactory")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        ResetDevice.StartInfo = Parameters

        Dim strMessage As String
        Dim intStyle As MsgBoxStyle
        Dim strTitle As String
        Dim intResult As MsgBoxResult
        Dim strDefault As String


        strMessage = "Are you sure you would like to restore your Device's IT Policy to factory settings?"

        strTitle = "Restore Factory Settings?"

        ' The styles add up as flags: Critical 16 + YesNo 4 + DefaultButton2 256 = 276. No is
        ' therefore the preselected button, and pressing Enter alone does not confirm.
        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2


        intResult = MsgBox(strMessage, intStyle, strTitle)

        If intResult = MsgBoxResult.Yes Then
            ' Closing or cancelling the InputBox gives text that does not match reset, so it leads
            ' to the not-restored message.
            strDefault = InputBox("Please enter the word reset below to confirm, otherwise click the X to cancel.")
            If strDefault = "reset" Then
                ToolStripStatusLabel1.Text = "Restoring your Device's IT Policy to factory settings..."
                ResetDevice.Start()
                Dim Refusal As String = LoaderRefusal(ResetDevice)
                If Refusal IsNot Nothing Then
                    ToolStripStatusLabel1.Text = "Your Device's IT Policy could not be restored to factory settings. " & Refusal
                    MsgBox("Your Device's IT Policy could not be restored to factory settings. " & Refusal)
                Else
                    ToolStripStatusLabel1.Text = "Your Device's IT Policy has been restored to factory settings."
                    MsgBox("Your Device's IT Policy has been restored to factory settings.")
                End If
            Else
                ToolStripStatusLabel1.Text =
                    "Your Device's IT Policy has not been restored to factory settings, as you selected."
                MsgBox(
                    "Your Device's IT Policy has not been restored to factory settings, as you selected.")
            End If
        Else
            ToolStripStatusLabel1.Text =
                "Your Device's IT Policy has not been restored to factory settings, as you selected."
            MsgBox(
                "Your Device's IT Policy has not been restored to factory settings, as you selected.")
        End If
    End Sub

    ''' <summary>
    ''' Wipes the device behind the same two-step confirmation as FactoryReset_Click, using the word
    ''' wipe.
    ''' </summary>
    Sub WipeDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WipeDevice.Click

        Dim WipeProcess As New Process()
        Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                               " -u -w" + DevicePass.Text + " wipe")
        Parameters.UseShellExecute = False
        Parameters.CreateNoWindow = True
        Parameters.RedirectStandardOutput = True
        WipeProcess.StartInfo = Parameters

        Dim strMessage As String
        Dim intStyle As MsgBoxStyle
        Dim strTitle As String
        Dim intResult As MsgBoxResult
        Dim strDefault As String

        strMessage = "Are you sure you would like to wipe your Device?"

        strTitle = "Wipe Device?"

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2


        intResult = MsgBox(strMessage, intStyle, strTitle)

        If intResult = MsgBoxResult.Yes Then
            strDefault =
                InputBox("Please enter the word wipe below to confirm, otherwise click the X to cancel.")
            ' Only the exact word starts the wipe. Any other text, or closing the InputBox, leaves
            ' the device untouched.
            If strDefault = "wipe" Then
                ToolStripStatusLabel1.Text = "Wiping your Device..."
                WipeProcess.Start()
                Dim Refusal As String = LoaderRefusal(WipeProcess)
                If Refusal IsNot Nothing Then
                    ToolStripStatusLabel1.Text = "Your Device could not be wiped. " & Refusal
                    MsgBox("Your Device could not be wiped. " & Refusal)
                Else
                    ToolStripStatusLabel1.Text = "Your Device has been successfully wiped."
                    MsgBox("Your Device has been successfully wiped.")
                End If
            Else
                ToolStripStatusLabel1.Text =
                    "Your Device has not been successfully wiped, as you did not enter the confirmation word."
                MsgBox(
                    "Your Device has not been successfully wiped, as you did not enter the confirmation word.")
            End If
        Else
            ToolStripStatusLabel1.Text = "Your Device has not been successfully wiped, as you selected."
            MsgBox("Your Device has not been successfully wiped, as you selected.")
        End If
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the default browser. The status text is built
    ''' from three saved settings, so it shows whatever values they hold now.
    ''' </summary>
    Sub TweetShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TweetShrink.Click
        Process.Start("http://www.twitter.com?status=@WelsaZa I just Shrunk My " +
                      My.Settings.OSFolderBox + " OS from " + My.Settings.TweetSize +
                      " to " + My.Settings.TweetShrunkSize + " using AlviVex: " +
                      "Shrink-A-OS")
    End Sub

    ''' <summary>
    ''' Copies the item's Checked state into the saved setting after each click.
    ''' </summary>
    Private Sub LaunchLoaderAfterShrinkToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles LaunchLoaderAfterShrinkToolStripMenuItem.Click
        If LaunchLoaderAfterShrinkToolStripMenuItem.Checked = True Then
            My.Settings.AutoLoader = True
        Else
            My.Settings.AutoLoader = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Checked into SaveSettingsOnShrink in the same way as the item above.
    ''' </summary>
    Private Sub SaveSettingsOnShrinkToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles SaveSettingsOnShrinkToolStripMenuItem.Click
        If SaveSettingsOnShrinkToolStripMenuItem.Checked = True Then
            My.Settings.SaveSettingsOnShrink = True
        Else
            My.Settings.SaveSettingsOnShrink = False
        End If
    End Sub

    ''' <summary>
    ''' Showing the Advanced form needs a confirmed warning. Declining, or unchecking the item,
    ''' hides the form and stores False in ShowOverTheTop.
    ''' </summary>
    Sub ShowOverTheTopShrinkOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ShowAdvancedShrinkOptionsToolStripMenuItem.Click
        If ShowAdvancedShrinkOptionsToolStripMenuItem.Checked = True Then
            Dim strMessage As String
            Dim intStyle As MsgBoxStyle
            Dim strTitle As String
            Dim intResult As MsgBoxResult

            strMessage =
                "Shrinking these may cause boot-up errors. Shrink At Your Own Risk!" + vbNewLine +
                "Are you sure you would like to Show the Advanced Options?"

            strTitle = "Show Advanced Options?"

            intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2


            intResult = MsgBox(strMessage, intStyle, strTitle)

            ' Only a Yes both stores True and shows the form, so the setting and the form's
            ' visibility change together.
            If intResult = MsgBoxResult.Yes Then
                My.Settings.ShowOverTheTop = True
                Advanced.Show()
            Else
                My.Settings.ShowOverTheTop = False
                Advanced.Hide()
            End If
        Else
            My.Settings.ShowOverTheTop = False
            Advanced.Hide()
        End If
    End Sub

    Sub ChangeLogToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ChangeLogToolStripMenuItem.Click
        ' ShowDialog is modal, so the main form stays blocked until the change log is closed.
        ChangesLog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Mirrors Checked into AutoTweet in the same way as the items above.
    ''' </summary>
    Sub AutoTweetToolStripMenuItem1_Click(sender As Object, e As EventArgs) _
        Handles AutoTweetToolStripMenuItem1.Click
        If AutoTweetToolStripMenuItem1.Checked = True Then
            My.Settings.AutoTweet = True
        Else
            My.Settings.AutoTweet = False
        End If
    End Sub

    Sub SaveApps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveApps.Click
        If SaveAppsWorker.IsBusy = True Then
            Exit Sub
        End If

        SaveAppsWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs the loader's backupgroups command. The listing check only requires that a read has
    ''' filled the list; the listed entries are not passed to the loader.
    ''' </summary>
    Sub SaveAppsWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveAppsWorker.DoWork
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf SaveAppsWorker_DoWork), sender, e) : Exit Sub

        If JavaLoaderBox.Items.Count = 0 Then
            MsgBox("Please Read your file system first before saving any files.")
        Else
            Dim AppsBackup As New Process()
            Dim Parameters As New ProcessStartInfo("JavaLoader.exe",
                                                   " -u -w" + DevicePass.Text + " backupgroups")
            Parameters.UseShellExecute = False
            Parameters.CreateNoWindow = True
            Parameters.RedirectStandardOutput = True
            AppsBackup.StartInfo = Parameters
            AppsBackup.Start()

            Dim Refusal As String = LoaderRefusal(AppsBackup)

            My.Settings.CodList = ""

            If Refusal IsNot Nothing Then
                ToolStripStatusLabel1.Text = "The Apps could not be saved. " & Refusal
                MsgBox("The Apps could not be saved. " & Refusal)
            Else
                ToolStripStatusLabel1.Text = "All Apps + .jads have been saved to the current directory."

                MsgBox("All Apps + .jads have been saved to the current directory.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Guarded like the other worker-backed buttons; RestoreAppsWorker carries out the restore.
    ''' </summary>
    Sub RestoreApps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreApps.Click
        If RestoreAppsWorker.IsBusy = True Then
            Exit Sub
        End If

        RestoreAppsWorker.RunWorkerAsync()
    End Sub
End Class
