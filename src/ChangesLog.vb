''' <summary>
''' The Change Log window.
''' </summary>
Public Class ChangesLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text box fills the whole client area through Dock, so it grows and shrinks with the
    ''' window.
    ''' </summary>
    Friend WithEvents ChangesText As New TextBox

    Public Sub New()
        Me.Text = "AlviVex - Change Log"
        Me.ClientSize = New Size(460, 300)
        ChangesText.Multiline = True
        ' Read-only still lets the user select and copy the text.
        ChangesText.ReadOnly = True
        ' Only a vertical bar is shown, since WordWrap is on by default and long lines wrap
        ' instead of running sideways.
        ChangesText.ScrollBars = ScrollBars.Vertical
        ChangesText.Dock = DockStyle.Fill
        ' Lines are joined with vbNewLine because a multiline TextBox breaks only on a carriage
        ' return plus line feed.
        ChangesText.Text = "Version 2.4" & vbNewLine &
            "- Shrink-A-OS, with Live Shrink of the connected device and Custom Shrink." & vbNewLine &
            "- Create-A-JAD: OTA .jad, Desktop .alx and JavaLoader .bat files, upload, tweet and zip." & vbNewLine &
            "- OTA Downloader, with Convert to .alx." & vbNewLine &
            "- Build-A-Hybrid, online and offline." & vbNewLine &
            "- Phone Tools through JavaLoader.exe." & vbNewLine &
            "- Other: radio swap, hybrid files, URL shortener, latest tweets and program launchers." & vbNewLine &
            "- Skins, start tab, always on top and update check."
        Me.Controls.Add(ChangesText)
    End Sub
End Class
