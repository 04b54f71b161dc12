Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test resets settings and drives the form through Program, reading control values back with
''' p.Read. The tests share My.Settings and folders on disk, so parallel runs are switched off for
''' the assembly.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartsFromItsOwnStartAndShowsTheVersion()
        Program.ResetSettings()
        Using p As New Program(MsgBoxResult.No)
            Assert.Equal("Version: 2.4", p.Read(Function() p.Form.Version.Text))
            p.AssertSaid("Are you new to AlviVex?")
        End Using
        ' Reload reads the saved settings back from storage, so the next check sees what the first
        ' run stored rather than values held in memory.
        My.Settings.Reload()
        ' Answering No to the first-run question clears NewToApp, so a second start must raise no
        ' dialog at all.
        Assert.False(My.Settings.NewToApp)
        Using p As New Program()
            Assert.Empty(p.Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub VersionBoxTakesOnlyANumberAndHandsOnItsKeys()
        Program.ResetSettings()
        Using p As New Program(MsgBoxResult.No)
            Dim Box = p.Form.VersionText
            Dim Typed = Function(c As Char) p.Read(Function()
                                                       Dim e As New KeyPressEventArgs(c)
                                                       ' OnKeyPress is protected, so reflection calls it on
                                                       ' the box directly. A key counts as accepted when
                                                       ' the handler leaves Handled false.
                                                       GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {e})
                                                       Return Not e.Handled
                                                   End Function)
            Assert.True(Typed("7"c))
            Assert.True(Typed("."c))
            ' ChrW(8) is backspace, which must stay usable for editing.
            Assert.True(Typed(ChrW(8)))
            Assert.True(Typed("-"c))
            Assert.False(Typed("a"c))
            Assert.False(Typed(" "c))
            p.Run(Sub()
                      Box.Text = "1"
                      Box.SelectionStart = 1
                  End Sub)
            ' A minus that was accepted in the empty box is refused once the box holds "1" and the
            ' caret sits after it.
            Assert.False(Typed("-"c))
            p.Run(Sub()
                      p.Form.TabControl1.SelectedIndex = 2
                      ' Pressing Enter in the box while the third tab is selected must make Create
                      ' the form's accept button.
                      GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {New KeyEventArgs(Keys.Enter)})
                  End Sub)
            Assert.Same(p.Form.Create, p.Read(Function() p.Form.AcceptButton))
        End Using
    End Sub

    <Fact>
    Public Sub BrowseShowsTheJavaFolderFigures()
        Program.ResetSettings()
        Dim Work = Program.Scratch()
        ' The sizes are 1 MB and half a MB; c.cod sits under RemovedFiles and must count toward
        ' neither figure.
        Program.MakeFile(Path.Combine(Work, "9700", "Java", "a.cod"), 1048576)
        Program.MakeFile(Path.Combine(Work, "9700", "Java", "b.cod"), 524288)
        Program.MakeFile(Path.Combine(Work, "9700", "Java", "RemovedFiles", "c.cod"), 1048576)
        Using p As New Program(MsgBoxResult.No, Path.Combine(Work, "9700"))
            p.Click(p.Form.Browse)
            ' 1048576 + 524288 bytes is 1.5 MB, shown with two decimals, from two counted files.
            Assert.Equal("1.50 MB", p.Read(Function() p.Form.JavaSize.Text))
            Assert.Equal("2", p.Read(Function() p.Form.BeforeFiles.Text))
            Assert.Equal("1.50 MB", My.Settings.TweetSize)
            ' The stored install folder is expected to end with a backslash.
            Assert.Equal(Path.Combine(Work, "9700") & "\", My.Settings.InstallDir)
        End Using
    End Sub

    <Fact>
    Public Sub OSFolderListComesFromTheLoaderFilesFolder()
        Program.ResetSettings()
        Dim Work = Program.Scratch()
        Directory.CreateDirectory(Path.Combine(Work, "Kept", "9000 v4.6"))
        ' A loader folder saved before start is what fills the OS list.
        My.Settings.LoaderDir = Path.Combine(Work, "Kept") & "\"
        Using p As New Program(MsgBoxResult.No)
            Assert.Equal({"9000 v4.6"}, p.Read(Function() p.Form.OSFolderBox.Items.Cast(Of String).ToArray()))
        End Using
        Dim Loader = "C:\Program Files\Common Files\Research In Motion\Shared\Loader Files\"
        Program.MakeWindowsFolder(Loader & "/9700 v5.0")
        Using p As New Program()
            ' On this second start LoaderDir must switch to the fixed path and list only that
            ' path's subfolder.
            Assert.Equal(Loader, My.Settings.LoaderDir)
            Assert.Equal({"9700 v5.0"}, p.Read(Function() p.Form.OSFolderBox.Items.Cast(Of String).ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub LoadSettingsAsksForTheFileWhenNoneIsHere()
        Program.ResetSettings()
        Dim Work = Program.Scratch()
        ' Tetris comes after a blank line yet is still expected to be checked, so an empty line
        ' must not end the section.
        File.WriteAllLines(Path.Combine(Work, "mine.ini"), {"[Applications]", "AppWorld", "", "Tetris"})
        Using p As New Program(MsgBoxResult.No, DialogResult.Cancel)
            p.Click(p.Form.LoadShrink)
            ' The first file prompt answers Cancel, so the click must leave the boxes unchanged.
            ' p.Answer then supplies the file for the second click.
            Assert.False(p.Read(Function() p.Form.AppWorld.Checked))
            p.Answer(Path.Combine(Work, "mine.ini"))
            p.Click(p.Form.LoadShrink)
            Assert.True(p.Read(Function() p.Form.AppWorld.Checked))
            Assert.True(p.Read(Function() p.Form.Tetris.Checked))
            Assert.False(p.Read(Function() p.Form.Swedish.Checked))
            p.AssertSaid("Shrink settings have been loaded.")
        End Using
    End Sub
End Class
