' Lets the user pick a file, then shows its path, creation time and byte length, or a notice when
' the dialog is cancelled.
Imports System.IO
Imports System.Windows.Forms

Module FileInfoGetAttributes
    ''' <summary>
    ''' OpenFileDialog needs a single-threaded apartment thread.
    ''' </summary>
    <STAThread>
    Sub Main()
        Dim fileName As New OpenFileDialog
        If fileName.ShowDialog = DialogResult.OK Then
            Dim f As New FileInfo(fileName.FileName)
            MsgBox(fileName.FileName & " Ngay tao " & f.CreationTime & " Kich thuoc " & f.Length)
        Else
            MsgBox("Khong co file nao duoc chon")
        End If
    End Sub

End Module
