' Stand-in for RIM's JavaLoader.exe and the BlackBerry handset it talks to over USB. The handset is
' the folder Handset beside this program; without it no handset is connected and nothing is printed.
'   Handset\device.txt   "Key: value" lines: PIN, Password (empty for none), Time, FreeMemory and
'                        TotalMemory (MB), ITPolicy
'   Handset\cod\         the modules on the handset
'   Handset\eventlog.txt the event log
'   Handset\groups.txt   the application groups, "Name: module.cod module.cod"
' Usage: JavaLoader [-u] [-w<password>] <command> [arguments], the commands AlviVex calls:
' deviceinfo, dir -1, eventlog, cleareventlog, erase -f <modules>, save <modules>, load <files>,
' settime, resettofactory, wipe, backupgroups, restoregroups, screenshot <file.bmp>,
' recovermemory <MB>. Saved and backed-up files go to the current folder.
Imports System.IO

Module JavaLoader
    Private ReadOnly Handset As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Handset")
    Private ReadOnly Modules As String = Path.Combine(Handset, "cod")
    Private ReadOnly Device As New Dictionary(Of String, String)

    Function Main(ByVal Args() As String) As Integer
        If Not Directory.Exists(Handset) Then Return 1
        For Each Line In File.ReadAllLines(Path.Combine(Handset, "device.txt"))
            If Line.Contains(":") Then Device(Line.Substring(0, Line.IndexOf(":"c))) = Line.Substring(Line.IndexOf(":"c) + 1).Trim()
        Next
        Dim Before = Described()
        Directory.CreateDirectory(Modules)
        Dim Words = Args.Where(Function(a) a <> "-u" AndAlso a <> "").ToList()
        Dim Given = Words.FirstOrDefault(Function(a) a.StartsWith("-w"))
        Words.Remove(Given)
        If Setting("Password") <> "" AndAlso Given <> "-w" & Setting("Password") Then
            Console.WriteLine("Error: invalid password")
            Return 2
        End If
        Dim Names = Words.Skip(1).Where(Function(a) Not a.StartsWith("-")).ToList()
        Select Case Words(0)
            Case "deviceinfo"
                Console.WriteLine("Hardware ID:        0x" & Setting("HardwareID"))
                Console.WriteLine("PIN:                0x" & Setting("PIN"))
                Console.WriteLine("OS Version:         " & Setting("OSVersion"))
                Console.WriteLine("Free Memory:        " & Setting("FreeMemory") & " MB of " & Setting("TotalMemory") & " MB")
                Console.WriteLine("Time:               " & Setting("Time"))
                Console.WriteLine("IT Policy:          " & Setting("ITPolicy"))
            Case "dir"
                For Each Cod In Directory.GetFiles(Modules, "*.cod").OrderBy(Function(f) f, StringComparer.Ordinal)
                    Console.WriteLine(Path.GetFileNameWithoutExtension(Cod))
                Next
            Case "eventlog"
                For Each Line In Lines("eventlog.txt")
                    Console.WriteLine(Line)
                Next
            Case "cleareventlog"
                File.WriteAllText(Path.Combine(Handset, "eventlog.txt"), "")
            Case "erase"
                Dim Missing = Names.Where(Function(n) Not File.Exists(Path.Combine(Modules, n))).ToList()
                For Each Name In Names.Except(Missing)
                    File.Delete(Path.Combine(Modules, Name))
                Next
                For Each Name In Missing
                    Console.WriteLine("Error: " & Name & " not found")
                Next
            Case "save"
                For Each Name In Names
                    If File.Exists(Path.Combine(Modules, Name)) Then File.Copy(Path.Combine(Modules, Name), Name, True) Else Console.WriteLine("Error: " & Name & " not found")
                Next
            Case "load"
                For Each Name In Names
                    Load(Name)
                Next
            Case "settime"
                Device("Time") = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
            Case "resettofactory"
                Device("ITPolicy") = "factory"
            Case "wipe"
                For Each Cod In Directory.GetFiles(Modules).Where(Function(f) Not Path.GetFileName(f).StartsWith("net_rim_"))
                    File.Delete(Cod)
                Next
                File.WriteAllText(Path.Combine(Handset, "eventlog.txt"), "")
                File.WriteAllText(Path.Combine(Handset, "groups.txt"), "")
                Device("Password") = ""
            Case "backupgroups"
                For Each Group In Lines("groups.txt").Where(Function(l) l.Contains(":"))
                    Dim Members = Group.Substring(Group.IndexOf(":"c) + 1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim Jad As New List(Of String) From {"MIDlet-Name: " & Group.Substring(0, Group.IndexOf(":"c))}
                    For i = 0 To Members.Length - 1
                        File.Copy(Path.Combine(Modules, Members(i)), Members(i), True)
                        Jad.Add("RIM-COD-URL-" & (i + 1) & ": " & Members(i))
                    Next
                    File.WriteAllLines(Group.Substring(0, Group.IndexOf(":"c)) & ".jad", Jad)
                Next
            Case "restoregroups"
                For Each Jad In Directory.GetFiles(".", "*.jad")
                    Load(Jad)
                Next
            Case "screenshot"
                Screenshot(Names(0))
            Case "recovermemory"
                Dim Recovered = Math.Min(CInt(Names(0)), CInt(Setting("TotalMemory")) - CInt(Setting("FreeMemory")))
                Device("FreeMemory") = (CInt(Setting("FreeMemory")) + Recovered).ToString()
                ' Saved before it is told, so that nothing is lost if the reader has gone.
                SaveDevice()
                Console.WriteLine("Recovered " & Recovered & " MB")
            Case Else
                Console.WriteLine("Error: unknown command " & Words(0))
                Return 3
        End Select
        If Described() <> Before Then SaveDevice()
        Return 0
    End Function

    Private Function Described() As String
        Return String.Join(vbLf, Device.Select(Function(d) d.Key & ": " & d.Value))
    End Function

    ''' <summary>
    ''' Writes the device's settings under a name of this run's own, then puts them in place in one
    ''' step, so that a JavaLoader started meanwhile never reads half of them.
    ''' </summary>
    Private Sub SaveDevice()
        Dim Saved = Path.Combine(Handset, "device.txt")
        File.WriteAllText(Saved & "." & Process.GetCurrentProcess().Id, Described() & vbLf)
        File.Replace(Saved & "." & Process.GetCurrentProcess().Id, Saved, Nothing)
    End Sub

    Private Function Setting(ByVal Key As String) As String
        Return If(Device.ContainsKey(Key), Device(Key), "")
    End Function

    Private Function Lines(ByVal Name As String) As String()
        Return If(File.Exists(Path.Combine(Handset, Name)), File.ReadAllLines(Path.Combine(Handset, Name)), New String() {})
    End Function

    ''' <summary>Loads a module, or every module a .jad lists (from the .jad's folder) as a group.</summary>
    Private Sub Load(ByVal FileName As String)
        If Not FileName.EndsWith(".jad") Then
            File.Copy(FileName, Path.Combine(Modules, Path.GetFileName(FileName)), True)
            Return
        End If
        Dim Jad = File.ReadAllLines(FileName)
        Dim Members = Jad.Where(Function(l) l.StartsWith("RIM-COD-URL")).Select(Function(l) l.Substring(l.IndexOf(":"c) + 1).Trim()).ToList()
        For Each Member In Members
            File.Copy(Path.Combine(Path.GetDirectoryName(FileName), Member), Path.Combine(Modules, Member), True)
        Next
        Dim Name = Jad.First(Function(l) l.StartsWith("MIDlet-Name:")).Substring(12).Trim()
        File.WriteAllLines(Path.Combine(Handset, "groups.txt"), Lines("groups.txt").Where(Function(l) Not l.StartsWith(Name & ":")).Concat({Name & ": " & String.Join(" ", Members)}))
    End Sub

    ''' <summary>The screen as a 24-bit bitmap: the theme's color, with a bar for the free memory.</summary>
    Private Sub Screenshot(ByVal FileName As String)
        Const Width = 320, Height = 240
        Dim Row = Width * 3
        Using Writer As New BinaryWriter(File.Create(FileName))
            Writer.Write(New Byte() {66, 77})
            Writer.Write(54 + Row * Height)
            Writer.Write(0)
            Writer.Write(54)
            Writer.Write(40)
            Writer.Write(Width)
            Writer.Write(Height)
            Writer.Write(CShort(1))
            Writer.Write(CShort(24))
            Writer.Write(0)
            Writer.Write(Row * Height)
            Writer.Write(2835)
            Writer.Write(2835)
            Writer.Write(0)
            Writer.Write(0)
            Dim Bar = Width * CInt(Setting("FreeMemory")) \ Math.Max(1, CInt(Setting("TotalMemory")))
            For y = 0 To Height - 1
                For x = 0 To Width - 1
                    If y < 16 AndAlso x < Bar Then Writer.Write(New Byte() {40, 200, 40}) Else Writer.Write(New Byte() {120, 60, 20})
                Next
            Next
        End Using
    End Sub
End Module
