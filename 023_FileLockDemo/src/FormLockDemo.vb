' Opens one text file, shows its contents, and lets the user lock, unlock or overwrite its first
' five bytes through one shared FileStream. Select must run first; the other buttons write any
' exception, including one from an unopened stream, to the status box.
Imports System.IO

Public Class FormLockDemo
    Dim FileSt As FileStream
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Closes the stream from an earlier selection before reopening the file.
        If FileSt IsNot Nothing Then
            FileSt.Close()
        End If
        Try
            ' FileShare.ReadWrite lets other processes open the file too, so the byte-range lock
            ' is what keeps them out of bytes 0 to 4.
            FileSt = New FileStream("C:\Sach.txt", FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
            Dim reader As StreamReader
            reader = New StreamReader(FileSt)
            txtContent.Text = reader.ReadToEnd
        Catch ex As Exception
            txtStatus.AppendText(ex.Message & vbCrLf)
        End Try
    End Sub

    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        Try
            FileSt.Lock(0, 5)
            txtStatus.AppendText("File đã khóa" & vbCrLf)
        Catch ex As Exception
            txtStatus.AppendText(ex.Message & vbCrLf)
        End Try
    End Sub

    Private Sub btnOpenLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLock.Click
        Try
            FileSt.Unlock(0, 5)
            txtStatus.AppendText("File mở khóa" & vbCrLf)
        Catch ex As Exception
            txtStatus.AppendText(ex.Message & vbCrLf)
        End Try


    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim data() As Byte
        data = {1, 2, 3, 4, 5}
        Try
            ' ReadToEnd left the position at the end, so rewind to overwrite bytes 0 to 4.
            FileSt.Seek(0, SeekOrigin.Begin)
            FileSt.Write(data, 0, 5)
            txtStatus.AppendText("File cập nhật thành công" & vbCrLf)
        Catch ex As Exception
            txtStatus.AppendText(ex.Message & vbCrLf)
        End Try


    End Sub
End Class
