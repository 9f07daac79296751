''' <summary>
''' Runs the sample console programs and checks the text that Start returns, plus the files the
''' programs create, change or remove in a fresh folder from NewFolder. Tests that need existing
''' files create them first, usually under Windows-style names such as C:\Tmp. The threading samples
''' interleave differently on each run, so their tests count letters and compare the positions of
''' markers instead of matching the output exactly. AssertAlternates and Count are the shared
''' helpers for those checks.
''' </summary>
Public Class ConsoleTests

    ''' <summary>
    ''' The thread tests expect 101 for each letter, so a stray letter anywhere in the output
    ''' changes the result.
    ''' </summary>
    Private Shared Function Count(ByVal text As String, ByVal letter As Char) As Integer
        Return text.Count(Function(c) c = letter)
    End Function

    ''' <summary>Producer and consumer each print 0 and 1 by turns.</summary>
    Private Shared Sub AssertAlternates(ByVal output As String)
        For Each who In {"Producer", "Consumer"}
            ' Collects, in output order, the first digit after each "Producer: " or "Consumer: "
            ' label.
            Dim values = Regex.Matches(output, who & ": (\d)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
            ' Each side needs at least two values, so output with one such line or none fails
            ' here, and the whole output becomes the failure message.
            Assert.True(values.Count >= 2, output)
            For i = 0 To values.Count - 1
                ' Even positions must hold 0 and odd positions 1. For example, 0,1,0 passes, but
                ' 0,0,1 fails at index 1.
                Assert.Equal(If(i Mod 2 = 0, "0", "1"), values(i))
            Next
        Next
    End Sub

    <Fact> Sub DeleteTmpFiles_DeletesEveryTmpFileBelowTmp()
        Dim folder = NewFolder()
        ' C:\Tmp is not rooted on Unix, so Path.Combine makes it a single folder named C:\Tmp
        ' inside the fresh folder.
        Dim tmp = Path.Combine(folder, "C:\Tmp")
        Directory.CreateDirectory(Path.Combine(tmp, "sub", "deep"))
        For Each name In {"a.tmp", "keep.txt", Path.Combine("sub", "b.tmp"), Path.Combine("sub", "deep", "c.tmp")}
            File.WriteAllText(Path.Combine(tmp, name), name)
        Next
        ' A read-only file must still be deleted, and the check below for its own Xoa line
        ' confirms that it was.
        File.SetAttributes(Path.Combine(tmp, "sub", "b.tmp"), FileAttributes.ReadOnly)

        Dim output = Start("001_part", folder)

        Assert.Empty(Directory.GetFiles(tmp, "*.tmp", SearchOption.AllDirectories))
        Assert.True(File.Exists(Path.Combine(tmp, "keep.txt")))
        ' Exactly three Xoa lines ending in .tmp are expected: a.tmp, sub/b.tmp and
        ' sub/deep/c.tmp. The file keep.txt must not be listed.
        Assert.Equal(3, Regex.Matches(output, "^Xoa .*\.tmp$", RegexOptions.Multiline).Count)
        Assert.Contains("Xoa " & Path.Combine(tmp, "sub", "b.tmp"), output)
    End Sub

    <Fact> Sub JoinMultipleThreads_PrintsAAfterBAndC()
        Dim output = Start("002_part", NewFolder()).Trim()

        Assert.Equal({101, 101, 101}, {Count(output, "A"c), Count(output, "B"c), Count(output, "C"c)})
        ' The first A must appear after the last B and the last C, so A's thread printed nothing
        ' until both other threads had finished.
        Assert.True(output.IndexOf("A"c) > output.LastIndexOf("B"c) AndAlso output.IndexOf("A"c) > output.LastIndexOf("C"c), output)
    End Sub

    <Fact> Sub WriteBinaryData_ThenReadBinaryData_GivesTheValuesBack()
        Dim folder = NewFolder()

        Assert.Contains("Du lieu da ghi xong", Start("003_part", folder))
        ' Builds the expected bytes with the same BinaryWriter layout: 21 as a four-byte Integer,
        ' 100000.0 as an eight-byte Double, then the string with its length prefix.
        Using expected As New MemoryStream, writer As New BinaryWriter(expected)
            writer.Write(21) : writer.Write(100000.0) : writer.Write("Nha sach Hoa Sen")
            Assert.Equal(expected.ToArray(), File.ReadAllBytes(Path.Combine(folder, "C:\File.dat")))
        End Using

        ' 045_part reads the file that 003_part left in the same folder, so these two runs must
        ' stay in this order.
        Dim output = Start("045_part", folder)
        Assert.Contains("Age: 21", output)
        Assert.Contains("Salary: 100000", output)
        Assert.Contains("Name: Nha sach Hoa Sen", output)
    End Sub

    <Fact> Sub WriteBinaryData_ReportsAPathItCannotCreate()
        Dim folder = NewFolder()
        ' A directory with the file's name makes the file impossible to create. The program must
        ' then print its error line and must not print the success line.
        Directory.CreateDirectory(Path.Combine(folder, "C:\File.dat"))

        Dim output = Start("003_part", folder)

        Assert.Contains("Loi tao file  File.Dat", output)
        Assert.DoesNotContain("Du lieu da ghi xong", output)
    End Sub

    <Fact> Sub ThreadPoolDemo_ReportsTheJobsInOrder()
        Dim output = Start("008_part", NewFolder())

        ' Each letter also appears once in its own "X Xong" line, which is why one is subtracted
        ' before comparing with 101.
        Assert.Equal({101, 101, 101}, {Count(output, "A"c) - 1, Count(output, "B"c) - 1, Count(output, "C"c) - 1})
        Dim a = output.IndexOf("A Xong"), b = output.IndexOf("B Xong"), c = output.IndexOf("C Xong")
        ' The check a >= 0 requires the A line to exist. Because b > a and c > b, B and C must
        ' also exist and follow it in that order.
        Assert.True(a >= 0 AndAlso a < b AndAlso b < c, output)
    End Sub

    <Fact> Sub MakeDir2_CreatesEachFolderWithItsParents()
        Dim folder = NewFolder()

        ' The third argument holds two paths separated by a space. The nested path needs its
        ' missing parents created as well.
        Dim output = Start("014_part", folder, "one/two/three four")

        Assert.True(Directory.Exists(Path.Combine(folder, "one", "two", "three")))
        Assert.True(Directory.Exists(Path.Combine(folder, "four")))
        Assert.Contains("Thu muc da tao xong", output)
    End Sub

    <Fact> Sub ShowFolders_PrintsEveryFileBelowTheFolder()
        Dim folder = NewFolder()
        For Each top In {"given", "C:\"}
            Directory.CreateDirectory(Path.Combine(folder, top, "sub"))
            File.WriteAllText(Path.Combine(folder, top, "one.txt"), "")
            File.WriteAllText(Path.Combine(folder, top, "sub", "two.txt"), "")
        Next
        ' Creates a symbolic link named up inside sub that points back to given. If the walk
        ' followed it, it would loop, and the expected listing includes nothing reached through
        ' it.
        Process.Start("ln", "-s .. """ & Path.Combine(folder, "given", "sub", "up") & """").WaitForExit()

        Dim lines = Start("016_part", folder, "given").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({Path.Combine("given", "one.txt"), Path.Combine("given", "sub", "two.txt")}, lines)

        ' With no argument, the program is expected to list the C:\ folder created above.
        lines = Start("016_part", folder).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({Path.Combine("C:\", "one.txt"), Path.Combine("C:\", "sub", "two.txt")}, lines)

        Dim closed = Path.Combine(folder, "C:\", "closed")
        Directory.CreateDirectory(closed)
        ' chmod 000 makes closed unreadable when the program runs unprivileged. The listing must
        ' still include the readable files, report that access was denied, and not crash.
        Process.Start("chmod", "000 """ & closed & """").WaitForExit()
        Dim output = Start("016_part", folder, unprivileged:=True)
        Assert.Contains(Path.Combine("C:\", "sub", "two.txt"), output)
        Assert.Contains("closed' is denied", output)
        Assert.DoesNotContain("Unhandled", output)
    End Sub

    <Fact> Sub ShowRootFolder_ListsFilesThenFolders()
        Dim folder = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "C:\", "Windows"))
        File.WriteAllText(Path.Combine(folder, "C:\", "boot.ini"), "")

        Dim lines = Start("021_My", folder).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

        ' Files come before folders, each under its own heading, and the prompt line comes last.
        Assert.Equal({"Danh sach file trong thu muc goc", Path.Combine("C:\", "boot.ini"), "Danh sach thu muc con", Path.Combine("C:\", "Windows"), "Nhan phim tiep tuc ..."}, lines)
    End Sub

    <Fact> Sub DirectoryExists_CreatesMyFolderOrSaysItExists()
        Dim folder = NewFolder()

        ' The first run must create MyFolder without the "exists" message. The second run in the
        ' same folder must report that MyFolder already exists.
        Dim first = Start("022_part", folder)
        Assert.True(Directory.Exists(Path.Combine(folder, "MyFolder")))
        Assert.DoesNotContain("Thu muc da ton tai", first)
        Assert.Contains("Thu muc tao xong roi !", first)

        Assert.Contains("Thu muc da ton tai", Start("022_part", folder))
    End Sub

    <Fact> Sub ThreadHash_PrintsEachThreadsNameAndHash()
        Dim output = Start("024_part", NewFolder())

        For Each name In {"A", "B", "C"}
            Assert.Contains("Thread name: " & name, output)
        Next
        ' The hash values vary between runs, so only their count and their digit form are checked.
        Assert.Equal(3, Regex.Matches(output, "Thread hash: \d+").Count)
    End Sub

    <Fact> Sub MonitorTryEnter_AlternatesAndMarksTheHeldLock()
        Dim output = Start("026_My", NewFolder(), seconds:=3)

        AssertAlternates(output)
        ' Requires one or more P characters directly before a Producer or Consumer label.
        Assert.Matches("P+(Consumer|Producer)", output)
    End Sub

    <Fact> Sub SuspendResumeAbort_AIsResumedByC()
        Dim output = Start("031_part", NewFolder())

        Assert.Equal(101, Count(output, "A"c))
        ' Each "Cham" line contains a C of its own, so those lines are subtracted before comparing
        ' with 101.
        Assert.Equal(101, Count(output, "C"c) - Regex.Matches(output, "Cham").Count)
    End Sub

    <Fact> Sub OperatorDemo_PrintsTheSum()
        Assert.Equal("C=25/12", Start("034_OperatorDemo", NewFolder()).Trim())
    End Sub

    <Fact> Sub Fraction_AddsAndMultiplies()
        ' Worked sums: 1/3 + 7/4 = 4/12 + 21/12 = 25/12, and 2/3 × 5/7 = 10/21.
        Dim sum = New OperatorDemo.Fraction(1, 3) + New OperatorDemo.Fraction(7, 4)
        Dim product = New OperatorDemo.Fraction(2, 3) * New OperatorDemo.Fraction(5, 7)

        Assert.Equal({25, 12}, {sum.Numerator, sum.Denominator})
        Assert.Equal({10, 21}, {product.Numerator, product.Denominator})
    End Sub

    <Fact> Sub Business_AddsNumbersAndMakesCustomerNames()
        Assert.Equal(5, OperatorDemo.My.Business.AddNums(2, 3))
        ' The number after the name varies, so only its digit form is checked.
        Assert.Matches("^Lan\d+$", OperatorDemo.My.Business.NewCustomer("Lan"))
    End Sub

    <Fact> Sub PathInfo_PrintsThePartsOfFourPaths()
        Dim folder = NewFolder()

        Dim output = Start("036_part", folder)

        For Each sample In {"C:\Windows\Win.ini", "C:AUTOEXEC.BAT", "C:\", "\"}
            Assert.Contains("Duong dan: " & sample & vbLf, output)
            ' Each sample is expected as its full path resolved against the test folder, which
            ' Path.GetFullPath gives on Unix for these unrooted names.
            Assert.Contains("Duong dan day du: " & Path.GetFullPath(Path.Combine(folder, sample)) & vbLf, output)
        Next
        Assert.Contains("Duoi mo rong: .ini", output)
        Assert.Contains("Duoi mo rong: .BAT", output)
    End Sub

    <Fact> Sub PathProperies_PrintsTheSeparators()
        Dim output = Start("038_part", NewFolder())

        ' The expected separators come from Path at run time rather than being written out.
        Assert.Contains("dau phan cach " & Path.AltDirectorySeparatorChar, output)
        Assert.Contains("Dau phan cach thu muc " & Path.DirectorySeparatorChar, output)
        Assert.Contains("Ky tu khong hop le: " & String.Join(" ", Path.GetInvalidPathChars()), output)
        Assert.Contains("Phan cach duong dan " & Path.PathSeparator, output)
        Assert.Contains("Phan cach o dia " & Path.VolumeSeparatorChar, output)
    End Sub

    <Fact> Sub MonitorOrder_EachThreadPrintsItsNameOnce()
        Dim lines = Start("041_part", NewFolder()).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

        ' The four threads may print in any order, so the lines are sorted before comparing. Each
        ' thread must print exactly one line.
        Assert.Equal({"Thread: A", "Thread: B", "Thread: C", "Thread: D"}, lines.OrderBy(Function(l) l))
    End Sub

    <Fact> Sub DeleteDirectory_DeletesFolder1OrReportsWhyNot()
        Dim folder = NewFolder()
        Dim folder1 = Path.Combine(folder, "C:\Folder1")
        Directory.CreateDirectory(Path.Combine(folder1, "sub"))
        File.WriteAllText(Path.Combine(folder1, "sub", "file.txt"), "x")

        ' Folder1 contains a subfolder with a file, so the delete must remove the whole tree. The
        ' second run then finds no folder and must report the error instead.
        Assert.Contains("Da xoa thu muc", Start("044_My", folder))
        Assert.False(Directory.Exists(folder1))

        Dim output = Start("044_My", folder)
        Assert.Contains("Loi xoa thu muc", output)
        Assert.DoesNotContain("Da xoa thu muc", output)
    End Sub

    <Fact> Sub ProducerConsumer_AlternatesUntilEnter()
        AssertAlternates(Start("048_part", NewFolder(), input:="", seconds:=4))

        Dim timer = Stopwatch.StartNew()
        Start("048_part", NewFolder(), seconds:=30)
        ' The second run gets no input and a 30-second allowance, but must still finish in under
        ' 20 seconds.
        Assert.True(timer.Elapsed.TotalSeconds < 20)
    End Sub

    <Fact> Sub SyncLockDemo_Alternates()
        AssertAlternates(Start("052_My", NewFolder(), seconds:=4))
    End Sub
End Class
