' Builds a print document whose pages are drawn by PrintInduk1770, printed without color on a
' custom F4 paper size with fixed margins.
Partial Public Class ListCetak
    Inherits System.Windows.Forms.Form

#Region "1770"

    Private Function PrepareInduk1770() As Printing.PrintDocument
        Dim PrintDoc1770 As Printing.PrintDocument = New Printing.PrintDocument

        AddHandler PrintDoc1770.PrintPage, AddressOf PrintInduk1770
        PrintDoc1770.DefaultPageSettings.Color = False
        ' Width and height are in hundredths of an inch, so 8.5 by 13 inches.
        PrintDoc1770.DefaultPageSettings.PaperSize = New Printing.PaperSize("F4", 850, 1300)
        ' Order is left, right, top, bottom, in hundredths of an inch.
        PrintDoc1770.DefaultPageSettings.Margins = New Printing.Margins(40, 40, 25, 20)
        Return PrintDoc1770
    End Function
#End Region

End Class
