' Shows an image from a fixed file when the form opens, copies it to the system clipboard, and
' pastes any clipboard image into a second picture box.
Imports System.Windows.Forms

Public Class ClipboardImageDemo

    Private Sub ClipboardImageDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = System.Drawing.Image.FromFile("C:\VB2005.2\Ch7\ClipBoardDemo\images\baby.gif")

    End Sub

    Private Sub btnSetImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetImage.Click
        Clipboard.SetImage(PictureBox1.Image)

    End Sub

    Private Sub btnGetImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetImage.Click
        If Clipboard.ContainsImage Then
            PictureBox2.Image = Clipboard.GetImage
        Else
            ' The box is emptied so an earlier paste does not stay in view beside the not-found
            ' message.
            PictureBox2.Image = Nothing
            MsgBox("No Image Found")
        End If
    End Sub
End Class
