' Stand-in for the PrintPreview5 print-preview component (Module1's ppr): a plain print-preview
' window that hands everything on to WinForms' PrintPreviewDialog.
Namespace PrintPreview5

    Public Class Preview
        Inherits System.Windows.Forms.PrintPreviewDialog
    End Class

End Namespace
