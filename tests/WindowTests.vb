Imports System.Reflection

''' <summary>Every window of 011, 012, 027 and 037, and the resources of 039.</summary>
Public Class WindowTests

    ''' <summary>How many pixels of the form, rendered to a bitmap, differ from a blank window.</summary>
    Private Shared Function PaintedPixels(ByVal form As Form) As Integer
        form.Show()
        ' Both windows share one size, and the blank one is drawn into the same rectangle, so the
        ' two bitmaps line up pixel for pixel and only what the form paints itself makes them
        ' differ.
        Using blank As New Form With {.Size = form.Size}, drawn As New Bitmap(form.Width, form.Height), plain As New Bitmap(form.Width, form.Height)
            blank.Show()
            form.DrawToBitmap(drawn, New Rectangle(Point.Empty, form.Size))
            blank.DrawToBitmap(plain, New Rectangle(Point.Empty, form.Size))
            Dim count As Integer = 0
            ' Only every second column and row is checked, so a quarter of the pixels are read. A
            ' 300 by 200 form gives 150 × 100 = 15000 samples, and the count is of samples, not of
            ' all pixels.
            For x = 0 To form.Width - 1 Step 2
                For y = 0 To form.Height - 1 Step 2
                    If drawn.GetPixel(x, y) <> plain.GetPixel(x, y) Then count += 1
                Next
            Next
            Return count
        End Using
    End Function

    <Fact> Sub TwoPointLinearGradientBrush_EachFormPaints()
        Using caps As New TwoPointLinearGradientBrush.LineCaps, pen As New TwoPointLinearGradientBrush.GradientPen, hexagon As New TwoPointLinearGradientBrush.HexagonGradientBrush
            For Each form As Form In {caps, pen, hexagon}
                ' More than 200 differing samples count as painted. The form's caption is the
                ' failure message, so it shows which of the three windows drew too little.
                Assert.True(PaintedPixels(form) > 200, form.Text)
            Next
        End Using
    End Sub

    <Fact> Sub SendWaitDemo_ListsTheWindowsFilesAndSendsEnter()
        Dim folder = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "C:\Windows"))
        File.WriteAllText(Path.Combine(folder, "C:\Windows", "win.ini"), "abc")
        File.WriteAllText(Path.Combine(folder, "C:\Windows", "system.ini"), "")
        InFolder(folder,
            Sub()
                Using form As New SendKeysDemo.SendWaitDemo
                    form.Show()
                    form.Button1.PerformClick()
                    ' The names are sorted before comparing, so the order the list view shows them
                    ' in does not matter.
                    Assert.Equal({"system.ini", "win.ini"}, form.lvData.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
                    ' The second column is expected to hold the file length: win.ini was written
                    ' with "abc", three characters, so it reads "3".
                    Assert.Equal("3", form.lvData.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "win.ini").SubItems(1).Text)
                    Assert.Equal("Files: 2", form.Label1.Text)

                    ' Raising OnClick on the form itself, not on a button, is expected to change
                    ' the label to the Vietnamese message.
                    Raise(form, "OnClick", EventArgs.Empty)
                    Assert.Equal("Enter được nhấn", form.Label1.Text)
                End Using
            End Sub)
    End Sub

    <Fact> Sub SendKeysDemo_ClickTypesIntoTheTextBoxAndTheButtonSaysSo()
        Dim said As New List(Of String)
        Using form As New SendKeysDemo.SendKeysDemo
            form.Show()
            form.Activate()
            ' SendKeys types into whichever window is active, so the test waits until this form is
            ' the active one before clicking.
            WaitUntil(Function() System.Windows.Forms.Form.ActiveForm Is form)
            Raise(form, "OnClick", EventArgs.Empty)
            ' The wait stops at eight characters, the length of "7*20=140", so the assertion runs
            ' only after all keystrokes have arrived.
            WaitUntil(Function() form.TextBox1.Text.Length >= 8)
            Assert.Equal("7*20=140", form.TextBox1.Text)

            ' The button shows a message box, which is answered with OK; the reply list records
            ' its text for the check below.
            Answering(Sub() form.Button1.PerformClick(), Reply("OK", said))
        End Using
        Assert.Equal({"Button Click"}, said)
    End Sub

    <Fact> Sub FormDemo_OpensNumberedChildrenAndLaysThemOut()
        Using form As New FormDemo.MainForm
            form.Show()
            form.ShowChildFormToolStripMenuItem.PerformClick()
            form.ShowChildFormToolStripMenuItem.PerformClick()
            Assert.Equal({"Child Window :1", "Child Window :2"}, form.MdiChildren.Select(Function(c) c.Text).OrderBy(Function(t) t))
            ' Each child must be a SubForm, which shows the menu item creates that type and not a
            ' plain Form.
            Assert.All(form.MdiChildren, Sub(c) Assert.IsType(Of FormDemo.SubForm)(c))

            form.TileVerticalToolStripMenuItem.PerformClick()
            ' Sorting by Left makes index 0 the leftmost child. Vertical tiling puts the two
            ' children side by side on the same top edge without overlap.
            Dim children = form.MdiChildren.OrderBy(Function(c) c.Left).ToArray()
            Assert.Equal(children(0).Top, children(1).Top)
            Assert.True(children(1).Left >= children(0).Right)

            form.TileHorizontalToolStripMenuItem.PerformClick()
            ' After horizontal tiling the children are stacked instead, so they are sorted by Top
            ' and must share a left edge.
            children = form.MdiChildren.OrderBy(Function(c) c.Top).ToArray()
            Assert.Equal(children(0).Left, children(1).Left)
            Assert.True(children(1).Top >= children(0).Bottom)

            form.CascadeToolStripMenuItem.PerformClick()
            children = form.MdiChildren.OrderBy(Function(c) c.Top).ToArray()
            ' Cascading moves each later child both down and right of the one before it.
            Assert.True(children(1).Top > children(0).Top AndAlso children(1).Left > children(0).Left)

            For Each child In form.MdiChildren
                child.Close()
            Next
            ' The children are already closed, so closing the main form meets only its own two
            ' message boxes: the Yes/No question and then an OK.
            Answering(Sub() form.Close(), Reply("Yes"), Reply("OK"))
        End Using
    End Sub

    <Fact> Sub FormDemo_OpensNormalAndDynamicForms()
        Dim said As New List(Of String)
        Using form As New FormDemo.MainForm
            form.Show()
            form.ShowNormalFormToolStripMenuItem.PerformClick()
            ' Single fails unless exactly one FreeForm is open, and a null MdiParent shows it
            ' opened as a free window, not an MDI child.
            Dim normal = Application.OpenForms.OfType(Of FormDemo.FreeForm)().Single()
            Assert.Null(normal.MdiParent)
            normal.Close()

            form.DynamicFormToolStripMenuItem.PerformClick()
            ' The dynamic window is found by its Name because no designer field refers to it.
            Dim dynamic = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "DynamicForm")
            Assert.Equal("Form tự sản xuất", dynamic.Text)
            Answering(Sub() Raise(dynamic, "OnClick", EventArgs.Empty), Reply("OK", said))
            dynamic.Close()
            Answering(Sub() form.Close(), Reply("Yes"), Reply("OK"))
        End Using
        Assert.Equal({"Chào bạn, Chương trình tự sinh ra tôi!"}, said)
    End Sub

    <Fact> Sub FormDemo_ClosingAsksAndNoKeepsTheWindow()
        Dim said As New List(Of String)
        Using form As New FormDemo.MainForm
            form.Show()
            ' Answering No keeps the form open, so it must still be visible.
            Answering(Sub() form.Close(), Reply("No", said))
            Assert.True(form.Visible)

            Answering(Sub() form.Close(), Reply("Yes", said), Reply("OK", said))
            Assert.False(form.Visible)
        End Using
        ' The question appears once for each close attempt. After Yes, the second box shows the
        ' close reason as its numeric text.
        Assert.Equal({"Bạn có muốn kết thúc!", "Bạn có muốn kết thúc!", CStr(CInt(CloseReason.UserClosing))}, said)
    End Sub

    <Fact> Sub ClipboardDemo_CopiesPastesAndClearsText()
        Using form As New ClipBoardDemo.ClipboardDemo
            form.Show()
            form.RichTextBox1.Text = "Chep va dan"
            form.btnSetText.PerformClick()
            form.btnGetText.PerformClick()
            Assert.Equal("Chep va dan", form.RichTextBox2.Text)

            form.btnClear.PerformClick()
            form.RichTextBox1.Text = ""
            ' After clearing the clipboard and setting empty text, getting text is expected to
            ' show the fallback message instead of an empty box.
            form.btnSetText.PerformClick()
            form.btnGetText.PerformClick()
            Assert.Equal("No Text Found", form.RichTextBox2.Text)
        End Using
    End Sub

    <Fact> Sub ClipboardImageDemo_CopiesAndPastesTheImage()
        Dim folder = NewFolder()
        Dim picture = Path.Combine(folder, "C:\VB2005.2\Ch7\ClipBoardDemo\images\baby.gif")
        File.Copy(Path.Combine(Root, "037_ClipBoardDemo", "src", "images", "baby.gif"), picture)
        Dim said As New List(Of String)
        InFolder(folder,
            Sub()
                Using form As New ClipBoardDemo.ClipboardImageDemo
                    form.Show()
                    ' The clipboard is cleared first, so the first get finds no image, shows a box
                    ' to be answered with OK, and leaves PictureBox2 empty.
                    Clipboard.Clear()
                    Answering(Sub() form.btnGetImage.PerformClick(), Reply("OK", said))
                    Assert.Null(form.PictureBox2.Image)

                    form.btnSetImage.PerformClick()
                    form.btnGetImage.PerformClick()
                    ' Sizes are compared because the pasted image comes back as a separate object,
                    ' so the two images are not compared directly.
                    Assert.Equal(form.PictureBox1.Image.Size, form.PictureBox2.Image.Size)
                End Using
            End Sub)
        Assert.Equal({"No Image Found"}, said)
    End Sub

    <Fact> Sub MenuStripDemoResources_HoldEveryBitmap()
        Dim library = Assembly.LoadFrom(Path.Combine(Root, "039_My", "src", "bin", "Debug", "net48", "MenuStripDemo.dll"))
        Dim resources = library.GetType("My.Resources.Resources")
        ' Resource properties generated for My.Resources are non-public and static, and only those
        ' of type Bitmap are kept.
        Dim bitmaps = resources.GetProperties(BindingFlags.NonPublic Or BindingFlags.Static).Where(Function(p) p.PropertyType Is GetType(Bitmap)).ToList()
        Assert.Equal(21, bitmaps.Count)
        ' Each getter is invoked, and IsType fails if it returns Nothing, which catches a resource
        ' that is missing from the built library.
        Assert.All(bitmaps, Sub(p) Assert.IsType(Of Bitmap)(p.GetValue(Nothing)))
    End Sub
End Class
