Namespace My
    ''' <summary>
    ''' The program's start: Form1 is the main form, and the settings are saved when it closes.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AlviVex.Form1
        End Sub
    End Class
End Namespace
