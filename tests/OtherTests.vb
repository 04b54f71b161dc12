Imports System.IO

Public Class OtherTests
    Private ReadOnly Work As String = Program.Scratch()
    Private ReadOnly Install As String = Path.Combine(Work, "9700 v5.0.0.442")

    Public Sub New()
        Program.ResetSettings()
        ' The install gets one Java module and an empty GSM folder; InstallDir keeps a trailing
        ' backslash.
        Program.MakeFile(Path.Combine(Install, "Java", "net_rim_bb_browser_lib.cod"))
        Directory.CreateDirectory(Path.Combine(Install, "GSM"))
        My.Settings.InstallDir = Install & "\"
    End Sub

    Private Sub Await(ByVal p As Program, ByVal Worker As ComponentModel.BackgroundWorker)
        ' Await waits for the given worker to stop being busy, then calls Idle before the caller
        ' asserts on messages or files.
        p.WaitFor(Function() p.Read(Function() Not Worker.IsBusy))
        p.Idle()
    End Sub

    Private Sub Choose(ByVal p As Program, ByVal Device As String)
        ' The tab is selected before the device within the same Run call, so the device change is
        ' handled with the Other tab showing.
        p.Run(Sub()
                  p.Form.TabControl1.SelectedTab = p.Form.OtherTab
                  p.Form.DeviceComboBox.SelectedItem = Device
              End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingADeviceShowsItsRadioListAndTheRadioIsSwapped()
        File.WriteAllText(Path.Combine(Install, "GSM", "radio.sfi"), "old radio")
        Servers.Serve("https://downloads.example/BBHTool/Radio/9700/5.0.0.442/radio.sfi", "new radio")
        Using p As New Program(MsgBoxResult.No)
            Choose(p, "9800 (Torch)")
            ' A Torch shows neither radio list; a Bold shows only the 9700 list.
            Assert.False(p.Read(Function() p.Form.ComboBox9700.Visible OrElse p.Form.ComboBox9000.Visible))
            Choose(p, "9700 (Bold)")
            Assert.True(p.Read(Function() p.Form.ComboBox9700.Visible AndAlso Not p.Form.ComboBox9000.Visible))
            ' Choosing Leave It! makes the swap keep the existing radio untouched.
            p.Run(Sub() p.Form.ComboBox9700.SelectedItem = "Leave It!")
            p.Click(p.Form.Swap)
            Await(p, p.Form.SwapWorker)
            Assert.Equal("old radio", File.ReadAllText(Path.Combine(Install, "GSM", "radio.sfi")))
            p.Run(Sub() p.Form.ComboBox9700.SelectedItem = "5.0.0.442")
            p.Click(p.Form.Swap)
            Await(p, p.Form.SwapWorker)
            p.AssertSaid("Your radio has been swapped to 5.0.0.442!")
            p.Click(p.Form.Swap)
            Await(p, p.Form.SwapWorker)
            Choose(p, "8900 (Curve)")
            p.Click(p.Form.Swap)
            Await(p, p.Form.SwapWorker)
            ' Two of the four swaps end with the radio left as it is; the checks after disposal
            ' show the new radio in place and the first radio kept in GSM\Backup.
            Assert.Equal(2, p.Dialogs.Where(Function(d) d.Contains("Your radio has been left as it is.")).Count)
        End Using
        Assert.Equal("new radio", File.ReadAllText(Path.Combine(Install, "GSM", "radio.sfi")))
        Assert.Equal("old radio", File.ReadAllText(Path.Combine(Install, "GSM", "Backup", "radio.sfi")))
        ' The radio is fetched over https, which shows up in Servers.Requests as a CONNECT to port
        ' 443.
        Assert.Contains("CONNECT downloads.example:443", Servers.Requests())
    End Sub

    <Fact>
    Public Sub HybridFilesAreFetchedAndTheOldOnesKept()
        File.WriteAllText(Path.Combine(Install, "Java", "net_rim_bb_browser_lib.cod"), "old")
        For Each Listed In {"OS52Files/net_rim_bb_browser_lib.cod", "OS52Files/net_rim_bb_maps_app.cod", "OS52Files/net_rim_bb_universalsearch.cod", "OS6Files/net_rim_bb_browser_daemon.cod", "OS6Files/net_rim_bb_social_feeds.cod", "OS6Files/net_rim_bb_universalsearch_app.cod"}
            ' Each served body is its own listed path, so a file's content tells which entry it
            ' came from.
            Servers.Serve("https://files.example/tool/" & Listed, Listed)
        Next
        ' The Hybrid Files box is hidden from the start (nothing shows it): its button is clicked behind it.
        Using p As New Program(MsgBoxResult.No, MsgBoxResult.Yes)
            ' With only the 5.2 set ticked, the browser library is replaced by its 5.2 copy, no
            ' 6.0 module appears, and the old library is kept in Java\Backup.
            p.Run(Sub() p.Form.OS52Files.Checked = True)
            p.ClickOn(p.Form.AddHybridFiles)
            Await(p, p.Form.AddHybridFileWorker)
            Assert.Equal("OS52Files/net_rim_bb_browser_lib.cod", File.ReadAllText(Path.Combine(Install, "Java", "net_rim_bb_browser_lib.cod")))
            Assert.False(File.Exists(Path.Combine(Install, "Java", "net_rim_bb_social_feeds.cod")))
            Assert.Equal("old", File.ReadAllText(Path.Combine(Install, "Java", "Backup", "net_rim_bb_browser_lib.cod")))
            p.Run(Sub() p.Form.OS52Files.Checked = False)
            ' With the box unticked and Yes answered, both sets are added: three 5.2 and three 6.0
            ' modules, one replacing the existing library, give six files in Java, since GetFiles
            ' does not count the Backup folder.
            p.Answer(MsgBoxResult.Yes)
            p.ClickOn(p.Form.AddHybridFiles)
            Await(p, p.Form.AddHybridFileWorker)
            p.AssertSaid("Added OS 5.2/6.0 Files To Your Install!")
        End Using
        Assert.Equal(6, Directory.GetFiles(Path.Combine(Install, "Java")).Length)
        ' The backup still holds the first library, so the second run did not overwrite it with
        ' the first run's download.
        Assert.Equal("old", File.ReadAllText(Path.Combine(Install, "Java", "Backup", "net_rim_bb_browser_lib.cod")))
        Assert.Contains("CONNECT files.example:443", Servers.Requests())
    End Sub

    <Fact>
    Public Sub LinkIsShortenedCopiedTweetedAndRedirects()
        Program.ExpectBrowser("http://www.twitter.com?status=http://tbz.me/mine")
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.TweetLink)
            ' Both refusals come before any input is given: tweeting with no shortened link and
            ' shrinking with an empty box.
            p.AssertSaid("There is no link to tweet!")
            p.Click(p.Form.ShrinkLink)
            Await(p, p.Form.URLShortenWorker)
            p.AssertSaid("Please enter the link you would like to shorten.")
            p.ClickOn(p.Form.UrlShrinkText)
            p.ClickOn(p.Form.CustomURL)
            p.Run(Sub()
                      p.Form.UrlShrinkText.Text = "http://example.com/page?a=1&b=2"
                      p.Form.Shortener.SelectedItem = "tbz.me"
                      p.Form.CustomURL.Text = "mine"
                      p.Form.Autocopy.Checked = True
                      p.Form.AutoTweetLink.Checked = True
                  End Sub)
            p.Click(p.Form.ShrinkLink)
            Await(p, p.Form.URLShortenWorker)
            ' The first shortener with the custom name mine yields that link; Autocopy puts it on
            ' the clipboard, and AutoTweetLink opens the one browser page expected at the start of
            ' the test.
            Assert.Equal("http://tbz.me/mine", p.Read(Function() p.Form.ShrunkUrl.Text))
            Assert.Equal("http://tbz.me/mine", p.Read(Function() Clipboard.GetText()))
            p.Run(Sub()
                      p.Form.Shortener.SelectedItem = "dcom.me"
                      p.Form.Autocopy.Checked = False
                      p.Form.AutoTweetLink.Checked = False
                  End Sub)
            ' Choosing the second shortener disables the custom name, so the link it returns is
            ' not built from mine.
            Assert.False(p.Read(Function() p.Form.CustomURL.Enabled))
            p.Click(p.Form.ShrinkLink)
            Await(p, p.Form.URLShortenWorker)
            Assert.StartsWith("http://dcom.me/", p.Read(Function() p.Form.ShrunkUrl.Text))
            Assert.NotEqual("http://dcom.me/mine", p.Read(Function() p.Form.ShrunkUrl.Text))
        End Using
        Assert.Equal("browser http://www.twitter.com?status=http://tbz.me/mine " & vbLf, Program.Recorded())
        Dim Follow = CType(Net.WebRequest.Create("http://tbz.me/mine"), Net.HttpWebRequest)
        ' Redirects are not followed, so the Location header of the shortened link's answer can be
        ' compared with the original page.
        Follow.AllowAutoRedirect = False
        Using Answer = Follow.GetResponse()
            Assert.Equal("http://example.com/page?a=1&b=2", Answer.Headers("Location"))
        End Using
    End Sub

    <Fact>
    Public Sub LatestTweetsOfTheTickedUsersAndOtherUser()
        ' The timelines carry XML entities, which the tweet box shows decoded as an ampersand and
        ' double quotes.
        Servers.Serve("http://api.twitter.com/1/statuses/user_timeline/WelsaZa.xml", "<statuses>" & vbLf & "  <text>New build &amp; more</text>" & vbLf & "</statuses>")
        Servers.Serve("http://api.twitter.com/1/statuses/user_timeline/someone.xml", "<statuses>" & vbLf & "  <text>Say &quot;hi&quot;</text>" & vbLf & "</statuses>")
        Servers.Serve("http://api.twitter.com/1/statuses/user_timeline/theiexplorers.xml", "<statuses>" & vbLf & "  <text>Crew news</text>" & vbLf & "</statuses>")
        Using p As New Program(MsgBoxResult.No)
            ' @BBTweaks has no timeline: the users after it are still pulled.
            p.Run(Sub()
                      p.Form.welsazatwitter.Checked = True
                      p.Form.BBTweaks.Checked = True
                      p.Form.theiexplorers.Checked = True
                  End Sub)
            p.ClickOn(p.Form.OtherUser)
            p.Click(p.Form.ShowTweets)
            Await(p, p.Form.PullTweetWorker)
            ' Each tweet is shown as the user, a colon and the text, one per line; carriage
            ' returns are stripped so the comparison holds whatever line ending the box uses.
            Assert.Equal("@WelsaZa: New build & more" & vbLf & "@theiexplorers: Crew news" & vbLf, p.Read(Function() p.Form.TweetBox.Text.Replace(vbCr, "")))
            p.Run(Sub()
                      p.Form.theiexplorers.Checked = False
                      p.Form.OtherUser.Text = "@someone"
                  End Sub)
            p.Click(p.Form.ShowTweets)
            Await(p, p.Form.PullTweetWorker)
            Assert.Equal("@WelsaZa: New build & more" & vbLf & "@someone: Say ""hi""" & vbLf, p.Read(Function() p.Form.TweetBox.Text.Replace(vbCr, "")))
            ' The leading @ typed into the other-user box is removed from the box.
            Assert.Equal("someone", p.Read(Function() p.Form.OtherUser.Text))
        End Using
    End Sub

    <Fact>
    Public Sub LatestOSAndHybridAreFoundForTheDevice()
        Servers.Serve("http://www.sellevik.com/BBHTool/9105/LatestOS.txt", "5.0.0.600" & vbLf & "http://downloads.example/OS/9105-5.0.0.600.exe")
        Servers.Serve("http://www.sellevik.com/BBHTool/8520/LatestHybrid.txt", "5.0.0.900 Hybrid" & vbLf & "http://downloads.example/Hybrid/8520.exe")
        Program.ExpectBrowser("http://downloads.example/OS/9105-5.0.0.600.exe")
        ' The answers are No at start, Yes to opening the 9105 OS download and No to the hybrid
        ' one, so only one browser opening is recorded; each latest file holds a version line,
        ' then a download line.
        Using p As New Program(MsgBoxResult.No, MsgBoxResult.Yes, MsgBoxResult.No)
            Choose(p, "9100/9105 (Pearl 3G)")
            p.Click(p.Form.FindLatestOS)
            p.AssertSaid("The latest OS for the 9105 is 5.0.0.600.")
            Choose(p, "8520 (Gemini)")
            p.Click(p.Form.FindLatestHybrid)
            p.AssertSaid("The latest Hybrid for the 8520 is 5.0.0.900 Hybrid.")
            Choose(p, "9700 (Bold)")
            p.Click(p.Form.FindLatestOS)
            ' No latest file is served for the 9700, so the failure shows in the status label.
            Assert.StartsWith("Could not check for the latest release: ", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
        End Using
        Assert.Equal("browser http://downloads.example/OS/9105-5.0.0.600.exe " & vbLf, Program.Recorded())
    End Sub

    <Fact>
    Public Sub ProgramsAreLaunched()
        Program.PlaceWindowsProgram("C:\Program Files (x86)\BlackBerry Master Control Program\mcp.exe")
        Program.PlaceWindowsProgram("C:\Program Files\BBSAK\BBSAK.exe")
        Program.PlaceWindowsProgram("D:\Program Files\Research In Motion\BlackBerry\DesktopMgr.exe")
        Program.PlaceWindowsProgram("C:\Program Files\Common Files\Research In Motion\AppLoader\Loader.exe")
        Using p As New Program(MsgBoxResult.No)
            For Each Launcher In {p.Form.BBMCP, p.Form.BBSAK, p.Form.BBDM, p.Form.Loader}
                p.Click(Launcher)
            Next
            ' Four launches plus the empty piece after the last line feed give 5.
            p.WaitFor(Function() Program.Recorded().Split(ChrW(10)).Length = 5)
        End Using
        For Each Launched In {"mcp.exe", "BBSAK.exe", "DesktopMgr.exe", "Loader.exe"}
            Assert.Contains(Launched & " " & vbLf, Program.Recorded())
        Next
    End Sub
End Class
