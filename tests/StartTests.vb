<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartsFromItsOwnStartAndShowsTheVersion()
        Program.ResetSettings()
        Using p As New Program(MsgBoxResult.No)
            Assert.Equal("Version: 2.4", p.Read(Function() p.Form.Version.Text))
            Assert.Contains("Are you new to AlviVex?", p.Dialogs(0))
        End Using
        My.Settings.Reload()
        Assert.False(My.Settings.NewToApp)
        Using p As New Program()
            Assert.Empty(p.Dialogs)
        End Using
    End Sub
End Class
