''' <summary>
''' Loads the .gif and .jpg files from a folder the user types in into an image list, and shows each
''' one as a large icon in a list view captioned with its file name. The Load handler links the list
''' view to the image list and sets the icon size and color depth before any image is added.
''' </summary>
Public Class ImageListDemo
    Private dirName As String = "C:\VB2005.2\Ch5\images"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles Button1.Click
        dirName = InputBox("Image Folder", "Chọn thư mục")
        If dirName <> "" Then
            ' New images are appended, so the first new item's icon index is the current image
            ' count.
            Dim nextIndex As Integer = ImageList1.Images.Count
            Dim fileName As String
            For Each fileName In IO.Directory.GetFiles _
        (dirName, "*.*")
                ' Substring(i + 1) then drops the folder part and keeps only the file name.
                Dim i As Integer = fileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
                ' Lowercasing the extension lets ".JPG" match.
                If {".gif", ".jpg"}.Contains(IO.Path.GetExtension(fileName).ToLower()) Then
                    Dim newImage As System.Drawing.Image
                    newImage = System.Drawing.Image.FromFile(fileName)
                    ImageList1.Images.Add(newImage)
                    Dim item As ListViewItem
                    item = ListView1.Items.Add(fileName.Substring(i + 1))
                    ' The index only advances when an image is added, which keeps each item paired
                    ' with its image.
                    item.ImageIndex = nextIndex
                    nextIndex += 1
                End If
            Next
        End If
    End Sub


    Private Sub ImageListDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ListView1.View = View.LargeIcon
        ListView1.LargeImageList = ImageList1

        ImageList1.ImageSize = New Size(80, 80)

        ImageList1.ColorDepth = ColorDepth.Depth24Bit

    End Sub

End Class
