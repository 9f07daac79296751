Public Class ContextMenuStripDemo
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        'テキストボックスのテキストをクリップボードから取得する
        If Clipboard.ContainsText(TextDataFormat.Rtf) Then
            ' Setting Rtf replaces the whole document rather than inserting at the caret.
            RichTextBox1.Rtf = Clipboard.GetText( _
                TextDataFormat.Rtf)
        Else
            ' The plain-text fallback also replaces all existing text.
            RichTextBox1.Text = Clipboard.GetText()
        End If
    End Sub
End Class
