''' <summary>The printing parts against CUPS and its PDF queue (stubs/printer sets them up).</summary>
Public Class PrintingTests
    ''' <summary>cups-pdf writes into ~/PDF of the user's own home, as /etc/passwd gives it.</summary>
    Private Shared ReadOnly Printed As String = Path.Combine(File.ReadLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(f) f(0) = Environment.UserName)(5), "PDF")

    ''' <summary>The text of the PDF that the next print job writes.</summary>
    Private Shared Function NextPrintout(ByVal print As Action) As String
        ' The file list is taken before printing, so a PDF left by an earlier job is never taken
        ' for the new one; it is an empty array while the folder does not exist yet.
        Dim before = If(Directory.Exists(Printed), Directory.GetFiles(Printed), {})
        print()
        Dim pdf As String = Nothing
        ' Messages keep being pumped for up to 30 seconds until a PDF appears that was not in the
        ' earlier list. If several appear, FirstOrDefault takes whichever GetFiles lists first.
        WaitUntil(Function()
                      If Directory.Exists(Printed) Then pdf = Directory.GetFiles(Printed, "*.pdf").Except(before).FirstOrDefault()
                      Return pdf IsNot Nothing
                  End Function, 30)
        Assert.NotNull(pdf)
        ' The file can show up before cups-pdf has finished writing it, so there is a short pause
        ' before pdftotext reads it.
        Threading.Thread.Sleep(500)
        ' Giving "-" as the output makes pdftotext write the text to standard output, which is
        ' read to the end.
        Dim text As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using reader = Process.Start(text)
            Return reader.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact> Sub ListPrinters_ListsThePdfQueue()
        Using form As New ListPrinters.ListPrinter
            form.Show()
            form.btnList.PerformClick()
            ' Requiring a line break after PDF matches a queue named exactly PDF; a line reading
            ' PDF2 would not satisfy it.
            Assert.Contains("PDF" & vbNewLine, form.TextBox1.Text)
        End Using
    End Sub

    <Fact> Sub PrinFormText_SetsUpPrintsAndPreviewsTheText()
        Using form As New PrinFormText.PrinFormText
            form.Show()
            form.TextBox1.Text = "Dong thu nhat" & vbCrLf & "Dong thu hai"
            Answering(Sub() form.btnPrintSetup.PerformClick(),
                      Sub(dialog)
                          ' Landscape is chosen here and checked later through the preview's page
                          ' settings.
                          AllControls(dialog).OfType(Of RadioButton)().Single(Function(r) r.Name = "radio_landscape").Checked = True
                          Press(dialog, "OK")
                      End Sub)

            Dim jobsOnPdf2 = Function()
                                 ' Each completed job on PDF2 is listed on its own line starting
                                 ' with its job id, PDF2- followed by a number. Multiline lets ^
                                 ' match at the start of every line, so the count is the number of
                                 ' jobs.
                                 Dim list As New ProcessStartInfo("lpstat", "-W completed -o PDF2") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                                 Using lpstat = Process.Start(list)
                                     Return Regex.Matches(lpstat.StandardOutput.ReadToEnd(), "^PDF2-", RegexOptions.Multiline).Count
                                 End Using
                             End Function
            ' A user may print again: each job lands on the queue chosen, and the preview still works.
            Dim before = jobsOnPdf2()
            For Each job In {1, 2}
                Dim text = NextPrintout(Sub() Answering(Sub() form.btnPrint.PerformClick(),
                                                        Sub(dialog)
                                                            ' The printer combo box is the only one that lists
                                                            ' PDF2; selecting it sends the job there instead of
                                                            ' to the default queue.
                                                            AllControls(dialog).OfType(Of ComboBox)().Single(Function(c) c.Items.Contains("PDF2")).SelectedItem = "PDF2"
                                                            Press(dialog, "OK")
                                                        End Sub))
                Assert.Contains("Dong thu nhat", text)
                Assert.Contains("Dong thu hai", text)
            Next
            ' The count is measured against the count taken before the loop, so older jobs do not
            ' matter. The test waits until both jobs are done, then requires exactly two new ones.
            WaitUntil(Function() jobsOnPdf2() >= before + 2)
            Assert.Equal(before + 2, jobsOnPdf2())

            Dim shown As Bitmap = Nothing
            Answering(Sub() form.btnPreview.PerformClick(),
                      Sub(dialog)
                          Dim preview = CType(dialog, PrintPreviewDialog).PrintPreviewControl
                          Assert.True(preview.Document.DefaultPageSettings.Landscape)
                          shown = New Bitmap(preview.Width, preview.Height)
                          preview.DrawToBitmap(shown, New Rectangle(Point.Empty, shown.Size))
                          dialog.Close()
                      End Sub)
            ' The page as the preview shows it: white paper on the background, the text's strokes on it.
            Dim background = shown.GetPixel(0, 0).ToArgb()
            ' Every pixel is read to collect the distinct colours the preview drew.
            Dim colours = (From x In Enumerable.Range(0, shown.Width) From y In Enumerable.Range(0, shown.Height) Select shown.GetPixel(x, y).ToArgb()).Distinct().ToList()
            Assert.Contains(Color.White.ToArgb(), colours)
            ' A colour that is neither the background nor white can only come from the printed
            ' text.
            Assert.Contains(colours, Function(c) c <> background AndAlso c <> Color.White.ToArgb())
        End Using
    End Sub

    <Fact> Sub ShowPageSettings_ListsTheSettingsOnOkOnly()
        Using form As New ShowPageSettings.ShowPageSettings
            form.Show()
            form.TextBox1.Text = "before"
            ' Cancel must leave the text box as it was.
            Answering(Sub() form.btnPage.PerformClick(), Reply("Cancel"))
            Assert.Equal("before", form.TextBox1.Text)

            Answering(Sub() form.btnPage.PerformClick(), Reply("OK"))
            Dim lines = form.TextBox1.Lines
            Assert.Equal({"Allow Margins: True", "Allow Orientation: True", "Allow Paper: True", "Allow Printer: True"}, lines.Take(4))
            ' Only the start is fixed; any text after the margins may vary.
            Assert.StartsWith("Minimum Margins: [Margins Left=0 Right=0 Top=0 Bottom=0]", lines(4))
            Assert.Equal("Network: True", lines(5))
            Assert.Contains("PDF", lines(6))
        End Using
    End Sub

    <Fact> Sub ShowPrint_ListsTheSettingsOnOkOnly()
        Using form As New ShowPrint.ShowPrint
            form.Show()
            form.TextBox1.Text = "before"
            Answering(Sub() form.btnPrint.PerformClick(), Reply("Cancel"))
            Assert.Equal("before", form.TextBox1.Text)

            Answering(Sub() form.btnPrint.PerformClick(),
                      Sub(dialog)
                          ' The dialog has a single number box, the copies count, and the 2 set
                          ' here reappears as Copies: 2 below.
                          AllControls(dialog).OfType(Of NumericUpDown)().Single().Value = 2
                          Press(dialog, "OK")
                      End Sub)
            Assert.Equal({"Printer: PDF", "From Page: 0", "To Page: 0", "Print Range: 0", "Copies: 2", "Portrait",
                          "Print to File: True", "Selection: False", "Some Pages: False", "Print to File: False", "Show Network: True"}, form.TextBox1.Lines)
        End Using
    End Sub
End Class
