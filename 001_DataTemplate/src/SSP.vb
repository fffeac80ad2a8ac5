''' <summary>
''' Plain data holder with no initializers, so its strings start as Nothing and Jumlah as 0.
''' </summary>
Public Class SSP
    Public Id As String
    Public TglSsp As String
    Public Kap As String
    Public Kjs As String
    Public Jumlah As Double
    Public Ntpn As String
End Class
