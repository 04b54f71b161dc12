Imports System.IO

Public Class OTATests
    ''' <summary>
    ''' Each test instance takes its own folder from Program.Scratch, and the constructor points
    ''' OTADir at it with a trailing backslash, the exact form the cancel test expects back.
    ''' </summary>
    Private ReadOnly Work As String = Program.Scratch()

    Public Sub New()
        Program.ResetSettings()
        My.Settings.OTADir = Work & "\"
        ' Chat.jad lists two modules by names relative to its own folder; Bad.jad's MIDlet-Name
        ' holds a parent-directory step, which the refusal test expects to be rejected as a folder
        ' name.
        Servers.Serve("http://ota.example/apps/Chat.jad", String.Join(vbCrLf, {"MIDlet-Name: Chat", "MIDlet-Version: 3.0", "MIDlet-Vendor: Talkers", "MIDlet-Description: Chatting", "RIM-COD-URL-1: Chat.cod", "RIM-COD-URL-2: Chat-1.cod", "RIM-COD-Size-1: 4", "RIM-COD-Size-2: 6"}))
        Servers.Serve("http://ota.example/apps/Chat.cod", "cod1")
        Servers.Serve("http://ota.example/apps/Chat-1.cod", "cod two")
        Servers.Serve("http://ota.example/apps/Bad.jad", "MIDlet-Name: ../Bad" & vbCrLf & "RIM-COD-URL-1: Bad.cod")
    End Sub

    Private Sub Download(ByVal p As Program, ByVal Link As String)
        p.Run(Sub() p.Form.OTALink.Text = Link)
        p.Click(p.Form.DownloadOTA)
        ' Download returns only once the button is enabled again and the worker is no longer busy,
        ' then calls Idle before the caller asserts.
        p.WaitFor(Function() p.Read(Function() p.Form.DownloadOTA.Enabled AndAlso Not p.Form.OTAWorker.IsBusy))
        p.Idle()
    End Sub

    <Fact>
    Public Sub DownloadsTheJadAndEachCodItListsAndConvertsToAlx()
        Using p As New Program(MsgBoxResult.No)
            p.Run(Sub() p.Form.Convert2Alx.Checked = True)
            Download(p, "http://ota.example/apps/Chat.jad")
            Assert.Equal({"Chat", "3.0", "Talkers", "Chatting"}, p.Read(Function() {p.Form.OTAName.Text, p.Form.OTAVersion.Text, p.Form.OTAVendor.Text, p.Form.OTADesc.Text}))
            p.AssertSaid("Your Chat has been downloaded Chat.alx has been created!")
            ' The newest FilePathBox entry is the created alx; GetFullPath normalizes it before it
            ' is compared with the expected path.
            Assert.Equal(Path.Combine(Work, "Chat", "Chat.alx"), Path.GetFullPath(p.Read(Function() p.Form.FilePathBox.Items(p.Form.FilePathBox.Items.Count - 1).ToString())))
            ' A descriptor that lists no module is downloaded alone.
            Servers.Serve("http://ota.example/apps/Empty.jad", "MIDlet-Name: Empty" & vbCrLf & "MIDlet-Version: 1.0")
            p.Run(Sub() p.Form.Convert2Alx.Checked = False)
            Download(p, "http://ota.example/apps/Empty.jad")
            p.AssertSaid("Your Empty OTA has been downloaded!")
        End Using
        Dim Folder = Path.Combine(Work, "Chat")
        ' Ordinal order puts Chat-1.cod before Chat.alx because '-' sorts before '.'; the list
        ' also shows that the empty descriptor added nothing to the Chat folder.
        Assert.Equal({"Chat-1.cod", "Chat.alx", "Chat.cod", "Chat.jad"}, Directory.GetFiles(Folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.Equal("cod two", File.ReadAllText(Path.Combine(Folder, "Chat-1.cod")))
        Assert.Contains(vbTab & vbTab & vbTab & vbTab & " Chat-1.cod", File.ReadAllText(Path.Combine(Folder, "Chat.alx")))
    End Sub

    <Fact>
    Public Sub RefusesALinkWithoutJadAnEmptySaveFolderAndAnUnsafeName()
        Using p As New Program(MsgBoxResult.No)
            p.Run(Sub() p.Form.OTALink.Text = "http://ota.example/apps/Chat.cod")
            p.Click(p.Form.DownloadOTA)
            p.AssertSaid("Your URL must end in .jad for the OTA to be downloaded.")
            p.Run(Sub()
                      p.Form.OTALink.Text = "http://ota.example/apps/Chat.jad"
                      p.Form.OTASave.Text = ""
                  End Sub)
            p.Click(p.Form.DownloadOTA)
            p.AssertSaid("You must choose a folder to save your OTA to.")
            p.Run(Sub() p.Form.OTASave.Text = Work & "\")
            Download(p, "http://ota.example/apps/Bad.jad")
            p.AssertSaid("The MIDlet-Name in this JAD cannot be used as a folder name.")
        End Using
        ' Work stays empty: neither refusal nor the unsafe name created a file or folder there.
        Assert.Empty(Directory.GetFileSystemEntries(Work))
    End Sub

    <Fact>
    Public Sub TheSaveFolderIsBrowsedAndCancelTakesTheCurrentFolder()
        Dim Elsewhere = Path.Combine(Work, "elsewhere")
        Directory.CreateDirectory(Elsewhere)
        Using p As New Program(MsgBoxResult.No, Elsewhere)
            p.ClickOn(p.Form.OTALink)
            Assert.Equal("", p.Read(Function() p.Form.OTALink.Text))
            p.Click(p.Form.OTABrowse)
            ' The folder passed to Program is what the first browse puts into OTASave, with a
            ' trailing backslash; after Cancel, OTADir keeps the folder that was already set.
            Assert.Equal(Elsewhere & "\", p.Read(Function() p.Form.OTASave.Text))
            p.Answer(DialogResult.Cancel)
            p.Click(p.Form.OTABrowse)
            Assert.Equal(Work & "\", My.Settings.OTADir)
        End Using
    End Sub
End Class
