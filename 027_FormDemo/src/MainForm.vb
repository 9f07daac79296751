''' <summary>
''' Acts as an MDI container whose menu commands open numbered child windows inside it, arrange
''' those children by tiling or cascading, open a separate FreeForm, or build a plain Form at run
''' time with a click handler wired in code. When closing, it asks for Yes/No confirmation and
''' cancels on No; once closed, it shows the close reason.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Counts child windows ever opened; it never decreases when children close, so titles keep
    ''' rising.
    ''' </summary>
    Private Counter As Integer


    Private Sub ShowChildFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowChildFormToolStripMenuItem.Click
        Counter += 1
        Dim frmForm As New SubForm
        ' Setting MdiParent before Show places the window inside this form's client area.
        frmForm.MdiParent = Me
        frmForm.Text = "Child Window :" & Counter
        frmForm.Show()
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        ' LayoutMdi arranges only MDI children, so FreeForm and dynamic forms stay where they are.
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub ShowNormalFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowNormalFormToolStripMenuItem.Click
        ' Without an MdiParent this window floats outside the container.
        Dim frmForm As New FreeForm
        frmForm.Show()
    End Sub

    Private Sub DynamicFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynamicFormToolStripMenuItem.Click
        Dim frmForm As New Form
        frmForm.Text = "Form tự sản xuất"
        frmForm.Name = "DynamicForm"
        ' AddHandler is needed because the form has no WithEvents field to hook with Handles.
        AddHandler frmForm.Click, AddressOf FormClick
        frmForm.Show()
    End Sub

    Private Sub FormClick(ByVal sender As Object, ByVal e As EventArgs)
        MsgBox("Chào bạn, Chương trình tự sinh ra tôi!")
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Select Case e.CloseReason
            Case Windows.Forms.CloseReason.ApplicationExitCall
            Case Windows.Forms.CloseReason.FormOwnerClosing
            Case Windows.Forms.CloseReason.WindowsShutDown
            Case Windows.Forms.CloseReason.UserClosing
        End Select
        ' MsgBox shows the enum's numeric value, e.g. 3 for UserClosing.
        MsgBox(e.CloseReason)
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MsgBox("Bạn có muốn kết thúc!", vbYesNo) = vbNo Then
            ' Cancelling here also skips FormClosed, so the reason box appears only after Yes.
            e.Cancel = True
        End If
    End Sub

End Class
