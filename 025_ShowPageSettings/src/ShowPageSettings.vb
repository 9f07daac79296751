' Lets the user open a page setup dialog for a new print document and, after OK, lists the
' dialog's option flags, minimum margins and printer settings in the text box.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Public Class ShowPageSettings

    Private Sub btnPage_Click(sender As Object, e As EventArgs) Handles btnPage.Click
        Dim psd As New PageSetupDialog()
        ' Assigning Document supplies the page and printer settings the dialog shows and edits.
        psd.Document = New PrintDocument()

        If psd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Clearing first stops an earlier result piling up, since later lines only append.
            TextBox1.Text = ""

            TextBox1.AppendText("Allow Margins: " & psd.AllowMargins)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Allow Orientation: " & psd.AllowOrientation)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Allow Paper: " & psd.AllowPaper)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Allow Printer: " & psd.AllowPrinter)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Minimum Margins: " & psd.MinMargins.ToString)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Network: " & psd.ShowNetwork)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Printer Settings: " & psd.PrinterSettings.ToString)


        End If
    End Sub
End Class
