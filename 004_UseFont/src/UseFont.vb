''' <summary>
''' Lets the user choose a font in a font dialog and applies it to TextBox1.
''' </summary>
Public Class UseFont

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Dim objFontDialogo As New FontDialog
        ' Cancelling the dialog leaves the text box's current font unchanged.
        If objFontDialogo.ShowDialog() = DialogResult.OK Then
            TextBox1.Font = objFontDialogo.Font
        End If
    End Sub
End Class
