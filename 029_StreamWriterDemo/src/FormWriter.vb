' Two button handlers move text between TextBox1 and a user-chosen file, one writing it with a
' StreamWriter, the other reading a whole file back with a StreamReader. Each sets up a file
' dialog, opens, transfers and closes the stream, reporting outcomes in message boxes.
Imports System.IO

Public Class FormWriter
    Private Sub Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn.Click
        Dim ddlg As New SaveFileDialog()
        Dim myStream As StreamWriter = Nothing

        ddlg.Filter = "All files | *.* | Text files | *.txt"
        ' FilterIndex is 1-based, so 2 preselects the text-files entry.
        ddlg.FilterIndex = 2
        ddlg.InitialDirectory = "C:\"
        ddlg.AddExtension = True
        ' With AddExtension on, a name typed without an extension, such as notes, is saved as
        ' notes.txt.
        ddlg.DefaultExt = "txt"

        If ddlg.ShowDialog() = DialogResult.OK Then
            ' Opening by path creates the file or overwrites an existing one.
            Try
                ' Create and open the file
                myStream = New StreamWriter(ddlg.FileName)
            Catch
                MsgBox("Error opening " & ddlg.FileName)
                ' Leaving here keeps Write and Close off a stream that was never created.
                Exit Sub
            End Try
            Try
                myStream.Write(TextBox1.Text)
            Catch
                MsgBox("Error writing file")
            End Try
            ' Close the file
            myStream.Close()
            MsgBox("Text saved to " & ddlg.FileName)
        Else
            MsgBox("User selected Cancel")
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim dlgOpen As New OpenFileDialog()
        Dim myStream As StreamReader

        dlgOpen.Filter = "All files | *.* | Text files |*.txt"
        dlgOpen.FilterIndex = 2
        dlgOpen.InitialDirectory = "C:\"
        dlgOpen.AddExtension = True
        dlgOpen.DefaultExt = "txt"

        If dlgOpen.ShowDialog() = DialogResult.OK Then
            Try
                myStream = New StreamReader(dlgOpen.FileName)
            Catch
                MsgBox("Loi " & dlgOpen.FileName)
                Exit Sub
            End Try
            Try
                TextBox1.Text = myStream.ReadToEnd()
            Catch
                MsgBox("Loi doc file")
            End Try
            myStream.Close()
        Else
            MsgBox("Nguoi dung chon Cancel")
        End If
    End Sub
End Class
