''' <summary>
''' The return that is open: its header's id, type, tax year, revision and book period.
''' </summary>
Public Class ClassSessionSPT
    Public IdSpt As String
    Friend JenisSPT As Utility.JenisSPT
    Public ThPjk As Integer
    Public RevNo As Integer
    Public Ms1 As Integer
    Public Th1 As Integer
    Public Ms2 As Integer
    Public Th2 As Integer
End Class
