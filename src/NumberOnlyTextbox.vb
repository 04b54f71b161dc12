''' <summary>
''' Lets a TextBox take only the characters of a number: digits, and the decimal point and minus
''' sign where allowed. The box's KeyDown is handed to the handler given.
''' </summary>
Public Class NumberOnlyTextbox
    Private WithEvents Box As TextBox
    Private AllowDecimal As Boolean
    Private AllowNegative As Boolean

    Public Sub New(ByVal Box As TextBox, ByVal AllowDecimal As Boolean, ByVal AllowNegative As Boolean, ByVal OnKeyDown As KeyEventHandler)
        Me.Box = Box
        Me.AllowDecimal = AllowDecimal
        Me.AllowNegative = AllowNegative
        AddHandler Box.KeyDown, OnKeyDown
    End Sub

    Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
        ElseIf e.KeyChar = "." And AllowDecimal Then
        ElseIf e.KeyChar = "-" And AllowNegative And Box.SelectionStart = 0 Then
        Else
            e.Handled = True
        End If
    End Sub
End Class
