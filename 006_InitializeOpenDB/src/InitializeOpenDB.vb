''' <summary>
''' Lets the user choose a save path in a dialog that opens in C:\Temp with the third (text) filter
''' preselected, then shows the chosen path or "Cancel"; no file is written.
''' </summary>
Public Class InitializeOpenDB

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim savFileDlg As New SaveFileDialog
        savFileDlg.Filter = "All files | *.* | Word files | *.doc | Text files | *.txt"
        savFileDlg.FilterIndex = 3
        savFileDlg.InitialDirectory = "C:\Temp"


        If savFileDlg.ShowDialog() = DialogResult.OK Then
            MsgBox("File: " + savFileDlg.FileName)
        Else
            MsgBox("Cancel")
        End If
    End Sub
End Class
