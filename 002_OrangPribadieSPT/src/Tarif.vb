''' <summary>
''' One bracket of TbRefTarif17; Tarif is in percent.
''' </summary>
Public Class Tarif
    Public No As Integer
    Public BatasBawah As Double
    Public BatasAtas As Double
    Public Tarif As Double
End Class
