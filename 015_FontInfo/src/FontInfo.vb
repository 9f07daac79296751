''' <summary>
''' Shows a font dialog and, when the user confirms, appends the chosen font's name, style flags and
''' size to TextBox1, one property per line.
''' </summary>
Public Class FontInfo

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        ' A new dialog is built on every click, so it does not start from the font picked last
        ' time.
        Dim fontD As New System.Windows.Forms.FontDialog

        ' Cancelling leaves the text box untouched.
        If fontD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then '显示选择字体的对话框

            '下面的代码获得用户选择的字体的信息，并显示在一个文本框中。
            TextBox1.AppendText("Font Name: " & fontD.Font.Name)
            ' AppendText keeps the earlier text, so each confirmed pick adds another block below
            ' the last.
            TextBox1.AppendText(vbCrLf)
            ' The & operator turns the Boolean into text, giving "True" or "False".
            TextBox1.AppendText("Bold: " & fontD.Font.Bold)
            TextBox1.AppendText(vbCrLf)
            TextBox1.AppendText("Italic: " & fontD.Font.Italic)
            TextBox1.AppendText(vbCrLf)
            TextBox1.AppendText("Size: " & fontD.Font.Size)
            TextBox1.AppendText(vbCrLf)
            TextBox1.AppendText("Strikeout: " & fontD.Font.Strikeout)
            TextBox1.AppendText(vbCrLf)
            TextBox1.AppendText("Underline: " & fontD.Font.Underline)
            TextBox1.AppendText(vbCrLf)

        End If

    End Sub
End Class
