''' <summary>
''' Moves text between the system clipboard and two rich text boxes: one button copies the first box
''' out, another pastes into the second, and a third empties the clipboard.
''' </summary>
Public Class ClipboardDemo

    Private Sub btnSetText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetText.Click
        ' Clipboard.SetText throws on empty text, so an empty box copies nothing.
        If RichTextBox1.Text <> "" Then Clipboard.SetText(RichTextBox1.Text)
    End Sub

    Private Sub btnGetText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetText.Click
        ' Checking first lets an empty or non-text clipboard show a fixed message.
        If Clipboard.ContainsText Then
            RichTextBox2.Text = Clipboard.GetText
        Else
            RichTextBox2.Text = "No Text Found"
        End If

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Clipboard.Clear()

    End Sub

End Class
