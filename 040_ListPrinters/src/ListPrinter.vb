' Fills a text box with the names of installed printers, one per line, on a button click.
Imports System.Drawing.Printing

Public Class ListPrinter


    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        ' Clearing first stops repeated clicks from appending the list again.
        TextBox1.Text = ""

        For Each sPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters

            TextBox1.AppendText(sPrinter)
            TextBox1.AppendText(vbNewLine)

        Next


    End Sub
End Class
