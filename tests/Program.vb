Imports System.Threading

''' <summary>
''' Starts AlviVex from its own start (My.Application's Main) on the one UI thread that all runs
''' share, answers each modal dialog it shows with the next of the answers the test gives, and
''' runs the test's clicks on the UI thread.
''' </summary>
Friend Class Program
    Implements IDisposable

    Public Form As Form1
    Public ReadOnly Dialogs As New List(Of String)
    Public Shared ReadOnly Errors As New List(Of Exception)
    Private ReadOnly Answers As New Queue(Of Object)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Answerer As Thread
    Private Running As Boolean = True
    Private Shared ReadOnly Starts As New Queue(Of Program)
    Private Shared ReadOnly Started As New AutoResetEvent(False)
    Private Shared ReadOnly Ended As New AutoResetEvent(False)
    Private Shared UIThread As Thread

    ''' <summary>
    ''' The UI thread touches My.Settings first, so that saving the settings on exit is tied to
    ''' its My.Application, as in the program's own run; then it runs Main once for each start.
    ''' </summary>
    Private Shared Sub StartUIThread()
        If UIThread IsNot Nothing Then Return
        ' Programs are looked up in the current folder too, where the tests place their stand-ins.
        Environment.SetEnvironmentVariable("PATH", ".:" & Environment.GetEnvironmentVariable("PATH"))
        UIThread = New Thread(Sub()
                                  AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                  AddHandler Application.Idle, Sub(s, e) Started.Set()
                                  Dim Touch = My.Settings.VersionNumber
                                  Ended.Set()
                                  Do
                                      SyncLock Starts
                                          If Starts.Count = 0 Then
                                              Monitor.Wait(Starts)
                                              Continue Do
                                          End If
                                          Starts.Dequeue()
                                      End SyncLock
                                      Try
                                          AlviVex.My.MyApplication.Main(New String() {})
                                      Catch ex As Exception
                                          Errors.Add(ex)
                                      End Try
                                      Ended.Set()
                                  Loop
                              End Sub)
        UIThread.IsBackground = True
        UIThread.SetApartmentState(ApartmentState.STA)
        UIThread.Start()
        Ended.WaitOne()
    End Sub

    ''' <summary>Puts every setting back to its default and saves them, as on a new machine.</summary>
    Public Shared Sub ResetSettings()
        StartUIThread()
        For Each Setting As Configuration.SettingsProperty In My.Settings.Properties
            My.Settings(Setting.Name) = ComponentModel.TypeDescriptor.GetConverter(Setting.PropertyType).ConvertFromInvariantString(CStr(Setting.DefaultValue))
        Next
        My.Settings.Save()
    End Sub

    Public Sub New(ByVal ParamArray StartAnswers() As Object)
        StartUIThread()
        Try
            Start(StartAnswers)
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Private Sub Start(ByVal StartAnswers() As Object)
        Errors.Clear()
        Answer(StartAnswers)
        Started.Reset()
        SyncLock Starts
            Starts.Enqueue(Me)
            Monitor.Pulse(Starts)
        End SyncLock
        ' Nothing else touches Windows Forms until the UI thread's message loop runs.
        WaitFor(Function() Started.WaitOne(0))
        Answerer = New Thread(AddressOf AnswerDialogs)
        Answerer.IsBackground = True
        Answerer.Start()
        WaitFor(Function()
                    Form = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(f) Not f.IsDisposed)
                    Return Form IsNot Nothing AndAlso Form.IsHandleCreated
                End Function)
        ' Shown follows the whole of Form1_Load, dialogs and update check included.
        Dim Shown = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        WaitFor(Function() CBool(Shown.GetValue(Form)))
        Idle()
    End Sub

    ''' <summary>
    ''' Waits until two calls in a row through the UI thread's queue find the form shown and no
    ''' dialog open: the running handler (Load, a click) has then returned.
    ''' </summary>
    Public Sub Idle()
        Dim Calm = 0
        WaitFor(Function()
                    If Read(Function() Form.Visible AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal AndAlso f.Visible)) Then Calm += 1 Else Calm = 0
                    Return Calm = 2
                End Function)
    End Sub

    ''' <summary>Fails unless a dialog shown so far said the given words.</summary>
    Public Sub AssertSaid(ByVal Words As String)
        If Not Dialogs.Any(Function(d) d.Contains(Words)) Then Throw New Xunit.Sdk.XunitException("No dialog said """ & Words & """. Dialogs:" & vbLf & String.Join(vbLf, Dialogs))
    End Sub

    ''' <summary>Queues answers for the dialogs still to come.</summary>
    Public Sub Answer(ByVal ParamArray More() As Object)
        SyncLock Answers
            For Each a In More
                Answers.Enqueue(a)
            Next
        End SyncLock
    End Sub

    ''' <summary>Runs an action on the UI thread and waits for it.</summary>
    Public Sub Run(ByVal Action As Action)
        Form.Invoke(Action)
    End Sub

    Public Function Read(Of T)(ByVal Getter As Func(Of T)) As T
        Return CType(Form.Invoke(Getter), T)
    End Function

    ''' <summary>Clicks a button, first going to its tab as a user would.</summary>
    Public Sub Click(ByVal Button As Button)
        Run(Sub()
                GoToTab(Button)
                Button.PerformClick()
            End Sub)
    End Sub

    Private Shared Sub GoToTab(ByVal Target As Control)
        Dim Parent = Target.Parent
        Do Until Parent Is Nothing OrElse TypeOf Parent Is TabPage
            Parent = Parent.Parent
        Loop
        If Parent IsNot Nothing Then CType(Parent.Parent, TabControl).SelectedTab = Parent
    End Sub

    Public Sub Click(ByVal Item As ToolStripMenuItem)
        Run(Sub() Item.PerformClick())
    End Sub

    ''' <summary>Clicks any control (a check box, a text box, a picture) as the mouse would.</summary>
    Public Sub ClickOn(ByVal Target As Control)
        Run(Sub()
                GoToTab(Target)
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
            End Sub)
    End Sub

    ''' <summary>Clicks a link label's link.</summary>
    Public Sub ClickLink(ByVal Label As LinkLabel)
        Run(Sub()
                GoToTab(Label)
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Label, {New LinkLabelLinkClickedEventArgs(Label.Links(0))})
            End Sub)
    End Sub

    ''' <summary>Drops files onto a control as Explorer would.</summary>
    Public Sub Drop(ByVal Target As Control, ByVal ParamArray Files() As String)
        Run(Sub()
                GoToTab(Target)
                Dim Data As New DataObject(DataFormats.FileDrop, Files)
                Dim e As New DragEventArgs(Data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                GetType(Control).GetMethod("OnDragEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e})
                GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e})
            End Sub)
    End Sub

    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30)
        Dim Deadline = Date.Now.AddSeconds(Seconds)
        Do Until Condition()
            If Errors.Count > 0 Then Throw New Exception("AlviVex failed", Errors(0))
            If Date.Now > Deadline Then Throw New TimeoutException("Dialogs: " & String.Join(" | ", Dialogs))
            Thread.Sleep(50)
        Loop
    End Sub

    Private Sub AnswerDialogs()
        Do
            Thread.Sleep(100)
            If Not Running Then Return
            ' The forms change meanwhile on the threads that show them: a dialog shown by a worker
            ' may be gone with its thread, so its answer is not waited for without end.
            Try
                Dim Dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot Nothing AndAlso f.Modal AndAlso f.Visible)
                If Dialog IsNot Nothing Then Dialog.BeginInvoke(Sub() Respond(Dialog)).AsyncWaitHandle.WaitOne(5000)
            Catch ex As Exception
            End Try
        Loop
    End Sub

    Private Sub Respond(ByVal Dialog As Form)
        ' A dialog is answered once each time it is shown (a file dialog's window is shown again).
        SyncLock Answered
            If Not Dialog.Visible OrElse Answered.Contains(Dialog) Then Return
            Answered.Add(Dialog)
        End SyncLock
        Dim Hidden As EventHandler = Nothing
        Hidden = Sub(s, e)
                     SyncLock Answered
                         Answered.Remove(Dialog)
                     End SyncLock
                     RemoveHandler Dialog.VisibleChanged, Hidden
                 End Sub
        AddHandler Dialog.VisibleChanged, Hidden
        Dim Reply As Object = DialogResult.OK
        SyncLock Answers
            If Answers.Count > 0 Then Reply = Answers.Dequeue()
        End SyncLock
        Dim Field = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dialogs.Add(Dialog.Text & ": " & If(Field Is Nothing, Describe(Dialog), CStr(Field.GetValue(Dialog))))
        If TypeOf Reply Is String Then
            ' A folder or file dialog is answered as a user picks in it; an input box gets the text.
            Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim Owner = Dialog.GetType().GetField("owner", Flags)?.GetValue(Dialog)
            If TypeOf Owner Is FolderBrowserDialog Then
                CType(Owner, FolderBrowserDialog).SelectedPath = Reply
            ElseIf TypeOf Owner Is FileDialog Then
                CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Owner), ComboBox).Text = Reply
                CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(Owner), Button).PerformClick()
                Return
            Else
                Find(Of TextBox)(Dialog).Text = Reply
            End If
            Reply = DialogResult.OK
        End If
        Dialog.DialogResult = CType(Reply, DialogResult)
    End Sub

    Private Function Describe(ByVal c As Control) As String
        Return String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) x.Text & Describe(x)))
    End Function

    ''' <summary>A new empty folder, made the current folder, as a user's working folder.</summary>
    Public Shared Function Scratch() As String
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "alvivex-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Return Folder
    End Function

    ''' <summary>
    ''' Makes a folder whose name is a Windows path such as C:\Program Files\X in the current
    ''' folder, where Mono looks such a path up (mkdir makes the name as it is; Mono would map it).
    ''' </summary>
    Public Shared Sub MakeWindowsFolder(ByVal Name As String)
        Process.Start("mkdir", "-p """ & Name & """").WaitForExit()
    End Sub

    ''' <summary>
    ''' Places a stand-in program where the code finds a Windows path such as C:\Program Files\X.exe
    ''' under Mono: its file checks read the whole path as one name in the current folder, and its
    ''' process start reads the backslashes as folders of the current folder.
    ''' </summary>
    Public Shared Sub PlaceWindowsProgram(ByVal WindowsPath As String, Optional ByVal StandIn As String = "Recorder.exe")
        Shell("mkdir -p ""$(dirname ""$2"")"" && cp ""$0"" ""$1"" && cp ""$0"" ""$2"" && chmod +x ""$1"" ""$2""", StandIn, WindowsPath, WindowsPath.Replace("\", "/"))
    End Sub

    ''' <summary>Places a stand-in program in the current folder, where the program runs it from.</summary>
    Public Shared Sub PlaceProgram(ByVal StandIn As String)
        Shell("cp ""$0"" . && chmod +x ""./$(basename ""$0"")""", StandIn)
    End Sub

    ''' <summary>
    ''' Places the browser stand-in for a page: Mono runs the program it finds at the URL read as a
    ''' path (the current folder is on the PATH), and the stand-in records the URL.
    ''' </summary>
    Public Shared Sub ExpectBrowser(ByVal Url As String)
        Shell("mkdir -p ""$(dirname ""./$1"")"" && cp ""$0"" ""./$1"" && chmod +x ""./$1""", "Recorder.exe", Url)
    End Sub

    ''' <summary>What the stand-ins recorded in the current folder, a line each.</summary>
    Public Shared Function Recorded() As String
        Return If(IO.File.Exists("stand-ins.log"), IO.File.ReadAllText("stand-ins.log"), "")
    End Function

    Private Shared Sub Shell(ByVal Script As String, ByVal StandIn As String, ByVal ParamArray Args() As String)
        Dim Start As New ProcessStartInfo("sh", "-c '" & Script & "' '" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, StandIn) & "' '" & String.Join("' '", Args) & "'")
        Start.UseShellExecute = False
        Process.Start(Start).WaitForExit()
    End Sub

    ''' <summary>Writes a file of the given size, making its folder.</summary>
    Public Shared Sub MakeFile(ByVal FilePath As String, Optional ByVal Size As Integer = 10)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
        IO.File.WriteAllBytes(FilePath, New Byte(Size - 1) {})
    End Sub

    Public Shared Function Find(Of T As Control)(ByVal Parent As Control) As T
        For Each c As Control In Parent.Controls
            If TypeOf c Is T Then Return c
            Dim Inner = Find(Of T)(c)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function

    ''' <summary>Closes every window the run left open, the main form last, and waits for the end.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Running = False
        Answerer?.Join(10000)
        If Form Is Nothing OrElse Form.IsDisposed Then Return
        Ended.Reset()
        Form.BeginInvoke(Sub()
                             For Each Open In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                                 Open.Close()
                             Next
                         End Sub)
        Ended.WaitOne(20000)
        ' The closed windows' fonts are let go now, while nothing draws: Mono's drawing library
        ' frees a font on the finalizer's thread unsafely against drawing on another thread.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
