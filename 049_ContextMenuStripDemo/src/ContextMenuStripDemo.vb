Public Class ContextMenuStripDemo
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        'テキストボックスのテキストをクリップボードから取得する
        If Clipboard.ContainsText(TextDataFormat.Rtf) Then
            ' Setting SelectedRtf inserts at the caret, in place of any selected text.
            RichTextBox1.SelectedRtf = Clipboard.GetText( _
                TextDataFormat.Rtf)
        Else
            ' The plain-text fallback inserts the same way.
            RichTextBox1.SelectedText = Clipboard.GetText()
        End If
    End Sub
End Class
