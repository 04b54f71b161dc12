Imports System.IO

''' <summary>
''' Drives the running program through Program and checks it against local HTTP and FTP servers
''' started by Servers. The update test serves the same version, then a newer one, then none, and
''' reads the status label or the dialogs after each check; it ends by reading the HTTP request log.
''' The upload test drops a 300-byte module, fills in the creation fields and checks the size of the
''' file that reaches the FTP root.
''' </summary>
Public Class ServerTests
    <Fact>
    Public Sub UpdateCheckReachesTheUpdateSite()
        Program.ResetSettings()
        Servers.Serve("http://www.sellevik.com/BBHTool/bbh.txt", "2.4")
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.CheckForUpdatesToolStripMenuItem)
            Assert.Equal("You have the latest version of AlviVex by teltetro", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
            Servers.Serve("http://www.sellevik.com/BBHTool/bbh.txt", "2.5")
            ' Answers are used in order, so the dialog that the newer version brings needs its own
            ' No.
            p.Answer(MsgBoxResult.No)
            p.Click(p.Form.CheckForUpdatesToolStripMenuItem)
            p.AssertSaid("You do not have the latest version of AlviVex")
            ' With the served file gone, the check fails and reports the failure in the status
            ' label.
            File.Delete(Path.Combine(Servers.Site, "www.sellevik.com", "BBHTool", "bbh.txt"))
            p.Click(p.Form.CheckForUpdatesToolStripMenuItem)
            Assert.StartsWith("Could not check for updates: ", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
        End Using
        Assert.Contains("GET http://www.sellevik.com/BBHTool/bbh.txt", Servers.Requests())
    End Sub

    <Fact>
    Public Sub UploadLandsOnTheOTAHost()
        Program.ResetSettings()
        Servers.StartFtp()
        Dim Work = Program.Scratch()
        Program.MakeFile(Path.Combine(Work, "App.cod"), 300)
        My.Settings.CaJDir = Work & "/"
        Using p As New Program(MsgBoxResult.No)
            p.Drop(p.Form.FileBox, Path.Combine(Work, "App.cod"))
            p.Run(Sub()
                      p.Form.AppText.Text = "App"
                      p.Form.VersionText.Text = "1.0"
                      p.Form.VendorText.Text = "Me"
                      p.Form.FileText.Text = "App"
                      p.Form.FileType.SelectedItem = "OTA (.jad)"
                      p.Form.UploadIt.Checked = True
                  End Sub)
            p.Click(p.Form.Create)
            p.AssertSaid("You're OTA has been uploaded to: http://www.otahost.example/OTA/App.jad")
        End Using
        ' These are the same 300 bytes the test made, so the whole module arrived.
        Assert.Equal(300, New FileInfo(Path.Combine(Servers.FtpRoot, "html", "OTA", "App.cod")).Length)
    End Sub
End Class
