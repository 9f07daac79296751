Imports WinCommander

''' <summary>005 WinCommander through its real MainForm, in a folder tree of the test's own.</summary>
Public Class WinCommanderTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own MainForm
    ''' and its own folder tree, and Dispose closes the form afterwards.
    ''' </summary>
    Private ReadOnly Commander As New MainForm
    Private ReadOnly LeftFolder, RightFolder, Programs As String

    Public Sub New()
        Dim folder = NewFolder()
        LeftFolder = Path.Combine(folder, "left")
        RightFolder = Path.Combine(folder, "right")
        Programs = Path.Combine(folder, "programs")
        ' Left holds a docs folder with inner.txt, alpha.txt and a 2500-byte beta.log. Right holds
        ' a different alpha.txt and gamma.dat, so the two panes share one name and differ in the
        ' rest.
        Directory.CreateDirectory(Path.Combine(LeftFolder, "docs"))
        Directory.CreateDirectory(RightFolder)
        Directory.CreateDirectory(Programs)
        File.WriteAllText(Path.Combine(LeftFolder, "docs", "inner.txt"), "inner")
        File.WriteAllText(Path.Combine(LeftFolder, "alpha.txt"), "alpha in the left pane")
        File.WriteAllText(Path.Combine(LeftFolder, "beta.log"), New String("b"c, 2500))
        File.WriteAllText(Path.Combine(RightFolder, "alpha.txt"), "alpha")
        File.WriteAllText(Path.Combine(RightFolder, "gamma.dat"), "gamma")
        ' The stand-ins hand on to xedit and xcalc; these note how they were called instead.
        For Each program In {"xedit", "xcalc"}
            ' Each script writes its arguments into a file named after it plus .called, which
            ' WaitForFile reads back.
            WriteScript(Path.Combine(Programs, program), "echo ""$*"" > """ & Path.Combine(Programs, program & ".called") & """")
        Next
        ' The stubs folder is searched first, then the scripts; the process-wide search path is
        ' not restored afterwards.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs") & ":" & Programs & ":" & Environment.GetEnvironmentVariable("PATH"))

        Commander.Show()
        ' Both panes are loaded with the test's folders, and each view's Tag then holds the folder
        ' it shows.
        Commander.LoadFolderAndFiles(LeftFolder, Commander.LeftView)
        Commander.LoadFolderAndFiles(RightFolder, Commander.RightView)
        Commander.LeftView.Focus()
        ' Focusing the left pane and pumping messages makes it the active view before any test
        ' runs.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Commander.Dispose()
    End Sub

    Private Shared Function Names(ByVal view As ListView) As String()
        Return view.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Item(ByVal view As ListView, ByVal text As String) As ListViewItem
        ' Single throws when no row or more than one row carries the text.
        Return view.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = text)
    End Function

    ''' <summary>Selects and focuses the named rows of a pane, which becomes the active one.</summary>
    Private Sub SelectRows(ByVal view As ListView, ParamArray texts() As String)
        ' The focus message must be processed before ActiveView is checked. The first text becomes
        ' the focused row, and every other row is deselected.
        view.Focus()
        Application.DoEvents()
        Assert.Same(view, Commander.ActiveView)
        Item(view, texts(0)).Focused = True
        For Each row As ListViewItem In view.Items
            row.Selected = texts.Contains(row.Text)
        Next
    End Sub

    Private Sub Activate(ByVal view As ListView, ByVal text As String)
        SelectRows(view, text)
        ' Raising OnItemActivate does what a double-click or Enter does on the selected row.
        Raise(view, "OnItemActivate", EventArgs.Empty)
    End Sub

    <Fact> Sub ListsTheFirstReadyDriveAndNavigates()
        Dim drive = My.Computer.FileSystem.Drives.First(Function(d) d.IsReady)
        Assert.Equal(drive.Name & " - " & drive.VolumeLabel, Commander.tscLeftDrive.Text)
        ' Free and used space are shown in megabytes, with digits, commas or dots before the M.
        Assert.Matches("^[\d,.]*M Free - [\d,.]*M Used$", Commander.tsLeftDriveStatus.Text)

        ' The parent row [..] comes first, then folders, then files.
        Assert.Equal({"[..]", "docs", "alpha.txt", "beta.log"}, Names(Commander.LeftView))
        ' The parent row uses image 1, a folder image 0, and each file an image from 2 up.
        Assert.Equal({1, 0}, Commander.LeftView.Items.Cast(Of ListViewItem)().Take(2).Select(Function(i) i.ImageIndex))
        Assert.All(Commander.LeftView.Items.Cast(Of ListViewItem)().Skip(2), Sub(i) Assert.True(i.ImageIndex >= 2))
        ' beta.log has 2500 bytes and its size column reads 2, so sizes appear in whole thousands.
        Assert.Equal({".log", "2"}, {Item(Commander.LeftView, "beta.log").SubItems(1).Text, Item(Commander.LeftView, "beta.log").SubItems(2).Text})
        ' The count leaves out the [..] row: one folder, two files.
        Assert.Equal("Total 1  Folders/ 2 Files", Commander.tsLeftStatusBar.Text)

        Activate(Commander.LeftView, "docs")
        Assert.Equal({"[..]", "inner.txt"}, Names(Commander.LeftView))
        Assert.Equal(Path.Combine(LeftFolder, "docs") & ">", Commander.lbPath.Text)
        Activate(Commander.LeftView, "[..]")
        ' Going back up restores the pane's Tag to the folder it started in.
        Assert.Equal(LeftFolder, CStr(Commander.LeftView.Tag))

        Commander.LoadFolderAndFiles(Path.Combine(LeftFolder, "docs"), Commander.LeftView)
        Commander.tsUpFolder.PerformClick()
        Assert.Equal(LeftFolder, CStr(Commander.LeftView.Tag))
    End Sub

    <Fact> Sub SortsByEachColumnAndSwitchesViews()
        ' The file is created after the pane was loaded, yet it appears in the sorted list, so
        ' sorting reads the folder again.
        File.WriteAllText(Path.Combine(LeftFolder, "zeta.a"), "")
        Commander.mnLeftExt.PerformClick()
        ' Sorting by extension puts .txt, then .log, then .a, with [..] and folders kept first.
        Assert.Equal({"[..]", "docs", "zeta.a", "beta.log", "alpha.txt"}, Names(Commander.LeftView))
        Commander.mnLeftName.PerformClick()
        Assert.Equal({"[..]", "docs", "alpha.txt", "beta.log", "zeta.a"}, Names(Commander.LeftView))
        ' Clicking the extension column header puts .a first, the opposite of the menu's extension
        ' order above.
        Raise(Commander.LeftView, "OnColumnClick", New ColumnClickEventArgs(1))
        Assert.Equal("zeta.a", Names(Commander.LeftView)(2))
        Commander.mnRightExt.PerformClick()
        Assert.Equal({"[..]", "gamma.dat", "alpha.txt"}, Names(Commander.RightView))

        Commander.mnLeftBrieft.PerformClick()
        Commander.mnRightBrief.PerformClick()
        Assert.Equal({View.List, View.List}, {Commander.LeftView.View, Commander.RightView.View})
        Commander.mnLeftFull.PerformClick()
        Commander.mnRightFull.PerformClick()
        Assert.Equal({View.Details, View.Details}, {Commander.LeftView.View, Commander.RightView.View})
    End Sub

    <Fact> Sub SortsSizesAndTimesAsValuesAndUnsortsToTheListing()
        Dim folder = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        Dim sizes = {150, 0, 12, 2, 5}
        Dim years = {2018, 2025, 2019, 2021, 2024}
        For i = 0 To 4
            Dim file = Path.Combine(folder, "f" & i)
            ' New Byte(n) has n+1 elements, so f0 gets 150011 bytes and should show as 150. Listed
            ' as text, the sizes would sort as 0, 12, 150, 2, 5; only sorting by value gives the
            ' order expected below.
            IO.File.WriteAllBytes(file, New Byte(sizes(i) * 1000 + 10) {})
            ' The month is (i*5) Mod 12 + 1. For example f3 gets 7 April 2021 and f2 gets 8
            ' November 2019, so sorting by date text would differ from sorting by time value.
            IO.File.SetLastWriteTime(file, New Date(years(i), (i * 5) Mod 12 + 1, 10 - i))
        Next
        Commander.LoadFolderAndFiles(folder, Commander.LeftView)
        Dim column = Function(index As Integer) Commander.LeftView.Items.Cast(Of ListViewItem)().Skip(1).Select(Function(i) i.SubItems(index).Text).ToArray()

        Commander.mnLeftSize.PerformClick()
        ' The folder sub has an empty size and comes first.
        Assert.Equal({"", "0", "2", "5", "12", "150"}, column(2))
        Commander.mnLeftTime.PerformClick()
        Assert.Equal({"sub", "f0", "f2", "f3", "f4", "f1"}, column(0))
        ' Unsort must give back the names in the order Directory.GetFiles returns them. Skip(1)
        ' drops the sub folder, and the loop checks this after each of the three sorts.
        Dim listed = Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f))
        For Each sort In {Commander.mnLeftSize, Commander.mnLeftTime, Commander.mnLeftName}
            sort.PerformClick()
            Commander.mnLeftUnsort.PerformClick()
            Assert.Equal(listed, column(0).Skip(1))
        Next
    End Sub

    <Fact> Sub TurnsPanesAndGridLinesOnAndOff()
        Commander.mnLeftOnOf.PerformClick()
        Assert.True(Commander.SplitContent.Panel1Collapsed)
        Commander.mnLeftOnOf.PerformClick()
        Commander.mnRightOnOf.PerformClick()
        Assert.Equal({False, True}, {Commander.SplitContent.Panel1Collapsed, Commander.SplitContent.Panel2Collapsed})
        Commander.mnRightOnOf.PerformClick()
        Assert.False(Commander.SplitContent.Panel2Collapsed)

        ' Grid lines start on; one click turns them off in both panes and a second click turns
        ' them back on.
        Commander.tsGridLine.PerformClick()
        Assert.False(Commander.LeftView.GridLines OrElse Commander.RightView.GridLines)
        Commander.tsGridLine.PerformClick()
        Assert.True(Commander.LeftView.GridLines AndAlso Commander.RightView.GridLines)
    End Sub

    <Fact> Sub MarksRowsAndSelectsOrDeselectsAll()
        SelectRows(Commander.LeftView, "alpha.txt")
        ' Insert marks the focused row in red bold, and a second Insert unmarks it back to black.
        Raise(Commander.LeftView, "OnKeyDown", New KeyEventArgs(Keys.Insert))
        Assert.Equal(Color.Red, Item(Commander.LeftView, "alpha.txt").ForeColor)
        Assert.True(Item(Commander.LeftView, "alpha.txt").Font.Bold)
        Raise(Commander.LeftView, "OnKeyDown", New KeyEventArgs(Keys.Insert))
        Assert.Equal(Color.Black, Item(Commander.LeftView, "alpha.txt").ForeColor)

        ' A row is selected in the right pane without focusing it; Select All and Deselect All are
        ' then checked on the left pane, which last had focus.
        Commander.RightView.Items(1).Selected = True
        Assert.Equal(1, Commander.RightView.SelectedItems.Count)

        Commander.mnSelectAll.PerformClick()
        Assert.All(Commander.LeftView.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal(Color.Red, i.ForeColor))
        Commander.mnDeselectAll.PerformClick()
        Assert.All(Commander.LeftView.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal(Color.Black, i.ForeColor))
    End Sub

    <Fact> Sub FindsWithAMaskAndComparesTheFolders()
        SelectRows(Commander.LeftView, "alpha.txt")
        ' The mask *.txt is typed into the prompt, and the pane keeps only the matching files
        ' after [..].
        Answering(Sub() Commander.mnFind.PerformClick(), Type("*.txt"))
        Assert.Equal({"[..]", "alpha.txt"}, Names(Commander.LeftView))

        ' Compare marks in dark red the names that are missing from the other pane. alpha.txt is
        ' in both panes with different contents and stays unmarked, so only names are compared;
        ' gamma and gamma.dat count as different names.
        File.WriteAllText(Path.Combine(LeftFolder, "gamma"), "")
        Commander.mnCompare.PerformClick()
        Dim marked = Function(view As ListView) view.Items.Cast(Of ListViewItem)().Where(Function(i) i.ForeColor = Color.DarkRed).Select(Function(i) i.Text).ToArray()
        Assert.Equal({"docs", "beta.log", "gamma"}, marked(Commander.LeftView))
        Assert.Equal({"gamma.dat"}, marked(Commander.RightView))
    End Sub

    <Fact> Sub CopiesMovesRenamesDeletesAndMakesFolders()
        SelectRows(Commander.LeftView, "docs", "beta.log")
        ' The copy goes to the other pane's folder and takes the folder's contents with it.
        Commander.mnCopy.PerformClick()
        Assert.Equal("inner", File.ReadAllText(Path.Combine(RightFolder, "docs", "inner.txt")))
        Assert.True(File.Exists(Path.Combine(RightFolder, "beta.log")))

        SelectRows(Commander.RightView, "gamma.dat")
        Answering(Sub() Commander.btnMove.PerformClick(), Reply("OK"))
        Assert.Equal("gamma", File.ReadAllText(Path.Combine(LeftFolder, "gamma.dat")))
        Assert.False(File.Exists(Path.Combine(RightFolder, "gamma.dat")))

        Dim said As New List(Of String)
        SelectRows(Commander.LeftView, "gamma.dat", "docs")
        ' Each item gets its own question in list order, folders before files. The folder is
        ' refused and the file accepted.
        Answering(Sub() Commander.mnDelete.PerformClick(), Reply("No", said), Reply("Yes", said))
        Assert.False(File.Exists(Path.Combine(LeftFolder, "gamma.dat")))
        Assert.True(Directory.Exists(Path.Combine(LeftFolder, "docs")))
        Assert.Equal({"Delete Folder " & Path.Combine(LeftFolder, "docs") & "?", "Delete File " & Path.Combine(LeftFolder, "gamma.dat") & "?"}, said)

        SelectRows(Commander.LeftView, "alpha.txt", "beta.log")
        ' A new folder is made whether or not rows are selected, and the pane lists it right away.
        Answering(Sub() Commander.btnNewFolder.PerformClick(), Type("made"))
        Assert.True(Directory.Exists(Path.Combine(LeftFolder, "made")))
        Assert.Contains("made", Names(Commander.LeftView))
        Commander.LeftView.SelectedItems.Clear()
        Answering(Sub() Commander.mnNewFolder.PerformClick(), Type("unselected"))
        Assert.True(Directory.Exists(Path.Combine(LeftFolder, "unselected")))
    End Sub

    <Fact> Sub RenamesOrMovesToTheGivenPathOrName()
        SelectRows(Commander.LeftView, "docs")
        ' Accepting the proposed target moves the folder into the other pane's folder.
        Answering(Sub() Commander.mnRename.PerformClick(), Reply("OK"))
        Assert.Equal("inner", File.ReadAllText(Path.Combine(RightFolder, "docs", "inner.txt")))
        Assert.False(Directory.Exists(Path.Combine(LeftFolder, "docs")))

        SelectRows(Commander.LeftView, "beta.log")
        ' A full path moves and renames the file in one step and keeps all 2500 bytes.
        Answering(Sub() Commander.mnRename.PerformClick(), Type(Path.Combine(RightFolder, "beta.txt")))
        Assert.Equal(2500, New FileInfo(Path.Combine(RightFolder, "beta.txt")).Length)
        Assert.False(File.Exists(Path.Combine(LeftFolder, "beta.log")))

        SelectRows(Commander.RightView, "alpha.txt")
        ' A bare name renames the file inside its own folder.
        Answering(Sub() Commander.mnRename.PerformClick(), Type("omega.txt"))
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(RightFolder, "omega.txt")))
        Assert.Contains("omega.txt", Names(Commander.RightView))
    End Sub

    <Fact> Sub ReportsACopyOntoAnExistingFile()
        Dim said As New List(Of String)
        SelectRows(Commander.LeftView, "alpha.txt")
        ' Copying onto the existing alpha.txt shows one message and leaves the right pane's file
        ' unchanged.
        Answering(Sub() Commander.btnCopy.PerformClick(), Reply("OK", said))
        Assert.Single(said)
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(RightFolder, "alpha.txt")))
    End Sub

    <Fact> Sub ZipsThenUnzipsTheSameBytes()
        SelectRows(Commander.LeftView, "alpha.txt")
        Answering(Sub() Commander.mnZip.PerformClick(), Reply("OK"))
        Dim zipped = Path.Combine(RightFolder, "alpha.zip")
        ' The .zip file holds a single gzip stream of the file, not a zip archive, so GZipStream
        ' reads it directly.
        Using gzip As New IO.Compression.GZipStream(File.OpenRead(zipped), IO.Compression.CompressionMode.Decompress), text As New StreamReader(gzip)
            Assert.Equal("alpha in the left pane", text.ReadToEnd())
        End Using

        SelectRows(Commander.RightView, "alpha.zip")
        ' Unzipping writes the name without .zip, here alpha, into the other pane's folder, and
        ' its bytes must match the original.
        Answering(Sub() Commander.mnUnZip.PerformClick(), Reply("OK"))
        Assert.Equal(File.ReadAllBytes(Path.Combine(LeftFolder, "alpha.txt")), File.ReadAllBytes(Path.Combine(LeftFolder, "alpha")))

        SelectRows(Commander.LeftView, "docs")
        Dim said As New List(Of String)
        Answering(Sub() Commander.mnZip.PerformClick(), Reply("OK", said))
        Assert.Equal({"Zip Folder Not Support"}, said)
    End Sub

    <Fact> Sub TreeWindowListsTheFoldersAndGoesToOne()
        Directory.CreateDirectory(Path.Combine(LeftFolder, "docs", "deeper"))
        ' The link up points back to the left folder; the tree must show it without children,
        ' which keeps the walk from looping.
        Process.Start("ln", "-s .. """ & Path.Combine(LeftFolder, "docs", "up") & """").WaitForExit()
        SelectRows(Commander.LeftView, "alpha.txt")
        Commander.mnTree.PerformClick()
        Dim tree = Application.OpenForms.OfType(Of TreeForm)().Single()
        ' The tree can fill after the window opens, so messages are pumped until nodes appear.
        WaitUntil(Function() tree.tv.Nodes.Count > 0)
        Assert.Equal(LeftFolder, tree.tv.Nodes(0).Text)
        Dim docs = tree.tv.Nodes(0).Nodes.Cast(Of TreeNode)().Single()
        ' The nodes are ordered by name, so the test does not depend on the order they were listed
        ' in.
        Dim below = docs.Nodes.Cast(Of TreeNode)().OrderBy(Function(n) n.Text).ToArray()
        Assert.Equal({"docs", "deeper", "up"}, {docs.Text, below(0).Text, below(1).Text})
        Assert.Equal(0, below(1).Nodes.Count)

        tree.tv.SelectedNode = below(0)
        ' Go loads the selected node's folder into the left pane.
        tree.tsGo.PerformClick()
        Assert.Equal(Path.Combine(LeftFolder, "docs", "deeper"), CStr(Commander.LeftView.Tag))
        tree.Close()
    End Sub

    <Fact> Sub ShowsATypedCommandsOutput()
        ' More error text than a pipe holds; the timeout ends the command if it is left blocked.
        Commander.txtCommand.Text = "echo typed; yes oops 2>/dev/null | timeout 20 head -c 100000 >&2"
        Raise(Commander.txtCommand, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Dim result = Application.OpenForms.OfType(Of DOSForm)().Single()
        Assert.StartsWith("typed" & vbLf & "oops" & vbLf, result.txtResult.Text)
        ' The six characters are typed plus the LF. The exact total shows that both output streams
        ' were read in full, standard output first, with no line endings added.
        Assert.Equal(6 + 100000, result.txtResult.TextLength)
        result.Close()
    End Sub

    <Fact> Sub StartsTheProgramsItNames()
        Commander.tsNotePad.PerformClick()
        ' Started with no arguments, the script writes an empty line, which is trimmed to an empty
        ' string.
        Assert.Equal("", WaitForFile(Path.Combine(Programs, "xedit.called")))
        Commander.tsCalc.PerformClick()
        Assert.Equal("", WaitForFile(Path.Combine(Programs, "xcalc.called")))

        File.Delete(Path.Combine(Programs, "xedit.called"))
        SelectRows(Commander.LeftView, "alpha.txt")
        Commander.btnView.PerformClick()
        ' View passes the selected file's full path to xedit.
        Assert.Equal(Path.Combine(LeftFolder, "alpha.txt"), WaitForFile(Path.Combine(Programs, "xedit.called")))

        Dim program = Path.Combine(LeftFolder, "run.sh")
        ' The script writes $0, the path it was started by, next to itself.
        WriteScript(program, "echo $0 > """ & program & ".ran""")
        ' The pane is reloaded so the new script is listed.
        Commander.LoadFolderAndFiles(LeftFolder, Commander.LeftView)
        SelectRows(Commander.LeftView, "run.sh")
        ' Edit and activation each run the executable script by its full path.
        Commander.btnEdit.PerformClick()
        Assert.Equal(program, WaitForFile(program & ".ran"))
        File.Delete(program & ".ran")
        Activate(Commander.LeftView, "run.sh")
        Assert.Equal(program, WaitForFile(program & ".ran"))

        Dim said As New List(Of String)
        Answering(Sub() Commander.mnAbout.PerformClick(), Reply("OK", said))
        ' About shows a single message with this text.
        Assert.Equal({"WinCommander .NET Demo - Example Press"}, said)
    End Sub
End Class
