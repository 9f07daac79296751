' Shows a print dialog on a button click and, only when the user confirms with OK, writes the
' chosen printer settings and dialog option flags into TextBox1, one labelled line each.
Imports System.Drawing.Printing

Public Class ShowPrint

Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim objPrint As New PrintDialog()
        'Create new instance of PrintDialog
        objPrint.Document = New PrintDocument()

        'Associate the PrintDialog with print document
        If (objPrint.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            TextBox1.Text = "" 'Clear all the previous texts.

            TextBox1.AppendText("Printer: " & objPrint.PrinterSettings.PrinterName)

            TextBox1.AppendText(vbCrLf) 'New Line

            ' FromPage and ToPage are shown whatever print range the user picked.
            TextBox1.AppendText("From Page: " & objPrint.PrinterSettings.FromPage)

            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("To Page: " & objPrint.PrinterSettings.ToPage)

            TextBox1.AppendText(vbCrLf)

            ' PrintRange is an enum, so concatenation writes its number rather than its name, for
            ' example 0 for AllPages.
            TextBox1.AppendText("Print Range: " & objPrint.PrinterSettings.PrintRange)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Copies: " & objPrint.PrinterSettings.Copies)
            TextBox1.AppendText(vbCrLf)

            If (objPrint.PrinterSettings.DefaultPageSettings.Landscape) Then
                TextBox1.AppendText("Landscape")
            Else
                TextBox1.AppendText("Portrait")
            End If
            TextBox1.AppendText(vbCrLf)

            ' These Allow flags report which options the dialog offered, not what the user chose,
            ' and appear as True or False.
            TextBox1.AppendText("Print to File: " & objPrint.AllowPrintToFile)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Selection: " & objPrint.AllowSelection)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Some Pages: " & objPrint.AllowSomePages)
            TextBox1.AppendText(vbCrLf)

            TextBox1.AppendText("Print to File: " & objPrint.PrintToFile) 'If the user selected print to file

            TextBox1.AppendText(vbCrLf)

            ' No line break follows, so the text ends on this entry.
            TextBox1.AppendText("Show Network: " & objPrint.ShowNetwork)   'If the network button is shown

        End If
    End Sub
End Class
