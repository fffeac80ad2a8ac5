Namespace DataTemplate
''' <summary>
''' One attachment row of a return; IdSpt links it to its header.
''' </summary>
Public Class LampiranSpt
    Property Id As Integer
    Property IdSpt As String
    Property IdFormulir As Integer
    Property NamaFromulir As String

End Class
End Namespace
