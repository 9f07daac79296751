''' <summary>
''' On button click, opens a file dialog and reports the chosen path or cancellation in a message
''' box.
''' </summary>
Public Class OpenFileForm

    Private Sub Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn.Click
        Dim obj As New OpenFileDialog()

        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("File chọn: " & obj.FileName)
        Else
            ' Any non-OK result lands here, not just Cancel.
            MsgBox("Người dùng chọn Cancel")
        End If
    End Sub
End Class
