' Runs a two-pane file manager in which each ListView shows one folder: a [..] row first, then its
' subfolders, then its files, each group sorted through the shared ItemTable. Each pane keeps its
' current folder in its Tag, and each row keeps its full path in its Tag. ImageIndex 0 marks a
' folder row and 1 the [..] row, and the handlers branch on these to navigate, open or act on a
' row. ActiveView, set only when a pane gets focus, is the source for copy, move, zip and similar
' commands, and the opposite pane is their destination. After a change on disk, the affected panes
' are rebuilt by calling LoadFolderAndFiles again rather than edited in place.
Imports System.IO.Compression

Public Class MainForm
    ''' <summary>
    ''' Scratch table shared by every pane load. Its first four columns are in the same order as
    ''' SortColumn, so a SortColumn value can pick a column by index. Each load clears it once for
    ''' folders and once for files, so afterwards it holds only the files last listed.
    ''' </summary>
    Public ItemTable As New DataTable
    ''' <summary>
    ''' The pane that last received focus. Only ListView_GotFocus assigns it, so it stays Nothing
    ''' until a pane has had focus.
    ''' </summary>
    Public ActiveView As ListView

    ''' <summary>
    ''' Values 0 to 3 match both the ListView header order and ItemTable's column order, so a
    ''' clicked column index casts straight to a sort key. isUnsort (4) has no column and turns
    ''' sorting off.
    ''' </summary>
    Enum SortColumn As Integer
        isName = 0
        isExt = 1
        isSize = 2
        isTime = 3
        isUnsort = 4
    End Enum


    ''' <summary>
    ''' Builds the same four headers on both panes, defines ItemTable, fills both drive combos and
    ''' attaches the shared pane handlers. Setting each combo's SelectedIndex raises its
    ''' SelectedIndexChanged handler, which performs that pane's first folder load, so ItemTable's
    ''' columns must exist before those lines run.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nạp giá trị cho các bảng
        Dim LView As ListView

        ' Pass 1 sets up LeftView and pass 2 sets up RightView.
        For i = 1 To 2
            If i = 1 Then LView = LeftView Else LView = RightView


            ' Nạp dữ liệu Header
            LView.Columns.Add("Tên", 120, HorizontalAlignment.Left)
            LView.Columns.Add("Mở rộng", 50, HorizontalAlignment.Right)
            LView.Columns.Add("Kích thước", 50, HorizontalAlignment.Right)
            LView.Columns.Add("Thời gian", 120, HorizontalAlignment.Right)

            LView.Items.Clear()
            LView.FullRowSelect = True
            LView.View = View.Details
        Next

        ' Nạp dữ liệu Table
        ItemTable.Columns.Add("Name")
        ItemTable.Columns.Add("Ext")
        ' Size and Time are typed columns, so sorting on them is numeric and chronological rather
        ' than textual, e.g. a size of 9 sorts before 10.
        ItemTable.Columns.Add("Size", GetType(Long))
        ItemTable.Columns.Add("Time", GetType(Date))
        ItemTable.Columns.Add("FullPath")

        ' Nạp danh sách ổ đĩa
        For Each d As IO.DriveInfo In My.Computer.FileSystem.Drives
            ' Chỉ hiện thị ổ đĩa có thể đọc được
            If d.IsReady() Then
                ' Each entry reads like "C:\ - Data". The drive handlers take the text before the
                ' first space as the drive name.
                tscLeftDrive.Items.Add(String.Format("{0} - {1}", d.Name, d.VolumeLabel))
                tscRightDrive.Items.Add(String.Format("{0} - {1}", d.Name, d.VolumeLabel))
            End If
        Next
        ' Selecting index 0 raises each combo's SelectedIndexChanged, which loads the first ready
        ' drive into that pane.
        tscLeftDrive.SelectedIndex = 0
        tscRightDrive.SelectedIndex = 0

        ' Lả đường dẫn thực hiện chương trình
        lbPath.Text = Application.StartupPath + ">"

        ' Xử lý sự kiện
        AddHandler LeftView.KeyDown, AddressOf ListView_KeyDown
        ' Both panes share one handler per event, and each handler works out its pane from sender.
        AddHandler RightView.KeyDown, AddressOf ListView_KeyDown

        AddHandler LeftView.GotFocus, AddressOf ListView_GotFocus
        AddHandler RightView.GotFocus, AddressOf ListView_GotFocus

        AddHandler LeftView.ItemActivate, AddressOf ListView_ItemActivate
        AddHandler RightView.ItemActivate, AddressOf ListView_ItemActivate

        AddHandler LeftView.SelectedIndexChanged, AddressOf ListView_SelectedIndexChanged
        AddHandler RightView.SelectedIndexChanged, AddressOf ListView_SelectedIndexChanged

        ' ListView_GotFocus is the handler that records ActiveView and updates lbPath.
        LeftView.Focus()
    End Sub

    'Load tất cả thư mục và tập tin vào ListView
    'view - ListView đích cần nạp dữ liệu
    'rootPath - Đường dẫn thư mục cần nạp
    'FilterMark - Chuỗi lọc (Các tập tin cần tìm)
    Public Sub LoadFolderAndFiles(ByVal rootPath As String, ByVal view As ListView, Optional ByVal sortBy As SortColumn = SortColumn.isName, Optional ByVal FilterMark As String = "*.*")
        ' Tìm tất cả thư mục và tập tin
        Dim dirs(), files() As String
        ' Both lookups use FilterMark. A folder that may not be read is reported, and the pane
        ' keeps the previous folder.
        Try
            ' Both arrays hold full paths. Only UnauthorizedAccessException is caught here, so any
            ' other lookup failure reaches the caller.
            dirs = IO.Directory.GetDirectories(rootPath, FilterMark)
            files = IO.Directory.GetFiles(rootPath, FilterMark)
        Catch ex As UnauthorizedAccessException
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' Xóa bảng
        view.Items.Clear()

        ' Each load gives the pane a fresh image list. Folder rows use index 0, the [..] row uses
        ' index 1, and file rows use whatever index GetTheFileIconIndex returns for the name.
        Dim FS As New FileSystemImageList
        view.SmallImageList = FS.SmallImageList

        ' Xử lý hiển thị Folder
        Dim item As New ListViewItem("[..]")
        ' The [..] row keeps the current folder, not its parent, in Tag. ListView_ItemActivate and
        ' tsUpFolder_Click take the parent with Directory.GetParent when needed.
        item.ImageIndex = 1
        item.Tag = rootPath
        view.Items.Add(item)

        ' Xóa nội dung bảng
        ItemTable.Rows.Clear()

        ' Thêm dữ liệu vào bảng
        Dim folder As IO.DirectoryInfo
        ' Folders and files go through the table in separate passes, so folders always come before
        ' files and each group is sorted only within itself.
        For Each file As String In dirs
            folder = New IO.DirectoryInfo(file)
            Dim ext As String = folder.Extension
            ' The Time column shows CreationTime. The value passes through a string and is
            ' converted back to a Date when stored in the row.
            Dim time As String = folder.CreationTime

            Dim row As DataRow = ItemTable.NewRow()
            ' Folder names lose any extension here, e.g. "backup.old" shows as "backup" with
            ' ".old" in the extension column. File rows keep the full name.
            row("Name") = IO.Path.GetFileNameWithoutExtension(file)
            row("Ext") = ext
            row("Size") = DBNull.Value
            row("Time") = time
            row("FullPath") = file
            ItemTable.Rows.Add(row)

        Next

        ' Sắp xếp lại table nếu có
        If sortBy <> SortColumn.isUnsort Then
            ' The sort key is the column name, e.g. isSize (2) gives "Size". DefaultView then
            ' enumerates the rows in that order.
            ItemTable.DefaultView.Sort = ItemTable.Columns(sortBy).ColumnName
        Else
            ItemTable.DefaultView.Sort = ""
        End If

        For Each row As DataRowView In ItemTable.DefaultView
            Dim name As String = row("Name")

            item = New ListViewItem(name)
            item.Tag = row("FullPath")
            item.ImageIndex = 0
            item.SubItems.Add(row("Ext"))
            ' A folder's DBNull size prints as an empty cell.
            item.SubItems.Add(row("Size").ToString())
            item.SubItems.Add(row("Time"))
            view.Items.Add(item)

        Next


        ' Xử lý hiển thị Tập Tin
        ItemTable.Rows.Clear()
        Dim info As IO.FileInfo
        For Each file As String In files
            info = New IO.FileInfo(file)
            Dim ext As String = info.Extension
            ' Size is shown in thousands of bytes using integer division, e.g. 2,500 bytes gives 2
            ' and anything under 1,000 bytes gives 0.
            Dim size As String = info.Length \ 1000
            Dim time As String = info.CreationTime

            Dim row As DataRow = ItemTable.NewRow()
            row("Name") = IO.Path.GetFileName(file)
            row("Ext") = ext
            row("Size") = size
            row("Time") = time
            row("FullPath") = file
            ItemTable.Rows.Add(row)
        Next

        ' Sắp xếp lại table nếu có
        If sortBy <> SortColumn.isUnsort Then
            ' Files are sorted by the same key as the folders above.
            ItemTable.DefaultView.Sort = ItemTable.Columns(sortBy).ColumnName
        Else
            ItemTable.DefaultView.Sort = ""
        End If

        For Each row As DataRowView In ItemTable.DefaultView
            Dim name As String = row("Name")
            item = New ListViewItem(name)
            item.ImageIndex = FS.GetTheFileIconIndex(name)
            item.Tag = row("FullPath")
            item.SubItems.Add(row("Ext"))
            item.SubItems.Add(row("Size"))
            item.SubItems.Add(row("Time"))
            view.Items.Add(item)
        Next

        ' The counts come from the lookup arrays, so they reflect the filter and exclude the [..]
        ' row.
        If view Is LeftView Then
            tsLeftStatusBar.Text = String.Format("Total {0}  Folders/ {1} Files", dirs.Length, files.Length)
        Else
            tsRightStatusBar.Text = String.Format("Total {0}  Folders/ {1} Files", dirs.Length, files.Length)
        End If

        ' Lưu rootPath cho ListView
        view.Tag = rootPath
        ' Tag is set only after a successful listing, so a refused folder leaves the pane's Tag on
        ' the previous folder. The path label follows only when this pane is the active one.
        If view Is ActiveView Then
            lbPath.Text = ActiveView.Tag & ">"
        End If
    End Sub


    ' Xử lý sự kiện của Command
    Private Sub ListView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Oemplus
                ' Đánh dấu phím cộng

            Case Keys.Insert
                ' Thay đổi màu chữ đã chọn
                Dim view As ListView = sender
                Dim item As ListViewItem
                With view
                    ' Insert toggles a red bold mark on each selected row, and a red row goes back
                    ' to black. The mark is visual only: FileAction works on the selection, not on
                    ' marks.
                    For id = 0 To .SelectedItems.Count - 1
                        item = .SelectedItems(id)
                        If item.ForeColor <> Color.Red Then
                            item.ForeColor = Color.Red
                            item.Font = New Font(Me.Font, FontStyle.Bold)
                        Else
                            item.ForeColor = Color.Black
                            item.Font = Me.Font
                        End If

                    Next
                End With
        End Select
    End Sub

    ' Xử lý sự kiện GotFocus ListView
    Private Sub ListView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each focus change makes this pane the source for commands and shows its folder in the
        ' path label.
        ActiveView = sender
        lbPath.Text = ActiveView.Tag & ">"
    End Sub

    Private Sub ListView_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' FocusedItem is the activated row. Its ImageIndex tells a folder (0), the [..] row (1) or
        ' a file apart.
        Dim item As ListViewItem = sender.FocusedItem

        If item.Tag IsNot Nothing Then
            Select Case item.ImageIndex
                Case 0     ' Đây là thư mục 
                    LoadFolderAndFiles(item.Tag, sender)

                    ' This uses the pane's Tag rather than the row's path, so if the folder could
                    ' not be read, the current directory stays on the folder still shown. The
                    ' command box runs cmd.exe in this current directory.
                    IO.Directory.SetCurrentDirectory(sender.Tag)
                    lbPath.Text = sender.Tag & ">"

                Case 1      ' Đây là thư mục [..]
                    ' Takes the parent of the shown folder, e.g. "C:\Data\Logs" gives "C:\Data".
                    ' At a drive root GetParent returns Nothing and the row does nothing.
                    Dim folder As IO.DirectoryInfo = IO.Directory.GetParent(item.Tag)
                    If folder IsNot Nothing Then
                        LoadFolderAndFiles(folder.FullName, sender)
                        IO.Directory.SetCurrentDirectory(sender.Tag)
                        lbPath.Text = sender.Tag & ">"
                    End If

                    ' Đây là tập tin
                Case Else
                    Try
                        ' Any failure to start the file is reported with a fixed message instead
                        ' of the exception text.
                        Diagnostics.Process.Start(item.Tag)
                    Catch ex As Exception
                        MsgBox("Can not open file")
                    End Try

            End Select
        End If

    End Sub


    ''' <summary>
    ''' Shows the full path of the focused row in the status label. For the [..] row, that is the
    ''' pane's current folder.
    ''' </summary>
    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Change focus item
        Dim item As ListViewItem = sender.FocusedItem

        ' Chép đường dẫn vào Status Bar
        If item IsNot Nothing AndAlso item.Tag IsNot Nothing Then LabelStatusBar.Text = item.Tag
    End Sub

    ''' <summary>
    ''' Rebuilds the left pane at the chosen drive's root and shows its space in millions of bytes,
    ''' e.g. 250,000,000,000 free bytes gives "250,000M Free". Used space is the total size minus
    ''' the free space.
    ''' </summary>
    Private Sub tscLeftDrive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscLeftDrive.SelectedIndexChanged
        ' Nạp nội dung ổ đĩa đã chọn
        Dim drive As New IO.DriveInfo(CStr(sender.SelectedItem).Split(" "c)(0))
        LoadFolderAndFiles(drive.Name, LeftView)

        ' Hiên thị dung lượng

        Dim free As String = Format(drive.TotalFreeSpace \ 1000000, "###,###,###")
        Dim used As String = Format((drive.TotalSize - drive.TotalFreeSpace) \ 1000000, "###,###,###")
        tsLeftDriveStatus.Text = String.Format("{0}M Free - {1}M Used", free, used)
    End Sub

    ''' <summary>
    ''' Same steps as the left drive handler, applied to the right pane and its status label.
    ''' </summary>
    Private Sub tscRightDrive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscRightDrive.SelectedIndexChanged
        ' Nạp nội dung ổ đĩa đã chọn
        Dim drive As New IO.DriveInfo(CStr(sender.SelectedItem).Split(" "c)(0))
        LoadFolderAndFiles(drive.Name, RightView)

        ' Hiên thị dung lượng

        Dim free As String = Format(drive.TotalFreeSpace \ 1000000, "###,###,###")
        Dim used As String = Format((drive.TotalSize - drive.TotalFreeSpace) \ 1000000, "###,###,###")
        tsRightDriveStatus.Text = String.Format("{0}M Free - {1}M Used", free, used)
    End Sub

#Region "Tạo các đường lưới phân cách danh sách"

    ''' <summary>
    ''' Each pane's flag is inverted on its own, so the two panes change together.
    ''' </summary>
    Private Sub tsGridLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGridLine.Click
        LeftView.GridLines = Not LeftView.GridLines
        RightView.GridLines = Not RightView.GridLines
    End Sub
#End Region

#Region "Khởi động một chương trình khác"

    Private Sub tsNotePad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsNotePad.Click
        Diagnostics.Process.Start("Notepad.exe")
    End Sub

    Private Sub tsCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsCalc.Click
        Diagnostics.Process.Start("Calc.exe")
    End Sub


    ''' <summary>
    ''' Reuses the About handler, which does not read its arguments.
    ''' </summary>
    Private Sub tsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHelp.Click
        mnAbout_Click(Nothing, Nothing)
    End Sub


#End Region

#Region "Toolbar Button"
    ''' <summary>
    ''' Reloads from disk with the default name sort and *.* filter, so a custom sort or Find filter
    ''' is dropped.
    ''' </summary>
    Private Sub tsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRefresh.Click
        If ActiveView IsNot Nothing Then
            LoadFolderAndFiles(ActiveView.Tag, ActiveView)
        End If
    End Sub

    Private Sub tsUpFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsUpFolder.Click
        If ActiveView IsNot Nothing Then
            ' Item 0 is the [..] row, whose Tag is the pane's folder, so this loads the parent of
            ' the shown folder. Unlike activating the [..] row, it leaves the process current
            ' directory alone.
            Dim folder As IO.DirectoryInfo = IO.Directory.GetParent(ActiveView.Items.Item(0).Tag)
            If folder IsNot Nothing Then
                LoadFolderAndFiles(folder.FullName, ActiveView)
            End If
        End If
    End Sub

#End Region

#Region "Thực hiện dòng lệnh trong command"

    'Thực thi lệnh dos
    Private Sub txtCommand_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCommand.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter runs the text as a one-shot cmd.exe command with no window, using "/c"
                ' followed directly by the typed text. The reads below block the form until the
                ' command closes its output.
                Dim objProcessInfo As New ProcessStartInfo("cmd.exe")
                objProcessInfo.Arguments = "/c" + txtCommand.Text
                objProcessInfo.UseShellExecute = False
                objProcessInfo.CreateNoWindow = True
                objProcessInfo.RedirectStandardOutput = True
                objProcessInfo.RedirectStandardError = True

                Dim myProcess As New Process
                myProcess.StartInfo = objProcessInfo
                myProcess.Start()

                Dim StandardOutput As IO.StreamReader = myProcess.StandardOutput
                Dim StandardError As IO.StreamReader = myProcess.StandardError

                ' Standard output replaces the previous result and standard error is appended
                ' after it. The result window opens only when either produced text.
                ' Standard error is read alongside, so that neither pipe fills while the other is read.
                Dim errorText As Threading.Tasks.Task(Of String) = StandardError.ReadToEndAsync()
                DOSForm.txtResult.Text = StandardOutput.ReadToEnd()

                DOSForm.txtResult.AppendText(errorText.Result)

                ' DOSForm is shown only when there is text. A command with no output still
                ' replaces the old text with an empty result.
                If DOSForm.txtResult.Text <> "" Then DOSForm.Show()

                ' Closing the readers and the Process object releases their handles. It does not
                ' stop the command.
                StandardOutput.Close()
                StandardError.Close()
                myProcess.Close()


        End Select
    End Sub

#End Region

#Region "Xử lý sự kiên của Menu"

    ''' <summary>
    ''' Collapses or restores the left half of the split container.
    ''' </summary>
    Private Sub mnLeftOnOf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftOnOf.Click
        SplitContent.Panel1Collapsed = Not SplitContent.Panel1Collapsed
    End Sub


    ''' <summary>
    ''' Brief shows a plain list without the detail columns, which Full brings back.
    ''' </summary>
    Private Sub mnLeftBrieft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftBrieft.Click
        LeftView.View = View.List
    End Sub

    Private Sub mnLeftFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftFull.Click
        LeftView.View = View.Details
    End Sub

    ''' <summary>
    ''' A plain reload uses the name sort and the *.* filter.
    ''' </summary>
    Private Sub mnLeftRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftRefresh.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView)
    End Sub

    ''' <summary>
    ''' Unsorted shows folders and files in the order the lookup returned them.
    ''' </summary>
    Private Sub mnLeftUnsort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftUnsort.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView, SortColumn.isUnsort)
    End Sub

    Private Sub LeftView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LeftView.ColumnClick
        ' A column index of 0 to 3 casts to the matching SortColumn, e.g. clicking the size header
        ' gives isSize. Each click reloads the folder from disk.
        LoadFolderAndFiles(LeftView.Tag, LeftView, CType(e.Column, SortColumn))
    End Sub

    Private Sub mnLeftName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftName.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView)
    End Sub

    Private Sub mnLeftExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftExt.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView, SortColumn.isExt)
    End Sub

    Private Sub mnLeftTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftTime.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView, SortColumn.isTime)
    End Sub

    Private Sub mnLeftSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLeftSize.Click
        LoadFolderAndFiles(LeftView.Tag, LeftView, SortColumn.isSize)
    End Sub

    '-----View------
    Private Sub mnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnView.Click, btnView.Click
        ' Passes the focused row's path to notepad as its argument.
        Process.Start("notepad", ActiveView.FocusedItem.Tag)
    End Sub

    '------Edit-----
    Private Sub mnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEdit.Click, btnEdit.Click
        Process.Start(ActiveView.FocusedItem.Tag)
    End Sub

    '---- Tìm File -----
    Private Sub mnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFind.Click
        ' A mask such as "*.txt" lists matches in the active pane's own folder only, not in
        ' subfolders. The next ordinary reload goes back to *.*. A cancelled prompt returns "" and
        ' changes nothing.
        Dim filemark As String = InputBox("File mark", "Find File")
        If filemark <> "" Then
            LoadFolderAndFiles(ActiveView.Tag, ActiveView, SortColumn.isName, filemark)
        End If
    End Sub

    Private Sub mnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCompare.Click
        CompareLeftRightFolders()
    End Sub

    '--- Lựa chọn tất cả ---
    Private Sub SelectAll(ByVal isAll As Boolean)
        ' Every row, [..] included, gets or loses the same mark that Insert toggles.
        For Each item As ListViewItem In ActiveView.Items
            If isAll Then
                item.ForeColor = Color.Red
                item.Font = New Font(Me.Font, FontStyle.Bold)
            Else
                item.ForeColor = Color.Black
                item.Font = Me.Font
            End If
        Next
    End Sub

    ' So sánh tập tin
    Private Sub CompareLeftRightFolders()
        ' Reloading both panes first rebuilds every row, which clears marks left by an earlier
        ' compare or by Insert.
        LoadFolderAndFiles(LeftView.Tag, LeftView, SortColumn.isName)
        LoadFolderAndFiles(RightView.Tag, RightView, SortColumn.isName)

        Dim FindItem As ListViewItem
        ' The search is not a prefix search, so a name counts as present only when the other
        ' pane holds that whole name.
        For Each lItem As ListViewItem In LeftView.Items
            ' Only the row text is searched, so folders match by their name without extension and
            ' files by their full name. The [..] row exists on both sides and is never marked. A
            ' row with no match on the other side turns dark red and bold.
            FindItem = RightView.FindItemWithText(lItem.Text, False, 0, False)

            If FindItem Is Nothing Then
                lItem.ForeColor = Color.DarkRed
                lItem.Font = New Font(Me.Font, FontStyle.Bold)
            End If
        Next

        ' The same check runs the other way, so names unique to either side are marked.
        For Each rItem As ListViewItem In RightView.Items
            FindItem = LeftView.FindItemWithText(rItem.Text, False, 0, False)

            If FindItem Is Nothing Then
                rItem.ForeColor = Color.DarkRed
                rItem.Font = New Font(Me.Font, FontStyle.Bold)
            End If
        Next

    End Sub

    Private Sub mnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSelectAll.Click
        SelectAll(True)
    End Sub

    Private Sub mnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDeselectAll.Click
        SelectAll(False)
    End Sub

    '-- Right Menu

    Private Sub mnRightOnOf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightOnOf.Click
        SplitContent.Panel2Collapsed = Not SplitContent.Panel2Collapsed
    End Sub

    Private Sub mnRightBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightBrief.Click
        RightView.View = View.List
    End Sub

    Private Sub mnRightFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightFull.Click
        RightView.View = View.Details
    End Sub

    Private Sub mnRightRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightRefresh.Click
        LoadFolderAndFiles(RightView.Tag, RightView)
    End Sub

    Private Sub mnRightUnsort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightUnsort.Click
        LoadFolderAndFiles(RightView.Tag, RightView, SortColumn.isUnsort)
    End Sub

    Private Sub mnRightName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightName.Click
        LoadFolderAndFiles(RightView.Tag, RightView)
    End Sub

    Private Sub mnRightExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightExt.Click
        LoadFolderAndFiles(RightView.Tag, RightView, SortColumn.isExt)
    End Sub

    Private Sub mnRightTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightTime.Click
        LoadFolderAndFiles(RightView.Tag, RightView, SortColumn.isTime)
    End Sub

    Private Sub mnRightSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRightSize.Click
        LoadFolderAndFiles(RightView.Tag, RightView, SortColumn.isSize)
    End Sub

    ''' <summary>
    ''' Writes the whole source, read into memory, as one GZip stream at Dest, creating or
    ''' overwriting that file. The stream keeps no file name, and the unzip handler derives the
    ''' output name from the archive's name.
    ''' </summary>
    Private Sub ZipFile(ByVal source As String, ByVal Dest As String)
        Dim output As New IO.FileStream(Dest, IO.FileMode.Create)
        Dim zip As New GZipStream(output, CompressionMode.Compress)
        Try
            Dim bytes As Byte() = My.Computer.FileSystem.ReadAllBytes(source)
            zip.Write(bytes, 0, bytes.Length)
        Finally
            ' zip is closed first so that it writes its final block and trailer before output is
            ' closed.
            zip.Close()
            output.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Decompresses the entire GZip stream into memory, then writes it to Dest, replacing any
    ''' existing file.
    ''' </summary>
    Private Sub UnZipFile(ByVal source As String, ByVal Dest As String)
        Dim input As New IO.FileStream(source, IO.FileMode.Open)
        Dim zip As New GZipStream(input, CompressionMode.Decompress)
        Dim output As New IO.MemoryStream
        Try
            zip.CopyTo(output)
        Finally
            ' Closing the GZip stream also closes input.
            zip.Close()
        End Try

        My.Computer.FileSystem.WriteAllBytes(Dest, output.ToArray(), False)
    End Sub

    '-------- Zip File-----
    Private Sub mnZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnZip.Click
        ' Folder (0) and [..] (1) rows are refused, so only file rows can be compressed.
        Select Case ActiveView.FocusedItem.ImageIndex
            Case 0, 1
                MsgBox("Zip Folder Not Support")
            Case Else

                ' Get file path
                Dim sourceFile As String = ActiveView.FocusedItem.Tag
                ' The destination is the opposite pane's folder: the right pane's when the left is
                ' active, otherwise the left pane's.
                Dim DestFolder As String = LeftView.Tag
                If ActiveView Is LeftView Then DestFolder = RightView.Tag
                ' The default target is that folder plus the name without extension, e.g.
                ' C:\Docs\report.txt with D:\Out opposite gives D:\Out\report.zip.
                Dim Dest As String = IO.Path.Combine(DestFolder, IO.Path.GetFileNameWithoutExtension(sourceFile))
                Dest = InputBox("Zip File To", "Zip", Dest + ".zip")

                If Dest <> "" Then
                    ZipFile(sourceFile, Dest)
                    ' Both panes are reloaded because either may show the folder that was written
                    ' to.
                    LoadFolderAndFiles(RightView.Tag, RightView)
                    LoadFolderAndFiles(LeftView.Tag, LeftView)
                End If

        End Select

    End Sub

    Private Sub mnUnZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnUnZip.Click
        Select Case ActiveView.FocusedItem.ImageIndex
            Case 0, 1
                MsgBox("Zip Folder Not Support")
            Case Else

                ' Get file path
                Dim sourceFile As String = ActiveView.FocusedItem.Tag
                Dim DestFolder As String = LeftView.Tag
                If ActiveView Is LeftView Then DestFolder = RightView.Tag

                ' For example, D:\Out\report.zip with C:\Docs opposite gives C:\Docs\report. The
                ' original extension is not restored.
                Dim Dest As String = IO.Path.Combine(DestFolder, IO.Path.GetFileNameWithoutExtension(sourceFile))
                Dest = InputBox("UnZip File To", "UnZip", Dest)

                If Dest <> "" Then
                    UnZipFile(sourceFile, Dest)
                    LoadFolderAndFiles(RightView.Tag, RightView)
                    LoadFolderAndFiles(LeftView.Tag, LeftView)
                End If

        End Select
    End Sub

    '{ -- Cay Thu Muc -- }
    Private Sub mnTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTree.Click
        ' The tree window starts at the active pane's folder and receives this form as FormParent.
        TreeForm.RootFolder = ActiveView.Tag
        TreeForm.FormParent = Me
        TreeForm.Show()
    End Sub

    Private Sub tsExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsExecute.Click
        ' Runs the same action as the Edit menu on the focused row.
        mnEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub tsTreeSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTreeSearch.Click
        mnTree_Click(Nothing, Nothing)
    End Sub

    Private Sub mnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAbout.Click
        MsgBox("WinCommander .NET Demo - Example Press")
    End Sub

#End Region


#Region "Các thao tác với tập tin"


    ''' <summary>
    ''' Applies one named action ("Copy", "Move", "Rename", "Delete" or "CreateFolder") to each
    ''' selected row of the active pane, then reloads both panes. Any exception ends the whole run
    ''' with its message, so later rows are skipped and neither pane is reloaded.
    ''' </summary>
    Private Sub FileAction(ByVal action As String)
        ' Lựa chọn những tập tin cần thiết

        Dim isDirectory As Boolean = False
        Dim sourcePath As String
        Dim destPath As String

        ' The active pane is the source, and OtherView, the opposite pane, is the destination for
        ' copy and move.
        Dim OtherView As ListView = LeftView
        If ActiveView Is LeftView Then OtherView = RightView

        sourcePath = ActiveView.Tag
        destPath = OtherView.Tag
        ' Both folders end in the platform's separator so names can be appended directly: "/data"
        ' becomes "/data/", while a root "/" is left as is.
        If sourcePath <> "" AndAlso Not sourcePath.EndsWith(IO.Path.DirectorySeparatorChar) Then sourcePath &= IO.Path.DirectorySeparatorChar
        If destPath <> "" AndAlso Not destPath.EndsWith(IO.Path.DirectorySeparatorChar) Then destPath &= IO.Path.DirectorySeparatorChar

        Dim file As String = ""
        Dim fullFile As String = ""
        Dim newFullFile As String = ""

        Try
            ' New Folder asks once, whatever is selected, so it runs once on the [..] row.
            For Each item As ListViewItem In If(action = "CreateFolder", {ActiveView.Items(0)}, ActiveView.SelectedItems)
                ' ImageIndex 0 marks a folder, whose name is appended to both folder paths. Every
                ' other row is taken as a file whose target keeps its name in the other pane's
                ' folder, e.g. C:\Data\a.txt with D:\Out opposite gives D:\Out\a.txt.
                Select Case item.ImageIndex
                    Case 0 'Folder
                        isDirectory = True
                        file = IO.Path.GetFileName(item.Tag)
                    Case Else
                        isDirectory = False
                        fullFile = item.Tag
                        newFullFile = destPath + IO.Path.GetFileName(fullFile)
                End Select

                Select Case action
                    Case "Copy"
                        If isDirectory Then
                            ' CopyDirectory copies the whole tree, e.g. C:\Data\Logs to
                            ' D:\Out\Logs. CopyFile is given no overwrite flag, so an existing
                            ' target raises an error, which ends the run.
                            My.Computer.FileSystem.CopyDirectory(sourcePath + file, destPath + file)
                        Else
                            My.Computer.FileSystem.CopyFile(fullFile, newFullFile)
                        End If

                    Case "Rename"
                        ' A bare name renames within the pane's folder, and a full path moves to that path.
                        If isDirectory Then
                            Dim dest As String = InputBox("Enter new folder:", "Rename", destPath + file)
                            If dest <> "" Then
                                ' For example, with C:\Data\ as the source, a reply of "Logs2"
                                ' gives C:\Data\Logs2, while a reply of "E:\Logs2" is used
                                ' unchanged.
                                My.Computer.FileSystem.MoveDirectory(sourcePath + file, IO.Path.Combine(sourcePath, dest))
                            End If
                        Else
                            Dim dest As String = InputBox("Enter new name:", "Rename", fullFile)
                            If dest <> "" Then My.Computer.FileSystem.MoveFile(fullFile, IO.Path.Combine(sourcePath, dest))
                        End If

                    Case "Move"
                        If isDirectory Then
                            Dim dest As String = InputBox("Move to:", "Move", destPath + file)
                            If dest <> "" Then
                                ' The reply is the full new path of the folder itself, not a
                                ' folder to put it in.
                                My.Computer.FileSystem.MoveDirectory(sourcePath + file, dest)
                            End If
                        Else
                            Dim dest As String = InputBox("Move to:", "Move", newFullFile)
                            If dest <> "" Then My.Computer.FileSystem.MoveFile(fullFile, dest)
                        End If

                    Case "Delete"
                        If isDirectory Then
                            If MsgBox("Delete Folder " + sourcePath + file + "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                ' Each row gets its own confirmation, and a folder is removed with
                                ' everything inside it.
                                My.Computer.FileSystem.DeleteDirectory(sourcePath + file, FileIO.DeleteDirectoryOption.DeleteAllContents)
                            End If
                        Else
                            If MsgBox("Delete File " + fullFile + "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                My.Computer.FileSystem.DeleteFile(fullFile)
                            End If
                        End If

                    Case "CreateFolder"
                        Dim folderName As String = InputBox("New Folder Name", "Create")
                        If folderName <> "" Then
                            ' The new folder is created inside the active pane's folder.
                            My.Computer.FileSystem.CreateDirectory(sourcePath + folderName)
                        End If
                End Select



            Next

            ' Both panes reload with the default name sort and *.* filter.
            LoadFolderAndFiles(ActiveView.Tag, ActiveView)
            LoadFolderAndFiles(OtherView.Tag, OtherView)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each button handler only chooses the action text, and FileAction does the rest.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click, mnCopy.Click
        FileAction("Copy")
    End Sub

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        FileAction("Move")
    End Sub

    Private Sub mnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRename.Click
        FileAction("Rename")
    End Sub

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click, mnNewFolder.Click
        FileAction("CreateFolder")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click, mnDelete.Click
        FileAction("Delete")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

#End Region


    Private Sub RightView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles RightView.ColumnClick
        ' Same as the left pane's header click, applied to the right pane.
        LoadFolderAndFiles(RightView.Tag, RightView, CType(e.Column, SortColumn))
    End Sub

    ''' <summary>
    ''' Runs in addition to ListView_SelectedIndexChanged, which Load also attaches to this pane.
    ''' </summary>
    Private Sub RightView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightView.SelectedIndexChanged

    End Sub
End Class
