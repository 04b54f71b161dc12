''' <summary>
''' The Help/How To window: what each tab of AlviVex does.
''' </summary>
Public Class HowTo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The one read-only text box that holds all the help; the constructor configures it and then
    ''' puts it on the form.
    ''' </summary>
    Friend WithEvents HowToText As New TextBox

    Public Sub New()
        Me.Text = "AlviVex - How To"
        ' ClientSize excludes the title bar and borders, so the text box, which fills the form,
        ' starts at exactly 560 by 420.
        Me.ClientSize = New Size(560, 420)
        HowToText.Multiline = True
        HowToText.ReadOnly = True
        HowToText.ScrollBars = ScrollBars.Vertical
        ' Filling the form keeps the box sized to the window, and the vertical scroll bar takes
        ' any text longer than the window.
        HowToText.Dock = DockStyle.Fill
        ' Each tab gets one paragraph, with two vbNewLines between paragraphs; the text is fixed,
        ' so it must be edited here whenever a tab's behaviour changes.
        HowToText.Text = "Start: choose where you would like to go." & vbNewLine & vbNewLine &
            "Shrink-A-OS: click Browse and choose your OS's install folder (not the Java or CDMA folder), or pick it from the OS folder list. Tick what you would like removed and click Shrink. The removed files are kept in Java\RemovedFiles; Put It Back returns them. Save/Load Settings keeps your ticks in BBHToolSettings.ini. Launch Loader to update your phone." & vbNewLine & vbNewLine &
            "Create-A-JAD: drop your .cod files (or an .alx/.jad to fill in the info) onto the file box, fill in the name, version, vendor and file name, choose the file type and click Create." & vbNewLine & vbNewLine &
            "OTA Downloader: enter an OTA link ending with .jad, choose a save folder and click Download. Tick Convert to .alx to get a Desktop install too." & vbNewLine & vbNewLine &
            "Build-A-Hybrid (VIP): choose the OS each part should come from and click Build. Offline Mode takes the parts from your other OS folders." & vbNewLine & vbNewLine &
            "Phone Tools: place JavaLoader.exe beside AlviVex, plug your phone in and click Connect." & vbNewLine & vbNewLine &
            "Other: swap your radio, add hybrid files, shorten a link, read the latest tweets and launch other BlackBerry programs."
        ' It is the form's only control, so the filled box covers the whole client area.
        Me.Controls.Add(HowToText)
    End Sub
End Class
