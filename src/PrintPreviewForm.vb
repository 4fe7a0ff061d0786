Public Class PrintPreviewForm

    Private Sub PrintButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintButton.Click
        PrintDialog.Document = PrintPreviewControl.Document
        If PrintDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Mono's PrintPreviewControl leaves the document on its preview controller: print through the printer's own.
        PrintDialog.Document.PrintController = New Printing.StandardPrintController
        PrintDialog.Document.Print()
    End Sub

    Private Sub PrintPreviewForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainWindow.Show()
    End Sub
End Class
