''' <summary>
''' The small images of a pane's rows: 0 a folder, 1 the [..] row, then one for each file
''' extension met. The images are blank placeholders.
''' </summary>
Public Class FileSystemImageList
    Public SmallImageList As New ImageList

    Public Sub New()
        SmallImageList.Images.Add("Folder", New Bitmap(16, 16))
        SmallImageList.Images.Add("UpFolder", New Bitmap(16, 16))
    End Sub

    Public Function GetTheFileIconIndex(ByVal name As String) As Integer
        Dim key As String = "File" & IO.Path.GetExtension(name).ToLower()
        If Not SmallImageList.Images.ContainsKey(key) Then SmallImageList.Images.Add(key, New Bitmap(16, 16))
        Return SmallImageList.Images.IndexOfKey(key)
    End Function
End Class
