''' <summary>
''' Defines two data holders: DetilList, whose properties CList fills from a single DataRow, and
''' HeaderList, a set of public fields with zero or empty defaults.
''' </summary>
Public Class DetilList

    ''' <summary>
    ''' Keeps -1 until CList copies the row's IdList value into it.
    ''' </summary>
    Property IdList As Double = -1
    Property IdHeader As String = ""
    Property Nama As String = ""
    Property Npwp As String = ""
    Property Nomor As String = ""
    Property Tanggal As String = ""
    Property JnsTrans As String = ""
    Property Ket1 As String = ""
    Property Ket2 As String = ""
    Property Ket3 As String = ""
    Property A1 As Double = 0
    Property A2 As Double = 0
    Property A3 As Double = 0

    ''' <summary>
    ''' Copies each named column into its property. The row must contain all thirteen columns, and
    ''' CType throws if any value is DBNull or cannot be converted.
    ''' </summary>
    Sub CList(r As DataRow)
        With Me

            .IdList = CType(r("IdList"), Double)
            .IdHeader = CType(r("IdHeader"), String)
            .Nama = CType(r("nama"), String)
            .Npwp = CType(r("npwp"), String)
            .Nomor = CType(r("nomor"), String)
            .Tanggal = CType(r("tanggal"), String)
            .JnsTrans = CType(r("JnsTrans"), String)
            .Ket1 = CType(r("Ket1"), String)
            .Ket2 = CType(r("Ket2"), String)
            .Ket3 = CType(r("Ket3"), String)
            .A1 = CType(r("A1"), Double)
            .A2 = CType(r("A2"), Double)
            .A3 = CType(r("A3"), Double)

        End With
    End Sub

End Class 'DetilList

Public Class HeaderList

    ''' <summary>
    ''' Id starts as the string "-1", while IdLampiran and KdForm start as Nothing.
    ''' </summary>
    Public Id As String = "-1"
    Public IdLampiran As String
    Public KdForm As String
    Public JmlBp As Integer
    Public JmlA1 As Double = 0
    Public JmlA2 As Double = 0
    Public JmlA3 As Double = 0
End Class
