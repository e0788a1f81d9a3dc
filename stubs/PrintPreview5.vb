' Stand-in for the PrintPreview5 print-preview component (Module1's ppr): a plain print-preview
' window that hands everything on to WinForms' PrintPreviewDialog. Mono leaves that dialog's Print
' button (the first on its toolbar) empty, so here it prints the document to the default printer.
Namespace PrintPreview5

    Public Class Preview
        Inherits System.Windows.Forms.PrintPreviewDialog

        Public Sub New()
            AddHandler CType(Controls(0), System.Windows.Forms.ToolBar).ButtonClick, AddressOf ToolBar_ButtonClick
        End Sub

        Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
            If e.Button Is CType(sender, System.Windows.Forms.ToolBar).Buttons(0) Then
                ' The preview left its own controller on the document, which renders to the preview.
                Document.PrintController = New System.Drawing.Printing.StandardPrintController
                Document.Print()
            End If
        End Sub
    End Class

End Namespace
