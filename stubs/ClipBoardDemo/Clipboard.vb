' Stand-in for the clipboard members that 037 ClipBoardDemo calls, compiled into that part: its
' code resolves Clipboard to this class before System.Windows.Forms.Clipboard. Mono's clipboard
' under X11 answers ContainsImage but gives no image back from GetImage, so the image goes
' through Mono's clipboard as PNG data; the text members are handed on unchanged.
Public Class Clipboard

    Public Shared Sub SetImage(ByVal image As System.Drawing.Image)
        Using png As New System.IO.MemoryStream
            image.Save(png, System.Drawing.Imaging.ImageFormat.Png)
            System.Windows.Forms.Clipboard.SetData("image/png", png.ToArray())
        End Using
    End Sub

    Public Shared Function ContainsImage() As Boolean
        Return System.Windows.Forms.Clipboard.ContainsData("image/png")
    End Function

    Public Shared Function GetImage() As System.Drawing.Image
        Dim png = TryCast(System.Windows.Forms.Clipboard.GetData("image/png"), Byte())
        If png Is Nothing Then Return Nothing
        Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(png))
    End Function

    Public Shared Sub SetText(ByVal text As String)
        System.Windows.Forms.Clipboard.SetText(text)
    End Sub

    Public Shared Function ContainsText() As Boolean
        Return System.Windows.Forms.Clipboard.ContainsText()
    End Function

    Public Shared Function GetText() As String
        Return System.Windows.Forms.Clipboard.GetText()
    End Function

    Public Shared Sub Clear()
        System.Windows.Forms.Clipboard.Clear()
    End Sub
End Class
