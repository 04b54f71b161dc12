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

    ' Closing the window disposes the PictureBox but not its image: the bitmap is let go here, so
    ' that its file is no longer locked.
    Private Sub SSViewer_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
    End Sub
End Class
