Imports DataTemplate
Imports System.Data.OleDb

Public Class HeaderSpt
    Inherits MsAccess

#Region "Custructor"
    Sub New(filePath As String)
        MyBase.New(filePath)
    End Sub
#End Region

    Public Function IsLastSpt(idSpt As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT * FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
        cmd.Parameters.AddWithValue("@id", idSpt)

        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            sda.SelectCommand = cmd
            sda.Fill(dt)


            If dt.Rows.Count > 0 Then
                Dim thPajak As Integer = CType(dt.Rows(0).Item("ThnPjk"), Integer)
                Dim revSpt As Integer = CType(dt.Rows(0).Item("RevNo"), Integer)
                dt = New DataTable
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT MAX(RevNo) AS maxrevno FROM TbHeaderSpt WHERE ThnPjk = @th AND FgDelete = 0 GROUP BY ThnPjk"
                cmd.Parameters.AddWithValue("@th", thPajak)
                sda.SelectCommand = cmd
                sda.Fill(dt)

                If dt.Rows(0).Item(0) > revSpt Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function IsSptExists(idSpt As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
        cmd.Parameters.AddWithValue("@id", idSpt)

        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            sda.SelectCommand = cmd
            sda.Fill(dt)

            If dt.Rows(0).Item(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function IsSptExists(th As Integer, rev As Integer) As Object
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt WHERE ThnPjk = @th AND RevNo = @rev AND FgDelete = 0"
        cmd.Parameters.AddWithValue("@th", th)
        cmd.Parameters.AddWithValue("@rev", rev)

        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            sda.SelectCommand = cmd
            sda.Fill(dt)

            If dt.Rows(0).Item(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Sub CreateSpt(jnsSpt As String, th As Integer, rev As Integer)
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "INSERT INTO TbHeaderSpt (ThnPjk, RevNo, JnsSpt, FgCsv, FgDelete) VALUES (@th, @rev, @jnsSpt, 0, 0)"
            cmd.Parameters.AddWithValue("@th", th)
            cmd.Parameters.AddWithValue("@rev", rev)
            cmd.Parameters.AddWithValue("@jnsSpt", jnsSpt)
            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try
    End Sub

    Public Function UpdateCreateCsv(idspt As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "UPDATE TbHeaderSpt SET FgCsv = 1 WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", idspt)
            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    Public Function GetHeaderSpt(idSpt As String) As DataTemplate.HeaderSpt
        Dim hd As New DataTemplate.HeaderSpt
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
            cmd.Parameters.AddWithValue("@id", idSpt)
            sda.SelectCommand = cmd
            sda.Fill(dt)

            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    hd.Id = CType(.Item("idSpt"), String)
                    hd.ThnPjk = CType(.Item("ThnPjk"), Integer)
                    hd.RevNo = CType(.Item("RevNo"), Integer)
                    hd.JnsSpt = CType(.Item("JnsSpt"), Integer)
                    hd.FgCsv = CType(.Item("FgCsv"), Integer)
                End With
            End If
            Return hd
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetHeaderSpt(th As Integer, rev As Integer) As DataTemplate.HeaderSpt
        Dim hd As New DataTemplate.HeaderSpt
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv FROM TbHeaderSpt WHERE ThnPjk = @th AND RevNo = @rev AND FgDelete = 0"
            cmd.Parameters.AddWithValue("@th", th)
            cmd.Parameters.AddWithValue("@rev", rev)
            sda.SelectCommand = cmd
            sda.Fill(dt)

            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    hd.Id = CType(.Item("idSpt"), String)
                    hd.ThnPjk = CType(.Item("ThnPjk"), Integer)
                    hd.RevNo = CType(.Item("RevNo"), Integer)
                    hd.JnsSpt = CType(.Item("JnsSpt"), Integer)
                    hd.FgCsv = CType(.Item("FgCsv"), Integer)
                End With
            End If
            Return hd
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfHeaderSpt() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv FROM TbHeaderSpt WHERE FgDelete = 0 ORDER BY ThnPjk, RevNo"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfHeaderSptWithInduk() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT dh.idSpt, ThnPjk, RevNo, JnsSpt, FgCsv FROM TbHeaderSpt dh, TbIndukSpt id WHERE FgDelete = 0 AND dh.idspt = id.idspt ORDER BY ThnPjk, RevNo"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfCetakan() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT * FROM " & _
                              "( " & _
                              "SELECT dh.idSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, ls.idLamp, ls.IdFormulir, rf.NamaFormulir " & _
                              "FROM TbLampiranSpt ls, TbHeaderSpt dh, TbRefFormulir rf " & _
                              "WHERE dh.FgDelete = 0 AND dh.IdSpt = ls.IdSpt AND ls.IdFormulir = rf.Id " & _
                              "UNION " & _
                              "SELECT dh.IdSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, '0' AS idLamp, '0' AS IdFormulir, 'Induk' AS NamaFormulir " & _
                              "FROM TbIndukSpt id, TbHeaderSpt dh WHERE dh.FgDelete = 0 AND dh.IdSpt = id.IdSpt " & _
                              ") ORDER BY ThnPjk, RevNo, NamaFormulir"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfCetakanWithoutLampiran() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT * FROM " & _
                              "( " & _
                              "SELECT dh.IdSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, '0' AS idLamp, '0' AS IdFormulir, 'Induk' AS NamaFormulir " & _
                              "FROM TbIndukSpt id, TbHeaderSpt dh WHERE dh.FgDelete = 0 AND dh.IdSpt = id.IdSpt " & _
                              ") ORDER BY ThnPjk, RevNo, NamaFormulir"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function HapusHeader(id As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "UPDATE TbHeaderSpt SET FgDelete = 1 WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", id)
            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function
End Class
