''' <summary>
''' Plain data holder for header values, every field starting at an empty string or zero.
''' </summary>
Public Class HeaderSpt
    Public Id As String = ""
    Public ThnPjk As Integer = 0
    Public RevNo As Integer = 0
    Public JnsSpt As Integer = 0
    Public FgCsv As Integer = 0
End Class
