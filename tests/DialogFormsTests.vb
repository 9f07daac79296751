''' <summary>The Windows Forms programs with dialogs and lists, through their real forms.</summary>
Public Class DialogFormsTests

    <Fact> Sub UseFont_ChosenFontGoesToTheTextBoxAndCancelKeepsIt()
        Using form As New UseFont.UseFont
            form.Show()
            ' Answering clicks the button and hands the font dialog that opens to ChooseFont. The
            ' text box must take both the family and the size.
            Answering(Sub() form.btnFont.PerformClick(), ChooseFont("DejaVu Serif", 14))
            Assert.Equal("DejaVu Serif", form.TextBox1.Font.Name)
            Assert.Equal(14.0F, form.TextBox1.Font.Size)

            ' Cancelling the dialog must leave the font from the first choice in place.
            Answering(Sub() form.btnFont.PerformClick(), Reply("Cancel"))
            Assert.Equal("DejaVu Serif", form.TextBox1.Font.Name)
        End Using
    End Sub

    <Fact> Sub InitializeOpenDB_ShowsTheFileOrCancel()
        Dim said As New List(Of String)
        Dim file = Path.Combine(NewFolder(), "notes.txt")
        Using form As New InitializeOpenDB.InitializeOpenDB
            form.Show()
            ' Each click needs two answers, one for the file dialog and one for the message box
            ' that reports the choice. Reply records that message box's text in said.
            Answering(Sub() form.btnSelect.PerformClick(), ChooseFile(file), Reply("OK", said))
            ' Cancelling the file dialog must still bring up a message box, and its text must be
            ' Cancel.
            Answering(Sub() form.btnSelect.PerformClick(), Reply("Cancel"), Reply("OK", said))
        End Using
        Assert.Equal({"File: " & file, "Cancel"}, said)
    End Sub

    <Fact> Sub UseColors_SetsForeAndBackColour()
        Dim chosen As New List(Of Color)
        Using form As New UseColors.UseColors
            form.Show()
            ' Indexes 3 and 9 select different opaque cells. Colours are compared through ToArgb
            ' because Color equality also compares names.
            Answering(Sub() form.BtnForeColor.PerformClick(), ChooseColor(3, chosen))
            Answering(Sub() form.btnBackColor.PerformClick(), ChooseColor(9, chosen))
            Assert.Equal(chosen(0).ToArgb(), form.TextBox1.ForeColor.ToArgb())
            Assert.Equal(chosen(1).ToArgb(), form.TextBox1.BackColor.ToArgb())
            Assert.NotEqual(chosen(0).ToArgb(), chosen(1).ToArgb())
        End Using
    End Sub

    <Fact> Sub FontInfo_AppendsTheChosenFontsDetails()
        Using form As New FontInfo.FontInfo
            form.Show()
            Answering(Sub() form.btnFont.PerformClick(), ChooseFont("DejaVu Serif", 12))
            ' The text box must contain exactly these six lines, each ending in CrLf, in this
            ' order.
            Assert.Equal("Font Name: DejaVu Serif" & vbCrLf & "Bold: False" & vbCrLf & "Italic: False" & vbCrLf & "Size: 12" & vbCrLf & "Strikeout: False" & vbCrLf & "Underline: False" & vbCrLf, form.TextBox1.Text)
        End Using
    End Sub

    <Fact> Sub ToolStripDemo_ShowsTheDesignedStripAndBuildsOneAtTheBottom()
        Using form As New ToolStripDemo.ToolStripDemo
            form.Show()
            For Each item In {form.ToolStripButton1, form.ToolStripButton2, form.ToolStripButton3, form.ToolStripDropDownButton1, form.ToolStripSplitButton1}
                Assert.NotNull(item.Image)
            Next
            ' Exactly one strip must be docked at the bottom, holding these three items in this
            ' order.
            Dim bottom = form.Controls.OfType(Of ToolStrip)().Single(Function(s) s.Dock = DockStyle.Bottom)
            Assert.Equal({"*.*", "Go", "Folder"}, bottom.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact> Sub ImageListDemo_ShowsTheFoldersImagesNamedByFile()
        Dim folder = NewFolder()
        ' Creates three real images with extensions in both cases, plus two files that are not
        ' images. notes.jpg.txt must be skipped, because only its last extension counts.
        Call New Bitmap(8, 8).Save(Path.Combine(folder, "cat.gif"), Imaging.ImageFormat.Gif)
        Call New Bitmap(8, 8).Save(Path.Combine(folder, "dog.jpg"), Imaging.ImageFormat.Jpeg)
        Call New Bitmap(8, 8).Save(Path.Combine(folder, "OWL.GIF"), Imaging.ImageFormat.Gif)
        File.WriteAllText(Path.Combine(folder, "readme.txt"), "")
        File.WriteAllText(Path.Combine(folder, "notes.jpg.txt"), "")
        Using form As New ImageListDemo.ImageListDemo
            form.Show()
            ' Type enters the folder into the input box that Button1 opens. The second click is
            ' cancelled and must leave the list as it was.
            Answering(Sub() form.Button1.PerformClick(), Type(folder))
            Answering(Sub() form.Button1.PerformClick(), Reply("Cancel"))

            ' The list is sorted ordinally because the order in which items were added is not
            ' fixed. OWL.GIF sorts first because upper-case letters sort before lower-case ones.
            Assert.Equal({"OWL.GIF", "cat.gif", "dog.jpg"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t, StringComparer.Ordinal))
            Assert.Equal(3, form.ImageList1.Images.Count)
            ' Each item must use its own image, with indexes 0 to 2 and no repeats.
            Assert.Equal({0, 1, 2}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex).OrderBy(Function(i) i))
        End Using
    End Sub

    <Fact> Sub FileLockDemo_ShowsLocksAndOverwritesTheFile()
        Dim folder = NewFolder()
        Dim file = Path.Combine(folder, "C:\Sach.txt")
        InFolder(folder,
            Sub()
                Using form As New FileLockDemo.FormLockDemo
                    form.Show()
                    ' Before the file exists, selecting must still report its name, and locking
                    ' must still write a status line.
                    form.btnSelect.PerformClick()
                    Assert.Contains("Sach.txt", form.txtStatus.Text)
                    form.txtStatus.Clear()
                    form.btnLock.PerformClick()
                    Assert.NotEqual("", form.txtStatus.Text)
                    form.txtStatus.Clear()

                    ' Eight bytes are written so that the five-byte update leaves fgh at the end.
                    IO.File.WriteAllText(file, "abcdefgh")

                    form.btnSelect.PerformClick()
                    Assert.Equal("abcdefgh", form.txtContent.Text)
                    form.btnLock.PerformClick()
                    form.btnOpenLock.PerformClick()
                    form.btnUpdate.PerformClick()
                    ' Lock, unlock and update must each append one line, and the update comes
                    ' after the unlock.
                    Assert.Equal("File đã khóa" & vbCrLf & "File mở khóa" & vbCrLf & "File cập nhật thành công" & vbCrLf, form.txtStatus.Text)
                    form.btnSelect.PerformClick()
                    ' Bytes 1 to 5 replace a to e. Then f, g and h remain, which are 102, 103 and
                    ' 104 in the check of the file on disk.
                    Assert.Equal(ChrW(1) & ChrW(2) & ChrW(3) & ChrW(4) & ChrW(5) & "fgh", form.txtContent.Text)
                End Using
            End Sub)
        Assert.Equal(New Byte() {1, 2, 3, 4, 5, 102, 103, 104}, IO.File.ReadAllBytes(file))
    End Sub

    <Fact> Sub SaveTextToFile_WritesTheTextByteByByte()
        Dim said As New List(Of String)
        Dim folder = NewFolder()
        Dim file = Path.Combine(folder, "saved.txt")
        Using form As New SaveTextToFile.SaveTextToFile
            form.Show()
            ' Vietnamese letters and a line break check that the saved bytes read back unchanged
            ' as UTF-8.
            form.TextBox1.Text = "Xin chào" & vbCrLf & "bạn"
            Answering(Sub() form.btnSave.PerformClick(), ChooseFile(file), Reply("OK", said))
            Assert.Equal("Xin chào" & vbCrLf & "bạn", IO.File.ReadAllText(file, Text.Encoding.UTF8))
            Assert.Equal("Noi dung da luu " & file, said.Last())
        End Using
    End Sub

    <Fact> Sub SaveTextToFile_ReportsCancelAndAnUnwritablePath()
        Dim said As New List(Of String)
        Dim folder = NewFolder()
        Dim blocked = Path.Combine(folder, "taken.txt")
        ' A directory with the chosen name makes the write fail, which must produce the Loi File
        ' message naming the path.
        Directory.CreateDirectory(blocked)
        Using form As New SaveTextToFile.SaveTextToFile
            form.Show()
            form.TextBox1.Text = "abc"
            ' The test cancels first and then chooses the blocked path, so said ends up with
            ' exactly those two messages in that order.
            Answering(Sub() form.btnSave.PerformClick(), Reply("Cancel"), Reply("OK", said))
            Answering(Sub() form.btnSave.PerformClick(), ChooseFile(blocked), Reply("OK", said))
        End Using
        Assert.Equal({"Cancel", "Loi File " & blocked}, said)
    End Sub

    <Fact> Sub StreamWriterDemo_SavesAndOpensText()
        Dim said As New List(Of String)
        Dim file = Path.Combine(NewFolder(), "letter.txt")
        Using form As New StreamWriterDemo.FormWriter
            form.Show()
            form.TextBox1.Text = "Dong mot" & vbCrLf & "Dong hai"
            ' Only the save's confirmation box is answered here. Answering fails if any further
            ' modal window opens.
            Answering(Sub() form.Btn.PerformClick(), ChooseFile(file), Reply("OK", said))
            Assert.Equal("Dong mot" & vbCrLf & "Dong hai", IO.File.ReadAllText(file))

            form.TextBox1.Clear()
            IO.File.WriteAllText(file, "Doc lai")
            ' Opening a file must show no message box, so only the file dialog is answered.
            Answering(Sub() form.btnOpen.PerformClick(), ChooseFile(file))
            Assert.Equal("Doc lai", form.TextBox1.Text)

            Answering(Sub() form.Btn.PerformClick(), Reply("Cancel"), Reply("OK", said))
            Answering(Sub() form.btnOpen.PerformClick(), Reply("Cancel"), Reply("OK", said))
        End Using
        ' Cancelling a save and cancelling an open are reported with different wording.
        Assert.Equal({"Text saved to " & file, "User selected Cancel", "Nguoi dung chon Cancel"}, said)
    End Sub

    <Fact> Sub ListViewDemo_ListsGroupsAndChecksTheWindowsFiles()
        Dim folder = NewFolder()
        Dim windows = Path.Combine(folder, "C:\Windows\")
        Directory.CreateDirectory(windows)
        IO.File.WriteAllText(Path.Combine(windows, "win.ini"), "12345")
        IO.File.WriteAllText(Path.Combine(windows, "system.ini"), "1")
        ' Sizes 1 and 5 come from the text lengths. The read-only attribute on system.ini and
        ' Normal on win.ini give the third column.
        IO.File.SetAttributes(Path.Combine(windows, "system.ini"), FileAttributes.ReadOnly)
        Dim said As New List(Of String)
        InFolder(folder,
            Sub()
                Using form As New ListViewDemo.ListViewDemo
                    form.Show()
                    form.Button1.PerformClick()
                    ' Rows are sorted by name because the directory listing order is not fixed.
                    Dim rows = form.ListView1.Items.Cast(Of ListViewItem)().OrderBy(Function(i) i.Text).ToList()
                    Assert.Equal({"system.ini", "win.ini"}, rows.Select(Function(i) i.Text))
                    Assert.Equal({"1", "5"}, rows.Select(Function(i) i.SubItems(1).Text))
                    Assert.Equal({"ReadOnly", "Normal"}, rows.Select(Function(i) i.SubItems(2).Text))
                    Assert.True(form.ListView1.CheckBoxes)
                    Assert.All(rows, Sub(i) Assert.NotNull(form.ImageList1.Images(i.ImageIndex)))

                    ' Each combo box text must switch the ListView to the view of the same name.
                    For Each view In {"LargeIcon", "List", "SmallIcon", "Details"}
                        form.ComboBox1.Text = view
                        Assert.Equal(view, form.ListView1.View.ToString())
                    Next

                    rows(0).Checked = True
                    rows(1).Checked = True
                    ' Button3 must report all checked items in one message, each name followed by
                    ' a comma, as said(0) shows below.
                    Answering(Sub() form.Button3.PerformClick(), Reply("OK", said))

                    form.ListView1.Items(0).Focused = True
                    ' Activating an item shows a message naming it. The item at index 0 may be
                    ' either file, so the check below accepts both.
                    Answering(Sub() Raise(form.ListView1, "OnItemActivate", EventArgs.Empty), Reply("OK", said))

                    ' After Button2, the items must be grouped into the three groups checked
                    ' below, with win.ini alone in the third group, Normal.
                    form.Button2.PerformClick()
                    Dim win = form.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "win.ini")
                    Assert.Equal({"win.ini", "5", "Normal"}, win.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(i) i.Text))
                    Assert.Equal({"Archive", "System", "Normal"}, form.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header))
                    Assert.Equal({"win.ini"}, form.ListView1.Groups(2).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                End Using
            End Sub)
        Assert.Equal("system.ini,win.ini,", said(0))
        Assert.Contains(said(1), {"system.ini", "win.ini"})
    End Sub

    <Fact> Sub DomainUpDownDemo_ShowsTheChosenCity()
        Dim said As New List(Of String)
        Using form As New DomainUpDownDemo.DomainUpDown
            form.Show()
            Assert.Equal({"Hà Nội", "Tp. Hồ Chí Minh", "Huế"}, form.DomainUpDown1.Items.Cast(Of String)())
            form.DomainUpDown1.SelectedIndex = 0
            ' Starting from index 0, DownButton moves to the next item, the second city.
            form.DomainUpDown1.DownButton()
            Answering(Sub() form.Button1.PerformClick(), Reply("OK", said))
        End Using
        Assert.Equal({"Thành phố bạn chọn: Tp. Hồ Chí Minh"}, said)
    End Sub

    <Fact> Sub LaunchProgram_StartsTheChosenFileOrShowsTheError()
        Dim folder = NewFolder()
        Dim program = Path.Combine(folder, "program.sh")
        ' The script's only effect is to create the file ran, so the test can see on disk that the
        ' program started.
        WriteScript(program, "touch """ & Path.Combine(folder, "ran") & """")
        Dim said As New List(Of String)
        Using form As New LaunchProgram.LaunchProgram
            form.Show()
            Answering(Sub() form.btnRun.PerformClick(), ChooseFile(program))
            ' The started program runs on its own, so the test waits for the marker file instead
            ' of checking at once.
            WaitUntil(Function() IO.File.Exists(Path.Combine(folder, "ran")))
            Assert.True(IO.File.Exists(Path.Combine(folder, "ran")))

            Dim plain = Path.Combine(folder, "plain")
            IO.File.WriteAllText(plain, "not a program")
            ' A plain text file cannot be started, so exactly one message box, the error, must
            ' appear.
            Answering(Sub() form.btnRun.PerformClick(), ChooseFile(plain), Reply("OK", said))
            Assert.Single(said)

            form.btnEnd.PerformClick()
            Assert.False(form.Visible)
        End Using
    End Sub

    <Fact> Sub OpenDialogDemo_ShowsTheFileOrCancel()
        Dim said As New List(Of String)
        Dim file = Path.Combine(NewFolder(), "open.txt")
        IO.File.WriteAllText(file, "")
        Using form As New OpenDialogDemo.OpenFileForm
            form.Show()
            Answering(Sub() form.Btn.PerformClick(), ChooseFile(file), Reply("OK", said))
            Answering(Sub() form.Btn.PerformClick(), Reply("Cancel"), Reply("OK", said))
        End Using
        Assert.Equal({"File chọn: " & file, "Người dùng chọn Cancel"}, said)
    End Sub

    <Fact> Sub FileWatcherDemo_LogsChangesBelowTheFolderUntilStopped()
        Dim folder = NewFolder()
        ' The file sits in a subfolder below C:\, so changes below the watched folder must be
        ' reported too.
        Dim watched = Path.Combine(folder, "C:\", "sub")
        Directory.CreateDirectory(watched)
        Dim file = Path.Combine(watched, "watched.txt")
        IO.File.WriteAllText(file, "1")
        InFolder(folder,
            Sub()
                Using form As New FileWatcherDemo.FormFileWatcher
                    form.Show()
                    form.btnTracing.PerformClick()
                    IO.File.AppendAllText(file, "2")
                    ' The change reaches the text box through the form's own thread, once its messages run.
                    Threading.Thread.Sleep(1500)
                    ' The sleep blocks the form's own thread, so the change cannot have been
                    ' written to the box yet.
                    Assert.Equal("", form.TextBox1.Text)
                    WaitUntil(Function() form.TextBox1.Text.Contains("watched.txt"))
                    ' The line must contain the file name followed by the number of
                    ' WatcherChangeTypes.Changed, which is 4.
                    Assert.Matches("watched\.txt " & CInt(WatcherChangeTypes.Changed) & " ", form.TextBox1.Text)

                    ' After stopping, a further change and a DoEvents call must leave the box
                    ' empty.
                    form.tnStop.PerformClick()
                    form.TextBox1.Clear()
                    IO.File.AppendAllText(file, "3")
                    Threading.Thread.Sleep(1500)
                    Application.DoEvents()
                    Assert.Equal("", form.TextBox1.Text)
                End Using
            End Sub)
    End Sub

    <Fact> Sub ContextMenuStripDemo_PastesRtfOrPlainText()
        Using form As New ContextMenuStripDemo.ContextMenuStripDemo
            form.Show()
            Clipboard.SetText("plain words")
            form.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("plain words", form.RichTextBox1.Text)

            ' RTF on the clipboard must be pasted as text, so only the words "bold words" are
            ' added after the earlier text. Trim allows for a trailing line break.
            Clipboard.SetText("{\rtf1\ansi {\b bold} words}", TextDataFormat.Rtf)
            form.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("plain wordsbold words", form.RichTextBox1.Text.Trim())

            form.RichTextBox1.Text = "Hello world"
            ' The caret sits at index 5, right after Hello, so the paste must go between the two
            ' words.
            form.RichTextBox1.Select(5, 0)
            Clipboard.SetText(" wide")
            form.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("Hello wide world", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact> Sub ShowSaveFilename_ShowsTheFileOrCancel()
        Dim said As New List(Of String)
        Dim file = Path.Combine(NewFolder(), "name.dat")
        Using form As New ShowSaveFilename.ShowSaveFilename
            form.Show()
            Answering(Sub() form.Button1.PerformClick(), ChooseFile(file), Reply("OK", said))
            Answering(Sub() form.Button1.PerformClick(), Reply("Cancel"), Reply("OK", said))
        End Using
        Assert.Equal({"File: " & file, "Cancel"}, said)
    End Sub

    <Fact> Sub FileInfoGetAttributes_ShowsTheFilesTimeAndSizeOrNone()
        Dim said As New List(Of String)
        Dim file = Path.Combine(NewFolder(), "sized.bin")
        ' New Byte(1233) gives 1234 bytes, because the bound is the last index, and the message
        ' must show 1234 as the size.
        IO.File.WriteAllBytes(file, New Byte(1233) {})
        ' Main is called directly, and its file dialog and message box are answered just like a
        ' form's.
        Answering(Sub() FileInfoGetAttributes.Main(), ChooseFile(file), Reply("OK", said))
        Answering(Sub() FileInfoGetAttributes.Main(), Reply("Cancel"), Reply("OK", said))
        ' The expected creation time is read back through FileInfo and turned into text by string
        ' concatenation.
        Assert.Equal({file & " Ngay tao " & New FileInfo(file).CreationTime & " Kich thuoc 1234", "Khong co file nao duoc chon"}, said)
    End Sub
End Class
