''' <summary>
''' The print preview that ListCetak shows as a child of the main window.
''' </summary>
Public Class MyPrintPreviewDialog
    Inherits PrintPreviewDialog
End Class
