''' <summary>
''' Plain data holder of string and integer fields. Most strings start empty and kewajibanPasangan
''' starts at zero, but buku1 starts at 1, buku2 at 12, and metode at "Pembukuan".
''' </summary>
Public Class ProfileWajibPajak
    Public npwp As String = ""
    Public nama As String = ""
    Public telp As String = ""
    Public fax As String = ""
    Public usaha As String = ""
    Public klu As String = ""
    Public buku1 As Integer = 1
    Public buku2 As Integer = 12
    Public metode As String = "Pembukuan"
    Public npwpk As String = ""
    Public namak As String = ""
    Public kewajibanPasangan As Integer = 0
    Public npwpPasangan As String = ""
End Class
