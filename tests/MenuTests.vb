''' <summary>
''' Drives the main window through a Program instance p, whose Click and Run calls act on the form
''' and whose Read calls return values taken from its controls, to check the start buttons, links,
''' start-tab and skin menus, help windows and the startup update check. xUnit builds a new
''' MenuTests for each test, so the constructor resets settings and calls Program.Scratch before
''' every test. Saved choices are checked by disposing the Program, calling My.Settings.Reload, then
''' asserting on the settings or on a second Program started from them.
''' </summary>
Public Class MenuTests
    Public Sub New()
        Program.ResetSettings()
        Program.Scratch()
    End Sub

    <Fact>
    Public Sub NewUsersAreShownHowTo()
        ' The Yes passed to Program answers the opening prompt; with it the HowTo window is shown,
        ' and NewToApp is still true once the saved settings are reloaded.
        Using p As New Program(MsgBoxResult.Yes)
            Assert.True(p.Read(Function() AlviVex.My.Forms.HowTo.Visible))
        End Using
        My.Settings.Reload()
        Assert.True(My.Settings.NewToApp)
    End Sub

    <Fact>
    Public Sub StartButtonsGoToTheirTabs()
        Using p As New Program(MsgBoxResult.No)
            ' Each tuple pairs a start button with the tab it must select; every click is checked
            ' before the next one, so a button that left the previous tab selected would fail.
            For Each Pair In {Tuple.Create(p.Form.StartCAJ, p.Form.CaJTab), Tuple.Create(p.Form.StartOTA, p.Form.OTADownloader), Tuple.Create(p.Form.StartBaH, p.Form.BaHTab), Tuple.Create(p.Form.StartTools, p.Form.ToolsTab), Tuple.Create(p.Form.StartOther, p.Form.OtherTab), Tuple.Create(p.Form.StartShrink, p.Form.ShrinkTab)}
                p.Click(Pair.Item1)
                Assert.Same(Pair.Item2, p.Read(Function() p.Form.TabControl1.SelectedTab))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EachLinkOpensItsPage()
        Using p As New Program(MsgBoxResult.No)
            Dim Items = {p.Form.GoToWebsiteToolStripMenuItem, p.Form.DownloadsToolStripMenuItem, p.Form.ForumsToolStripMenuItem, p.Form.HelpCenterToolStripMenuItem, p.Form.StoreToolStripMenuItem, p.Form.SignUpToolStripMenuItem, p.Form.BlackBerryOSToolStripMenuItem, p.Form.BerryAddictedToolStripMenuItem, p.Form.CrackBerryToolStripMenuItem, p.Form.TheMobiZoneToolStripMenuItem, p.Form.TwitterToolStripMenuItem}
            ' Pages is matched to Items by index, so both arrays must keep the same length and
            ' order: ExpectBrowser is set for Pages(i) immediately before Items(i) is clicked.
            Dim Pages = {"http://www.osbuilds.example/index.php", "http://www.osbuilds.example/downloads.php", "http://forum.example/forum.php", "http://forum.example/faq.php", "http://www.osbuilds.example/store.php", "http://www.osbuilds.example/vip.php", "http://www.blackberryos.example/forums/alvivex", "http://www.berryaddicted.example/forums/alvivex", "http://forums.crackberry.example/alvivex", "http://www.themobizone.example/forums/alvivex", "http://www.twitter.com/WelsaZa"}
            For i = 0 To Items.Length - 1
                Program.ExpectBrowser(Pages(i))
                p.Click(Items(i))
            Next
            Program.ExpectBrowser("http://www.osbuilds.example/donate.php")
            p.ClickOn(p.Form.Donation)
            For Each Help In {p.Form.LinkLabel1, p.Form.LinkLabel2, p.Form.LinkLabel3, p.Form.LinkLabel4, p.Form.LinkLabel5, p.Form.LinkLabel6}
                ' The expected help page ends in the name of the label's parent control, so a
                ' label sitting on ShrinkTab must open the page ending in ShrinkTab.
                Program.ExpectBrowser("http://forum.example/help/" & Help.Parent.Name)
                p.ClickLink(Help)
            Next
            ' Eleven menu items, the donation control and six help labels make 18 browser
            ' openings; each recorded entry ends in a line feed, so splitting on it yields 18
            ' entries plus one empty piece, hence 19.
            p.WaitFor(Function() Program.Recorded().Split(ChrW(10)).Length = 19)
            Assert.Equal("Welcome to AlviVex by toolwright", p.Read(Function() p.Form.ToolStripStatusLabel1.Text))
        End Using
        For Each Page In {"http://www.osbuilds.example/index.php", "http://www.twitter.com/WelsaZa", "http://www.osbuilds.example/donate.php", "http://forum.example/help/ShrinkTab", "http://forum.example/help/OtherTab"}
            Assert.Contains("browser " & Page & " " & vbLf, Program.Recorded())
        Next
    End Sub

    <Fact>
    Public Sub StartTabIsOneAtATimeAndRemembered()
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.CreateAJADToolStripMenuItem)
            p.AssertSaid("You can not start on two tabs at once")
            Assert.False(p.Read(Function() p.Form.CreateAJADToolStripMenuItem.Checked))
            p.Click(p.Form.ShrinkAOSToolStripMenuItem)
            p.Click(p.Form.OTADownloaderToolStripMenuItem)
        End Using
        ' The refusal leaves CreateAJAD unchecked; after the shrink and OTA clicks, the reloaded
        ' settings hold only the OTA tab as the start tab, and a second Program shows it checked.
        My.Settings.Reload()
        Assert.True(My.Settings.StartOTATab)
        Assert.False(My.Settings.StartShrinkTab)
        Using p As New Program()
            Assert.True(p.Read(Function() p.Form.OTADownloaderToolStripMenuItem.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub SkinsAndAlwaysOnTopAreAppliedAndRemembered()
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.BlackPinkToolStripMenuItem)
            Assert.Equal(Color.Black, p.Read(Function() p.Form.BackColor))
            Assert.Equal(Color.DeepPink, p.Read(Function() p.Form.Version.ForeColor))
            p.Click(p.Form.AlwaysOnTopToolStripMenuItem)
            Assert.True(p.Read(Function() p.Form.TopMost))
        End Using
        My.Settings.Reload()
        ' The theme flags exclude each other: choosing the black-and-pink skin sets its flag and
        ' clears DefaultTheme.
        Assert.True(My.Settings.BlackPinkTheme AndAlso My.Settings.OnTop AndAlso Not My.Settings.DefaultTheme)
        Using p As New Program()
            Assert.Equal(Color.Black, p.Read(Function() p.Form.BackColor))
            Assert.True(p.Read(Function() p.Form.TopMost))
            p.Click(p.Form.DefaultToolStripMenuItem)
            Assert.Equal(SystemColors.Control, p.Read(Function() p.Form.BackColor))
        End Using
    End Sub

    <Fact>
    Public Sub HelpWindowsAndAboutShow()
        Using p As New Program(MsgBoxResult.No)
            p.Click(p.Form.ChangeLogToolStripMenuItem)
            p.AssertSaid("AlviVex - Change Log: Version 2.4")
            p.Click(p.Form.HowToToolStripMenuItem1)
            Assert.True(p.Read(Function() AlviVex.My.Forms.HowTo.Visible))
            p.Click(p.Form.AboutToolStripMenuItem)
            p.AssertSaid("Version 2.4")
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckAtStartOffersTheNewVersion()
        ' CheckStart is set before the Program is built because the check runs at startup; the
        ' served 2.5 differs from the 2.4 the app reports, and the second answer, Yes, accepts the
        ' download so the zip opens in the browser.
        My.Settings.CheckStart = True
        Servers.Serve("http://www.sellevik.com/BBHTool/bbh.txt", "2.5")
        Program.ExpectBrowser("http://www.sellevik.com/BBHTool/AlviVex.zip")
        Using p As New Program(MsgBoxResult.No, MsgBoxResult.Yes)
            p.AssertSaid("Would you like to download it?")
            ' Waiting for any record, then comparing the whole record, proves there was exactly
            ' one browser opening.
            p.WaitFor(Function() Program.Recorded() <> "")
        End Using
        Assert.Equal("browser http://www.sellevik.com/BBHTool/AlviVex.zip " & vbLf, Program.Recorded())
    End Sub
End Class
