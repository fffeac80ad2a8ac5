' Windows form that keeps a print document and two DataTemplate objects, and builds a monochrome
' print document on custom paper whose pages are drawn by a PrintPage handler.
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing
Imports DataTemplate
Imports DataAccess
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ListCetak
    Inherits System.Windows.Forms.Form

    Dim DocToPrint As PrintDocument
    Dim tplHdr As DataTemplate.HeaderSpt
    Dim tplPrf As DataTemplate.ProfileWajibPajak

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function PrepareInduk1770S() As PrintDocument
        Dim doc As New PrintDocument
        ' PrintInduk1770S is raised once per page each time the returned document is printed.
        AddHandler doc.PrintPage, AddressOf PrintInduk1770S
        doc.DefaultPageSettings.Color = False
        ' Sizes are in hundredths of an inch, so this F4 sheet is 8.5 by 13 inches; the margins
        ' give 0.55 inch at the sides and 0.2 inch at the top and bottom.
        doc.DefaultPageSettings.PaperSize = New PaperSize("F4", 850, 1300)
        doc.DefaultPageSettings.Margins = New Margins(55, 55, 20, 20)
        Return doc
    End Function

End Class
