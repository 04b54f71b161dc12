''' <summary>
''' Shows a screenshot taken from the device, with its file name.
''' </summary>
Public Class SSViewer
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As New PictureBox
    Friend WithEvents FileName As New Label

    Public Sub New()
        Me.Text = "AlviVex - Screenshot"
        Me.ClientSize = New Size(360, 520)
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        FileName.Dock = DockStyle.Bottom
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(FileName)
    End Sub
End Class
