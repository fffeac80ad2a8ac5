''' <summary>
''' One row of TbRefPtkp: the allowance, the allowance per dependant, and the dates it holds.
''' </summary>
Public Class Ptkp
    Public Ptkp As Double
    Public PtkpTambahan As Double
    Public TglAwal As Date
    Public TglAkhir As Date
End Class
