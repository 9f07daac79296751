''' <summary>009, 010, 046 and 047: the tray, a browser, and the members that Mono lacks.</summary>
Public Class HostTests

    <Fact> Sub NotifyIconDemo_AnswersTheIconAndItsMenu()
        Dim said As New List(Of String)
        Using form As New NotifyIconDemo.NotifyIconDemo
            form.Show()
            Assert.True(form.NotifyIcon1.Visible)
            Assert.NotNull(form.NotifyIcon1.Icon)
            ' A tray icon gets no real click here, so Raise calls its protected OnMouseDoubleClick
            ' with the left button and a click count of two; the message box this opens is
            ' answered OK.
            Answering(Sub() Raise(form.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)), Reply("OK", said))
            Answering(Sub() form.GoToolStripMenuItem.PerformClick(), Reply("OK", said))
        End Using
        ' said holds the texts of both boxes in the order they were shown: the double-click's
        ' first, then the menu item's.
        Assert.Equal({"Bạn cần gì?", "Alo, Alo ..."}, said)
    End Sub

    <Fact> Sub CompanyInfo_AsksTheBrowserStandInForTheAddressOrShowsTheError()
        Dim folder = NewFolder()
        ' The script in the new folder writes the arguments it is given into the file asked, so
        ' the test can read which address the form handed on.
        WriteScript(Path.Combine(folder, "x-www-browser"), "echo ""$*"" > """ & Path.Combine(folder, "asked") & """")
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Dim said As New List(Of String)
        Using form As New CompanyInfo.CompanyInfo
            form.Show()
            Dim click = Sub() Raise(form.linkAbout, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.linkAbout.Links(0)))
            Try
                ' The stubs folder is searched first and the script folder next; WaitForFile then
                ' allows up to ten seconds for the file to appear.
                Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs") & ":" & folder & ":" & searchPath)
                click()
                Assert.Equal("www.company.example", WaitForFile(Path.Combine(folder, "asked")))

                ' This search path keeps the script folder but drops stubs, and the click is then
                ' expected to show exactly one message with some text.
                Environment.SetEnvironmentVariable("PATH", folder & ":/usr/bin:/bin")
                Answering(click, Reply("OK", said))
            Finally
                Environment.SetEnvironmentVariable("PATH", searchPath)
            End Try
        End Using
        Assert.Single(said)
        Assert.NotEqual("", said(0))
    End Sub

    <Fact> Sub ProcessInfo_PrintsAll26PropertiesOfItsOwnProcess()
        Dim id As Integer
        ' Blank lines are dropped, so indexes count printed lines only; id receives the PID of the
        ' process Start launched, and the program must print that PID as its own.
        Dim lines = Start("046_My", NewFolder(), id:=id).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

        Assert.Equal(26, lines.Length)
        Assert.Equal("Process ID (PID) " & id, lines(2))
        Assert.Matches("^Max Working Set \d+$", lines(6))
        Assert.Equal("Min Working Set 0", lines(7))
        Assert.Equal("Name App", lines(19))
        Assert.StartsWith("Working Set ", lines(25))
    End Sub

    <Fact> Sub SystemInfoDemo_ListsTheSystemsInformationInOrder()
        Using form As New SystemInfoDemo.SystemInfoDemo
            form.Show()
            form.Button1.PerformClick()
            Dim lines = form.TextBox1.Lines.Where(Function(l) l <> "").ToArray()
            Assert.Equal(19, lines.Length)
            Assert.Equal("User Login: " & Environment.UserName, lines(0))
            Assert.StartsWith("Domain: ", lines(1))
            Assert.StartsWith("NetWork ", lines(2))
            Assert.Equal("Computer Name: " & Environment.MachineName, lines(3))
            Assert.Equal("Boot Mode: Normal", lines(4))
            Assert.Equal({"Screen Size :", "Width: " & Screen.PrimaryScreen.WorkingArea.Width, "Height: " & Screen.PrimaryScreen.WorkingArea.Height, "Power Status"}, lines.Skip(10).Take(4))
            ' The sixth to tenth lines read label, colon, value. The text after the first ": "
            ' must reappear, in the same order, as the five lines after Power Status. A line with
            ' no ": " makes IndexOf return -1, which cuts only its first character.
            Dim labelled = lines.Skip(5).Take(5).Select(Function(l) l.Substring(l.IndexOf(": ") + 2)).ToArray()
            Assert.Equal(labelled, lines.Skip(14))
            Assert.True([Enum].IsDefined(GetType(PowerLineStatus), labelled(4)))
            ' A battery exists when any entry under /sys/class/power_supply has a type file
            ' reading Battery. The first value must be NoSystemBattery exactly when no entry does.
            Dim hasBattery = Directory.Exists("/sys/class/power_supply") AndAlso Directory.GetDirectories("/sys/class/power_supply").Any(Function(d) File.Exists(Path.Combine(d, "type")) AndAlso File.ReadAllText(Path.Combine(d, "type")).Trim() = "Battery")
            Assert.Equal(Not hasBattery, labelled(0) = "NoSystemBattery")
        End Using
    End Sub
End Class
