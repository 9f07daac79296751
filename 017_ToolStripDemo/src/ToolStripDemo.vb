''' <summary>
''' Builds a toolstrip with a text box, a button and a drop-down list when the form loads, and docks
''' it along the form's bottom edge.
''' </summary>
Public Class ToolStripDemo
    Private Sub ToolStripDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Construct a 3 control toolstrip
        Dim MyToolStrip As New ToolStrip
        MyToolStrip.Dock = DockStyle.Bottom

        Dim tb1 As New ToolStripTextBox
        tb1.Text = "*.*"

        Dim sb1 As New ToolStripButton
        sb1.Text = "Go"

        Dim combo As New ToolStripComboBox
        combo.Text = "Folder"
        combo.Items.Add("Folder")
        combo.Items.Add("File")

        ' Items show in the order they are added: text box, then button, then combo box.
        MyToolStrip.Items.Add(tb1)
        MyToolStrip.Items.Add(sb1)
        MyToolStrip.Items.Add(combo)

        Me.Controls.Add(MyToolStrip)
    End Sub
End Class
