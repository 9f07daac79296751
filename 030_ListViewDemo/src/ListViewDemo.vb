Public Class ListViewDemo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Button1 : Xem File trong c:\windows hiện ra ở con ListView1, First step from MSDN
        Dim InfoDisk As New System.IO.DirectoryInfo("C:\Windows\")
        ' Define columns, in place of any from an earlier click
        ListView1.Clear()
        ListView1.Columns.Add("Name", 120, HorizontalAlignment.Left)
        ListView1.Columns.Add("Size", 50, HorizontalAlignment.Right)
        ListView1.Columns.Add("Type", 120, HorizontalAlignment.Right)
        Dim s As System.IO.FileInfo
        Dim p As Integer = 0
        ListView1.FullRowSelect = True
        ListView1.View = View.Details
        ListView1.CheckBoxes = True
        ' Load and add items
        Dim item As ListViewItem
        Dim k As Integer
        For Each s In InfoDisk.GetFiles("*.*")
            p += 1
            item = New ListViewItem(s.Name)
            ' to use imageList1 (Đến Form xem ở mục Aspect)
            k = p Mod 5
            item.ImageIndex = k
            item.SubItems.Add(s.Length.ToString)
            item.SubItems.Add(s.Attributes.ToString)
            ListView1.Items.Add(item)
        Next

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        'ComboBox1 : Trình bày
        Select Case ComboBox1.Text
            Case "Details"
                ListView1.View = View.Details
            Case "LargeIcon"
                ListView1.View = View.LargeIcon
            Case "List"
                ListView1.View = View.List
            Case "SmallIcon"
                ListView1.View = View.SmallIcon
            Case "Tile"
                ListView1.View = View.Tile
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Button2: Nhóm
        ListView1.Items.Clear()
        ListView1.Groups.Clear()
        ' Define three groups for the list view control.
        Dim lvg1 As New ListViewGroup("Archive")
        ListView1.Groups.Add(lvg1)
        Dim lvg2 As New ListViewGroup("System")
        ListView1.Groups.Add(lvg2)
        Dim lvg3 As New ListViewGroup("Normal")
        ListView1.Groups.Add(lvg3)
        ' Get the file info for the Windows directory.
        Dim theDirectory As New System.IO.DirectoryInfo("C:\Windows\")
        Dim nFiles As Integer = 0
        ' Get the files in the directory and display the file's Name
        ' and Length and Attributes to the screen.
        Dim theAttributes As String = ""
        Dim theFile As System.IO.FileInfo
        Dim item As ListViewItem
        For Each theFile In theDirectory.GetFiles("*.*")
            nFiles += 1
            ' Create a ListViewItem object for the current file,
            ' with the file name as the text of the item.
            item = New ListViewItem(theFile.Name)
            item.SubItems.Add(theFile.Length.ToString())
            theAttributes = theFile.Attributes.ToString()
            item.SubItems.Add(theAttributes)
            ' Group FILES into three groups.
            If theAttributes.Contains("Archive") Then
                lvg1.Items.Add(item)
            End If
            If theAttributes.Contains("Normal") Then
                lvg3.Items.Add(item)
            End If
            If theAttributes.Contains("System") Then
                lvg2.Items.Add(item)
            End If
            ListView1.Items.Add(item)
        Next
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        Dim myItemChosen As ListViewItem
        myItemChosen = ListView1.FocusedItem
        MsgBox(myItemChosen.Text)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Checkbox
        Dim Kq As String = ""
        Dim I As ListViewItem
        For Each I In ListView1.CheckedItems
            ' SubItems(0) is the item text, the file name; every name, the last included, is
            ' followed by a comma.
            Kq = Kq & I.SubItems(0).Text & ","
        Next
        ' With nothing checked, no message box appears.
        If Kq <> "" Then
            MsgBox(Kq)
        End If


    End Sub
End Class
