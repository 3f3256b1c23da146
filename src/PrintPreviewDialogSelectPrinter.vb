Imports System.Drawing.Printing

''' <summary>
''' A print preview whose tool bar also chooses the printer and the pages (a PrintDialog on the
''' same document, page range allowed) before printing. Form2 reads the range from the
''' document's PrinterSettings.
''' </summary>
Public Class PrintPreviewDialogSelectPrinter
    Inherits PrintPreviewDialog

    Private WithEvents ToolStripButtonImprimer As New ToolStripButton("Choisir l'imprimante et les pages, imprimer…")

    Public Sub New()
        Dim barre As New ToolStrip
        barre.Items.Add(ToolStripButtonImprimer)
        Controls.Add(barre)
    End Sub

    Private Sub ToolStripButtonImprimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonImprimer.Click
        Using choix As New PrintDialog With {.Document = Document, .AllowSomePages = True, .UseEXDialog = True}
            Document.PrinterSettings.MinimumPage = 1
            Document.PrinterSettings.MaximumPage = 9999
            If choix.ShowDialog(Me) <> DialogResult.OK Then Return
            ' The preview left its own controller on the document: print through the printer's.
            Document.PrintController = New StandardPrintController
            Document.Print()
        End Using
    End Sub
End Class
