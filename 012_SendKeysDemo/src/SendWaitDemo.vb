Imports System
Imports System.IO
Imports System.Windows.Forms

Public Class SendWaitDemo
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Columns are added only on the first click; later clicks reuse them and just refill the
        ' items.
        If lvData.Columns.Count = 0 Then
            ' Thêm cột vào ListView.
            lvData.Columns.Add("Name", 100, HorizontalAlignment.Left)
            lvData.Columns.Add("Size", 50, HorizontalAlignment.Left)
            lvData.Columns.Add("Date", 70, HorizontalAlignment.Left)

            ' Đặt view là detail view để có thể sử dụng nhiều cột.
            lvData.View = View.Details
        End If

        Try
            ' Xóa listview.
            lvData.Items.Clear()

            ' Đọc các file trong c:\windows.
            Dim di As New DirectoryInfo("C:\Windows")
            Dim nFiles As Integer = 0
            Dim fi As FileInfo
            ' Only top-level files are listed; an unreadable folder throws, leaving the list empty
            ' and showing the message.
            For Each fi In di.GetFiles("*.*")
                ' Tạo item mới và thêm vào listview. 
                Dim lvi As New System.Windows.Forms.ListViewItem(fi.Name)
                lvi.SubItems.Add(fi.Length.ToString)
                lvi.SubItems.Add(fi.CreationTime.ToLongDateString)

                ' Thêm item vào listview.
                lvData.Items.Add(lvi)
                nFiles += 1
            Next

            'hiển thị tổng số file
            Label1.Text = "Files: " & nFiles.ToString
        Catch ex As Exception
            ' Hiển thị exception message
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SendWaitDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' dùng nút Enter để search
        SendKeys.SendWait("{Enter}")
        ' SendWait blocks until the Enter is processed, so this text replaces any file count a
        ' triggered search wrote.
        Label1.Text = "Enter được nhấn"
    End Sub
End Class
