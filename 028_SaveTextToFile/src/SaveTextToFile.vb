' Lets the user pick a file in a save dialog and writes the text box's contents there as UTF-8
' bytes, reporting each outcome in a message box.
Imports System.IO
Public Class SaveTextToFile

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sf As FileStream
        Dim Tapfile As New SaveFileDialog

        Tapfile.Filter = "All files | *.* | Word files |*.doc | Text files | *.txt"
        ' FilterIndex is 1-based, so 3 preselects the third pair, the text files filter.
        Tapfile.FilterIndex = 3
        Tapfile.InitialDirectory = "C:\Temp"
        ' With DefaultExt, a name typed without an extension, such as notes, is saved as
        ' notes.txt.
        Tapfile.AddExtension = True
        Tapfile.DefaultExt = "txt"

        If Tapfile.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' Create replaces any existing file of that name.
                sf = New FileStream(Tapfile.FileName, FileMode.Create)
            Catch
                MsgBox("Loi File " & Tapfile.FileName)
                Return
            End Try
            Try
                ' The text's UTF-8 bytes, so that every letter is kept.
                For Each b As Byte In System.Text.Encoding.UTF8.GetBytes(TextBox1.Text)
                    sf.WriteByte(b)
                Next
            Catch
                MsgBox("Loi ghi file")
            End Try
            ' Also runs after a caught write error.
            sf.Close()
            MsgBox("Noi dung da luu " & Tapfile.FileName)
        Else
            MsgBox("Cancel")
        End If

    End Sub
End Class
