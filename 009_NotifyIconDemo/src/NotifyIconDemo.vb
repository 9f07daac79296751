''' <summary>
''' When the form loads it shows the tray icon's balloon tip with a 30 ms timeout argument;
''' double-clicking the icon or clicking the Go menu item each shows a message box.
''' </summary>
Public Class NotifyIconDemo

    Private Sub NotifyIconDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NotifyIcon1.ShowBalloonTip(30)
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        MsgBox("Bạn cần gì?")
    End Sub

    Private Sub GoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToolStripMenuItem.Click
        MsgBox("Alo, Alo ...")
    End Sub
End Class
