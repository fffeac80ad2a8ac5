Namespace Global.DataTemplate
''' <summary>
''' Plain copy of one TbHeaderSpt row; GetHeaderSpt leaves every field at its default when no row
''' matches.
''' </summary>
Public Class HeaderSpt
    Property Id As String
    Property ThnPjk As Integer
    Property RevNo As Integer
    Property JnsSpt As Integer
    Property MsBk1 As Integer 'mulai bulan pembukuan
    Property ThBk1 As Integer 'mulai tahun pembukuan
    Property MsBk2 As Integer 'sampai bulan pembukuan
    Property ThBk2 As Integer 'sampai tahun pembukuan
    ''' <summary>
    ''' 0 when CreateSpt inserts the header, 1 after UpdateCreateCsv.
    ''' </summary>
    Property FgCsv As Integer

End Class
End Namespace
