Imports System.IO

''' <summary>Build-A-Hybrid is V.I.P. only: the tab stays disabled and these tests work behind it.</summary>
Public Class HybridTests
    ''' <summary>
    ''' Loader holds one folder per OS. Install is the 442 folder, and the 500 folder offers modules
    ''' for offline builds.
    ''' </summary>
    Private ReadOnly Work As String = Program.Scratch()
    Private ReadOnly Loader As String = Path.Combine(Work, "Loader Files")
    Private ReadOnly Install As String = Path.Combine(Loader, "9700 v5.0.0.442")

    Public Sub New()
        Program.ResetSettings()
        Directory.CreateDirectory(Path.Combine(Install, "Java"))
        ' Content of the form "own <name>" marks the install's original modules, so assertions can
        ' tell them from their replacements and backups.
        For Each Cod In {"net_rim_app_manager.cod", "net_rim_app_manager_console.cod", "net_rim_bb_camera.cod"}
            File.WriteAllText(Path.Combine(Install, "Java", Cod), "own " & Cod)
        Next
        Directory.CreateDirectory(Path.Combine(Loader, "9700 v5.0.0.500", "Java"))
        ' The second OS folder holds only a camera module.
        File.WriteAllText(Path.Combine(Loader, "9700 v5.0.0.500", "Java", "net_rim_bb_camera.cod"), "offline camera")
        My.Settings.LoaderDir = Loader & "\"
        My.Settings.InstallDir = Install & "\"
    End Sub

    ''' <summary>
    ''' This returns the current content of a module in the install's Java folder.
    ''' </summary>
    Private Function Java(ByVal Cod As String) As String
        Return File.ReadAllText(Path.Combine(Install, "Java", Cod))
    End Function

    Private Sub Build(ByVal p As Program)
        p.ClickOn(p.Form.BuildHybrid)
        ' The build runs on BaHWorker, so the test waits until it is no longer busy and then calls
        ' Idle before asserting.
        p.WaitFor(Function() p.Read(Function() Not p.Form.BaHWorker.IsBusy))
        p.Idle()
    End Sub

    <Fact>
    Public Sub BuildsOnlineAfterBackingUpJavaAndRestoresIt()
        For Each Cod In {"net_rim_app_manager.cod", "net_rim_app_manager_console.cod", "net_rim_bb_camera.cod"}
            ' Each served module's content starts with the version, so a swapped-in file shows
            ' where it came from.
            Servers.Serve("https://downloads.example/BBHTool/BaH/5.0.0.421/" & Cod, "5.0.0.421 " & Cod)
        Next
        Using p As New Program(MsgBoxResult.No)
            Assert.False(p.Read(Function() p.Form.BaHTab.Enabled))
            p.Run(Sub()
                      p.Form.AppManager.SelectedItem = "5.0.0.421"
                      p.Form.Camera.SelectedItem = "5.0.0.421"
                      p.Form.GPS.SelectedItem = "5.0.0.421"
                  End Sub)
            ' Picking a version also shows it in the AppMgr and CameraText labels.
            Assert.Equal({"5.0.0.421", "5.0.0.421"}, p.Read(Function() {p.Form.AppMgr.Text, p.Form.CameraText.Text}))
            Build(p)
            ' The console module is replaced as well, by the app manager choice alone.
            Assert.Equal("5.0.0.421 net_rim_app_manager_console.cod", Java("net_rim_app_manager_console.cod"))
            Assert.Equal("5.0.0.421 net_rim_bb_camera.cod", Java("net_rim_bb_camera.cod"))
            ' The original camera module is backed up to JavaBackup beside Java before it is
            ' replaced.
            Assert.Equal("own net_rim_bb_camera.cod", File.ReadAllText(Path.Combine(Install, "JavaBackup", "net_rim_bb_camera.cod")))
            p.AssertSaid("No net_rim_bb_gps_ee.cod exists. Make sure you have selected the right OS folder.")
            Assert.Equal(11, p.Read(Function() p.Form.BaHProgressBar.Value))
            ' RestoreJava puts the originals back and then removes JavaBackup.
            p.ClickOn(p.Form.RestoreJava)
            Assert.Equal("own net_rim_bb_camera.cod", Java("net_rim_bb_camera.cod"))
            Assert.False(Directory.Exists(Path.Combine(Install, "JavaBackup")))
        End Using
        Assert.Contains("CONNECT downloads.example:443", Servers.Requests())
    End Sub

    <Fact>
    Public Sub BuildsOfflineFromAnotherOSFolder()
        Using p As New Program(MsgBoxResult.No)
            ' In offline mode the camera choices are the OS folder names found under LoaderDir.
            p.ClickOn(p.Form.OfflineMode)
            Assert.Equal({"9700 v5.0.0.442", "9700 v5.0.0.500"}, p.Read(Function() p.Form.Camera.Items.Cast(Of String).OrderBy(Function(i) i).ToArray()))
            p.Run(Sub() p.Form.Camera.SelectedItem = "9700 v5.0.0.500")
            Build(p)
            Assert.Equal("offline camera", Java("net_rim_bb_camera.cod"))
            ' An offline build keeps its backup in Java\Backup, not in JavaBackup.
            Assert.Equal("own net_rim_bb_camera.cod", File.ReadAllText(Path.Combine(Install, "Java", "Backup", "net_rim_bb_camera.cod")))
            ' A second build keeps the backup of the install's own files.
            p.Answer(MsgBoxResult.Yes)
            Build(p)
            ' Answering Yes on the second build must still leave the originals in the backup, not
            ' "offline camera".
            Assert.Equal("own net_rim_bb_camera.cod", File.ReadAllText(Path.Combine(Install, "Java", "Backup", "net_rim_bb_camera.cod")))
            p.ClickOn(p.Form.OfflineMode)
            ' Leaving offline mode brings the version choices back.
            Assert.Contains("5.0.0.421", p.Read(Function() p.Form.Camera.Items.Cast(Of String).ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub AnExistingBackupIsKeptWhenTheUserSaysNo()
        Directory.CreateDirectory(Path.Combine(Install, "JavaBackup"))
        ' Both questions are answered No, so the existing backup is kept and the build stops.
        Using p As New Program(MsgBoxResult.No, MsgBoxResult.No)
            p.Run(Sub() p.Form.Camera.SelectedItem = "5.0.0.421")
            Build(p)
            p.AssertSaid("There is currently already a back up of your Java folder")
            Assert.Contains("Please remove/rename it before you continue.", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
        End Using
        Assert.Equal("own net_rim_bb_camera.cod", Java("net_rim_bb_camera.cod"))
        ' The backup folder is left as it was, empty, and Java still holds the original camera
        ' module.
        Assert.Empty(Directory.GetFiles(Path.Combine(Install, "JavaBackup")))
    End Sub

    <Fact>
    Public Sub FileSwapperSwapsThePickedFilesIn()
        ' The given path is the module picked for swapping in.
        Using p As New Program(MsgBoxResult.No, Path.Combine(Loader, "9700 v5.0.0.500", "Java", "net_rim_bb_camera.cod"))
            p.ClickOn(p.Form.SwapList)
            p.AssertSaid("1 file(s) swapped into your OS")
        End Using
        Assert.Equal("offline camera", Java("net_rim_bb_camera.cod"))
        ' The swapped-out original is kept in Java\Backup.
        Assert.Equal("own net_rim_bb_camera.cod", File.ReadAllText(Path.Combine(Install, "Java", "Backup", "net_rim_bb_camera.cod")))
    End Sub
End Class
