Imports System.Drawing.Printing
Public Class PrinFormText

    'Print Setup Dialog box. 
    Dim PrtSetupDB As New PrintDialog()

    'The printdocument to send to the printer. 
    Private WithEvents PrtDocument As New PrintDocument()

    'The Page Setup Dialog. 
    Dim PageSetupDB As New PageSetupDialog

    Dim PrintPreviewDB As New PrintPreviewDialog

    Dim PrinterSettings As New PrinterSettings

    ''' <summary>
    ''' Settings chosen here stay on PrtDocument and carry into later previews and prints.
    ''' </summary>
    Private Sub btnPrintSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSetup.Click

        'Refer the Printdocument to the Page Setup Dialog 
        PageSetupDB.Document = PrtDocument


        'Show the page setup dialog 
        PageSetupDB.ShowDialog()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Refer the printdocument and printersetting to the Print Setup Dialog 
        PrtSetupDB.Document = PrtDocument
        PrtSetupDB.PrinterSettings = PrinterSettings

        'Show the Print dialog if user selects OK then send it to Printer 
        If PrtSetupDB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is the one the document prints on; the document keeps
            ' settings of its own, for a dialog that edits them takes over the document's printing.
            PrtDocument.PrinterSettings.PrinterName = PrinterSettings.PrinterName
            ' Text is read from TextBox1 when printing runs, not when the button was clicked.
            PrtDocument.Print()
        End If

    End Sub

    ''' <summary>
    ''' Preview and Print both render through this handler, so both show the same layout.
    ''' </summary>
    Private Sub PrtDocument_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDocument.PrintPage
        ' HasMorePages is never set, so each job is one page and text past the bottom edge is cut
        ' off. Text is drawn at the page origin, not inside the Page Setup margins.
        ev.Graphics.DrawString(TextBox1.Text, TextBox1.Font, Brushes.Black, 0, 0)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        'Refer the printdocument to the printpreviewdialog 
        PrintPreviewDB.Document = PrtDocument

        'Show the print preview dialog 
        PrintPreviewDB.ShowDialog()
    End Sub


End Class
