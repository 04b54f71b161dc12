Imports System.IO

Public Class PhoneToolsTests
    Private ReadOnly Work As String = Program.Scratch()
    ''' <summary>
    ''' Handset holds the phone's state as files: the installed modules under cod and the key lines
    ''' of device.txt, which the tests read back directly.
    ''' </summary>
    Private ReadOnly Handset As String = Path.Combine(Work, "Handset")

    ''' <summary>JavaLoader.exe beside the tool, and a handset plugged in with a password.</summary>
    Public Sub New()
        Program.ResetSettings()
        Program.PlaceProgram("JavaLoader.exe")
        For Each Cod In {"net_rim_bb_app_center.cod", "net_rim_font_arial.cod", "Tetris.cod", "Tetris-1.cod", "App_eu.cod"}
            Program.MakeFile(Path.Combine(Handset, "cod", Cod), 100)
        Next
        ' device.txt holds Key: value lines read back by DeviceSays; FreeMemory 20 and TotalMemory
        ' 64 set up the memory-recovery arithmetic, and ITPolicy company is the value factory
        ' reset changes.
        File.WriteAllLines(Path.Combine(Handset, "device.txt"), {"PIN: 2a1b3c4d", "Password: secret", "Time: 2010-01-01 00:00:00", "FreeMemory: 20", "TotalMemory: 64", "ITPolicy: company"})
        ' The first event line has trailing spaces, which the read trims.
        File.WriteAllLines(Path.Combine(Handset, "eventlog.txt"), {"a Radio on  ", "b Radio off"})
        ' groups.txt ties the Tetris app to its two modules; saving apps writes Tetris.jad, and
        ' restoring reinstalls both modules.
        File.WriteAllLines(Path.Combine(Handset, "groups.txt"), {"Tetris: Tetris.cod Tetris-1.cod"})
    End Sub

    Private Function OnHandset() As String()
        ' Names are sorted by ordinal, so capitals come before lowercase and Tetris-1.cod comes
        ' before Tetris.cod, as '-' sorts before '.'.
        Return Directory.GetFiles(Path.Combine(Handset, "cod")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Private Function DeviceSays(ByVal Key As String) As String
        ' Takes the first line starting with the key and a colon, drops the key and colon and
        ' trims the rest; First throws if no line matches.
        Return File.ReadAllLines(Path.Combine(Handset, "device.txt")).First(Function(l) l.StartsWith(Key & ":")).Substring(Key.Length + 1).Trim()
    End Function

    Private Function Connected() As Program
        ' Connected returns a Program built with a No answer, with the handset's password entered
        ' and Connect clicked; the caller owns it and disposes it with Using.
        Dim p As New Program(MsgBoxResult.No)
        p.Run(Sub() p.Form.DevicePass.Text = "secret")
        p.Click(p.Form.ConnectPhone)
        Return p
    End Function

    Private Sub Read(ByVal p As Program)
        p.Click(p.Form.ReadFiles)
        ' Read waits until the read worker is no longer busy and SaveRead is enabled, and calls no
        ' Idle, unlike Await.
        p.WaitFor(Function() p.Read(Function() Not p.Form.ReadFilesWorker.IsBusy AndAlso p.Form.SaveRead.Enabled))
    End Sub

    Private Sub Await(ByVal p As Program, ByVal Worker As ComponentModel.BackgroundWorker)
        p.WaitFor(Function() p.Read(Function() Not Worker.IsBusy))
        p.Idle()
    End Sub

    <Fact>
    Public Sub ConnectShowsThePINOrThePlugInMessage()
        Using p = Connected()
            ' The PIN from device.txt is shown upper-cased: 2a1b3c4d becomes 2A1B3C4D.
            Assert.Equal("2A1B3C4D", p.Read(Function() p.Form.UserPIN.Text))
            Assert.True(p.Read(Function() p.Form.FileSystemBox.Visible AndAlso p.Form.OtherBox.Visible))
            p.Run(Sub() p.Form.DevicePass.Text = "wrong")
            ' The label is preset so the check shows that a wrong password leaves it untouched.
            p.Run(Sub() p.Form.UserPIN.Text = "Not Connected")
            p.Click(p.Form.ConnectPhone)
            Assert.Equal("Not Connected", p.Read(Function() p.Form.UserPIN.Text))
            ' Deleting the handset folder makes Connect report that no phone is plugged in.
            Directory.Delete(Handset, True)
            p.Click(p.Form.ConnectPhone)
            p.AssertSaid("Please plug your phone in and try again")
        End Using
    End Sub

    <Fact>
    Public Sub ListJobsRefuseBeforeARead()
        Using p = Connected()
            Read(p)
            ' Clicking Connect after the read makes every list job refuse as if nothing had been
            ' read; saving all modules and saving apps give the same message, hence the count of
            ' two.
            p.Click(p.Form.ConnectPhone)
            p.Click(p.Form.SaveRead)
            Await(p, p.Form.SaveReadWorker)
            p.Click(p.Form.RemoveCOD)
            Await(p, p.Form.RemoveFilesWorker)
            p.Click(p.Form.SaveAllCods)
            Await(p, p.Form.SaveAllWorker)
            p.Click(p.Form.SaveApps)
            Await(p, p.Form.SaveAppsWorker)
            p.AssertSaid("Please Read your file system first before trying to save the read.")
            p.AssertSaid("Please Read your file system first before removing any files.")
            Assert.Equal(2, p.Dialogs.Where(Function(d) d.Contains("Please Read your file system first before saving any files.")).Count)
        End Using
        Assert.Equal(5, OnHandset().Length)
    End Sub

    <Fact>
    Public Sub FileSystemIsReadSavedInstalledRemovedAndSaved()
        Program.MakeFile(Path.Combine(Work, "new folder", "Maps.cod"), 100)
        Using p = Connected()
            Read(p)
            ' The list keeps Tetris.cod before Tetris-1.cod, unlike the ordinal order OnHandset
            ' uses.
            Assert.Equal({"App_eu.cod", "net_rim_bb_app_center.cod", "net_rim_font_arial.cod", "Tetris.cod", "Tetris-1.cod"}, p.Read(Function() p.Form.JavaLoaderBox.Items.Cast(Of String).ToArray()))
            Assert.Equal("Total Files: 5", p.Read(Function() p.Form.ReadCount.Text))
            p.Click(p.Form.SaveRead)
            Await(p, p.Form.SaveReadWorker)
            ' The saved read has one line per listed module: five.
            Assert.Equal(5, File.ReadAllLines(Path.Combine(Work, "SystemRead.txt")).Length)
            ' The answered path is the file the install picks.
            p.Answer(Path.Combine(Work, "new folder", "Maps.cod"))
            p.Click(p.Form.InstallCOD)
            p.WaitFor(Function() OnHandset().Contains("Maps.cod"))
            p.Run(Sub()
                      p.Form.JavaLoaderBox.SelectedItems.Add("Tetris.cod")
                      p.Form.JavaLoaderBox.SelectedItems.Add("Tetris-1.cod")
                  End Sub)
            Assert.Equal("2 of 5 selected.", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
            p.Click(p.Form.SaveCOD)
            Await(p, p.Form.SaveFilesWorker)
            p.WaitFor(Function() File.Exists(Path.Combine(Work, "Tetris-1.cod")))
            p.Run(Sub() p.Form.DevicePass.Text = "wrong")
            p.Click(p.Form.RemoveCOD)
            Await(p, p.Form.RemoveFilesWorker)
            ' With a wrong password the removal is refused with the device's error, and the
            ' selected modules stay on the handset.
            p.AssertSaid("The .COD file(s) could not be removed. Error: invalid password")
            Assert.Contains("Tetris.cod", OnHandset())
            p.Run(Sub() p.Form.DevicePass.Text = "secret")
            p.Click(p.Form.RemoveCOD)
            Await(p, p.Form.RemoveFilesWorker)
            Assert.DoesNotContain("Tetris.cod", OnHandset())
            p.Click(p.Form.SaveAllCods)
            Await(p, p.Form.SaveAllWorker)
            p.AssertSaid("All .COD(s) have been saved to the current directory.")
        End Using
        Assert.Equal({"App_eu.cod", "Maps.cod", "net_rim_bb_app_center.cod", "net_rim_font_arial.cod"}, OnHandset())
        Assert.Equal(5, Directory.GetFiles(Path.Combine(Work, "Dump")).Length)
    End Sub

    <Fact>
    Public Sub EventLogIsReadSavedAndCleared()
        Using p = Connected()
            p.Click(p.Form.ReadEventLog)
            Await(p, p.Form.ReadLogWorker)
            Assert.Equal({"a Radio on", "b Radio off"}, p.Read(Function() p.Form.JavaLoaderBox.Items.Cast(Of String).ToArray()))
            p.Click(p.Form.SaveEventLog)
            Await(p, p.Form.SaveLogWorker)
            Assert.Equal({"a Radio on", "b Radio off"}, File.ReadAllLines(Path.Combine(Work, "EventLog.txt")))
            p.Click(p.Form.ClearEventLog)
            ' Clearing empties eventlog.txt; a fresh read then lists nothing, re-enables ReadFiles
            ' and sets the status text.
            p.WaitFor(Function() File.ReadAllText(Path.Combine(Handset, "eventlog.txt")) = "")
            p.Click(p.Form.ReadEventLog)
            Await(p, p.Form.ReadLogWorker)
            Assert.Empty(p.Read(Function() p.Form.JavaLoaderBox.Items))
            Assert.True(p.Read(Function() p.Form.ReadFiles.Enabled))
            Assert.Equal("Device Event Log read, Displaying Event Log above", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
        End Using
    End Sub

    <Fact>
    Public Sub AppsAreSavedAndRestored()
        Using p = Connected()
            Read(p)
            p.Click(p.Form.SaveApps)
            Await(p, p.Form.SaveAppsWorker)
            p.WaitFor(Function() File.Exists(Path.Combine(Work, "Tetris.jad")))
            For Each Cod In {"Tetris.cod", "Tetris-1.cod"}
                File.Delete(Path.Combine(Handset, "cod", Cod))
            Next
            ' After the modules are deleted, a wrong password refuses the restore; the right one
            ' reinstalls both modules from the saved app.
            p.Run(Sub() p.Form.DevicePass.Text = "wrong")
            p.Click(p.Form.RestoreApps)
            Await(p, p.Form.RestoreAppsWorker)
            p.AssertSaid("The Apps could not be restored. Error: invalid password")
            p.Run(Sub() p.Form.DevicePass.Text = "secret")
            p.Click(p.Form.RestoreApps)
            Await(p, p.Form.RestoreAppsWorker)
            Assert.True(OnHandset().Contains("Tetris-1.cod") AndAlso OnHandset().Contains("Tetris.cod"))
            p.AssertSaid("All Apps have been restored to the current device.")
        End Using
    End Sub

    <Fact>
    Public Sub ScreenshotIsShownTimeSyncedAndMemoryRecovered()
        Using p = Connected()
            p.Click(p.Form.Screenshot)
            Assert.Equal(New Size(320, 240), p.Read(Function() AlviVex.My.Forms.SSViewer.PictureBox1.Image.Size))
            Dim Shot = p.Read(Function() AlviVex.My.Forms.SSViewer.FileName.Text)
            ' The screenshot is 320 by 240 and is saved in Work under a name starting with today's
            ' date in MM_dd_yyyy_ form.
            Assert.StartsWith("Screenshot-" & Date.Now.ToString("MM_dd_yyyy_"), Shot)
            Assert.True(File.Exists(Path.Combine(Work, Shot)))
            p.Click(p.Form.SyncTime)
            p.WaitFor(Function() DeviceSays("Time").StartsWith(Date.Now.ToString("yyyy-MM-dd")))
            ' Recovering 30 raises FreeMemory from 20 to 50; a second recovery would give 80 but
            ' stops at the 64 total.
            p.Run(Sub() p.Form.RecoverMemoryAmount.Value = 30)
            p.Click(p.Form.RecoveryMem)
            p.WaitFor(Function() DeviceSays("FreeMemory") = "50")
            p.Click(p.Form.RecoveryMem)
            p.WaitFor(Function() DeviceSays("FreeMemory") = "64")
        End Using
    End Sub

    <Fact>
    Public Sub EachHandsetJobTellsARefusal()
        Program.MakeFile(Path.Combine(Work, "new", "Maps.cod"), 100)
        Using p = Connected()
            Read(p)
            p.Run(Sub()
                      p.Form.JavaLoaderBox.SelectedItems.Add("Tetris.cod")
                      p.Form.DevicePass.Text = "wrong"
                  End Sub)
            p.Click(p.Form.SaveCOD)
            Await(p, p.Form.SaveFilesWorker)
            p.Click(p.Form.SaveAllCods)
            Await(p, p.Form.SaveAllWorker)
            p.Click(p.Form.SaveApps)
            Await(p, p.Form.SaveAppsWorker)
            p.Answer(Path.Combine(Work, "new", "Maps.cod"))
            p.Click(p.Form.InstallCOD)
            p.Click(p.Form.ClearEventLog)
            p.Click(p.Form.SyncTime)
            p.Click(p.Form.RecoveryMem)
            ' Each prompt is answered Yes with the typed confirmation word, so the jobs reach the
            ' device and fail only on the wrong password.
            p.Answer(MsgBoxResult.Yes, "reset")
            p.Click(p.Form.FactoryReset)
            p.Answer(MsgBoxResult.Yes, "wipe")
            p.Click(p.Form.WipeDevice)
            ' Nine jobs are each refused with the device's invalid-password error; afterwards all
            ' five modules remain and Dump holds no file.
            For Each Refusal In {"The selected .COD(s) could not be saved.", "The .COD(s) could not be saved.", "The Apps could not be saved.", "The selected .COD(s) could not be installed.", "Your Event Log could not be cleared.", "Your Device's time could not be synced.", "Memory could not be recovered on your Device.", "Your Device's IT Policy could not be restored to factory settings.", "Your Device could not be wiped."}
                p.AssertSaid(Refusal & " Error: invalid password")
            Next
        End Using
        Assert.Equal(5, OnHandset().Length)
        Assert.Empty(Directory.GetFiles(Path.Combine(Work, "Dump")))
    End Sub

    <Fact>
    Public Sub FactoryResetAndWipeNeedBothConfirmations()
        Using p = Connected()
            p.Answer(MsgBoxResult.No)
            p.Click(p.Form.FactoryReset)
            p.Answer(MsgBoxResult.Yes, "rest")
            p.Click(p.Form.FactoryReset)
            p.Answer(MsgBoxResult.Yes, "wip")
            p.Click(p.Form.WipeDevice)
            ' A No, a misspelled reset word and a misspelled wipe word each stop their job; with
            ' no change to wait for, a fixed two-second pause precedes the checks that nothing
            ' changed.
            Threading.Thread.Sleep(2000)
            Assert.Equal("company", DeviceSays("ITPolicy"))
            Assert.Equal(5, OnHandset().Length)
            p.Answer(MsgBoxResult.Yes, "reset")
            p.Click(p.Form.FactoryReset)
            ' The correct word lets the reset set ITPolicy to factory, and the wipe then leaves
            ' two modules in cod.
            p.WaitFor(Function() DeviceSays("ITPolicy") = "factory")
            p.Answer(MsgBoxResult.Yes, "wipe")
            p.Click(p.Form.WipeDevice)
            p.WaitFor(Function() OnHandset().Length = 2)
            p.AssertSaid("Your Device has been successfully wiped.")
        End Using
    End Sub

    <Fact>
    Public Sub LiveShrinkErasesTheTickedModulesFromTheHandset()
        ' Seven modules are present; the four ticks, answered Yes, take out app_center, App_eu,
        ' memo and task, leaving three.
        For Each Cod In {"net_rim_bb_memo_app.cod", "net_rim_bb_task_app.cod"}
            Program.MakeFile(Path.Combine(Handset, "cod", Cod), 100)
        Next
        Using p = Connected()
            p.ClickOn(p.Form.AppCenter)
            p.ClickOn(p.Form.RemoveLangs)
            p.ClickOn(p.Form.MemoPad)
            p.ClickOn(p.Form.Tasks)
            p.Answer(MsgBoxResult.Yes)
            p.Click(p.Form.LiveShrink)
            Await(p, p.Form.LiveShrinkWorker)
            p.WaitFor(Function() OnHandset().Length = 3)
            p.AssertSaid(".COD file(s) were successfully removed.")
        End Using
        Assert.Equal({"Tetris-1.cod", "Tetris.cod", "net_rim_font_arial.cod"}, OnHandset())
    End Sub
End Class
