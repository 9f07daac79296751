''' <summary>
''' Lets the user pick a save path with a dialog and reports the choice in a message box.
''' </summary>
Public Class ShowSaveFilename

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dialog As New SaveFileDialog
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("File: " & dialog.FileName)
        Else
            MsgBox("Cancel")
        End If
    End Sub
End Class
