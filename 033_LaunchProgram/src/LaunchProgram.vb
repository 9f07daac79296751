''' <summary>
''' Lets the user pick a file in an open-file dialog and starts it as a new process, while a second
''' button closes the window.
''' </summary>
Public Class LaunchProgram
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        Dim fDialog As OpenFileDialog = New OpenFileDialog()
        ' Cancelling the dialog skips the launch entirely.
        If (fDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim filename As String = fDialog.FileName
            If filename IsNot Nothing Then
                Try
                    System.Diagnostics.Process.Start(filename)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub
End Class
