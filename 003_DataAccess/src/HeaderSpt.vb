' Reads and writes SPT header rows in TbHeaderSpt through the inherited connection koneksi.
' Deletion is soft: HapusHeader sets FgDelete to 1, and every SELECT here filters on FgDelete = 0,
' so removed headers disappear from lookups, existence checks and lists. Each method creates its
' own command, adapter and table and disposes them in Finally, so calls share no command state.
' Reads go through OleDbDataAdapter.Fill, which opens a closed connection by itself. CreateSpt,
' UpdateCreateCsv and HapusHeader use ExecuteNonQuery instead, so they need the connection to be
' open already.
Imports System.Data.OleDb

Partial Public Class HeaderSpt : Inherits MsAccess
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="filePath">Alamat ke lokasi database</param>
    Public Sub New(ByVal filePath As String)
        ' Only hands the path to the base class; no connection is opened here.
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' Apakah SPT sudah memiliki versi terakhir
    ''' </summary>
    Public Function IsLastSpt(ByVal idSpt As String) As Boolean
        ' Tells whether this header's RevNo is the highest among the live headers with the same
        ' ThnPjk. The comparison groups only by ThnPjk, not by JnsSpt or the MsBk/ThBk period.
        ' Example: the header has ThnPjk 2020 and RevNo 1, and another live 2020 header has RevNo
        ' 2; then 2 > 1 gives False. If RevNo 1 is the highest, the result is True.
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT * FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
        cmd.Parameters.AddWithValue("@id", idSpt)
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                Dim tahun As Integer = dt.Rows(0)("ThnPjk")
                Dim revNo As Integer = dt.Rows(0)("RevNo")

                ' A fresh table is needed because Fill would otherwise append the MAX result to
                ' the first query's columns and rows, and Rows(0)(0) would still point at the old
                ' data.
                dt = New DataTable
                ' Clearing matters because OLE DB binds parameters by position, so a leftover @id
                ' value would be bound in place of @th.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT MAX(RevNo) AS maxrevno FROM TbHeaderSpt WHERE ThnPjk = @th AND FgDelete = 0 GROUP BY ThnPjk"
                cmd.Parameters.AddWithValue("@th", tahun)
                da.SelectCommand = cmd
                da.Fill(dt)

                ' The GROUP BY always returns one row here, because the header just read is itself
                ' a live row with this ThnPjk.
                If dt.Rows(0)(0) > revNo Then
                    Return False
                Else
                    Return True
                End If
            End If
            ' An IdSpt that is unknown or soft-deleted counts as the last version.
            Return True

        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Apakah SPT telah terdapat pada database
    ''' </summary>
    ''' <param name="idSpt">ID SPT</param>
    Public Function IsSptExists(ByVal idSpt As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        ' COUNT(1) always returns exactly one row, so reading Rows(0) is valid even when nothing
        ' matches.
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
        cmd.Parameters.AddWithValue("@id", idSpt)
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows(0)(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Does the same check as the overload above, but by the full set of values that CreateSpt
    ''' writes rather than by IdSpt.
    ''' </summary>
    Public Function IsSptExists(ByVal jnsSpt As String, ByVal th As Integer, ByVal rev As Integer, ByVal ms1 As Integer, ByVal th1 As Integer, ByVal ms2 As Integer, ByVal th2 As Integer) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt WHERE JnsSpt = @jnsSpt AND ThnPjk = @th AND RevNo = @rev AND FgDelete = 0 AND MsBk1 = ms1 AND ThBk1 = th1 AND MsBk2 = ms2 AND ThBk2 = th2"
        ' OLE DB parameters bind by position, so these Add calls must follow the order in which
        ' the values appear in the SQL text.
        cmd.Parameters.AddWithValue("@jnsSpt", jnsSpt)
        cmd.Parameters.AddWithValue("@th", th)
        cmd.Parameters.AddWithValue("@rev", rev)
        cmd.Parameters.AddWithValue("@msBk1", ms1)
        cmd.Parameters.AddWithValue("@thBk1", th1)
        cmd.Parameters.AddWithValue("@msBk2", ms2)
        cmd.Parameters.AddWithValue("@thBk2", th2)
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows(0)(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Inserts a live header with FgCsv and FgDelete both set to 0, and IdSpt is not among the
    ''' written columns. No duplicate check is made here; the matching IsSptExists overload takes
    ''' the same arguments. Parameters are added in VALUES order because OLE DB binds them by
    ''' position.
    ''' </summary>
    Public Sub CreateSpt(ByVal jnsSpt As String, ByVal th As Integer, ByVal rev As Integer, ByVal ms1 As Integer, ByVal th1 As Integer, ByVal ms2 As Integer, ByVal th2 As Integer)
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "INSERT INTO TbHeaderSpt (ThnPjk, RevNo, JnsSpt, FgCsv, FgDelete, MsBk1, ThBk1, MsBk2, ThBk2) VALUES (@th, @rev, @jnsSpt, 0, 0, @msBk1, @thBk1, @msBk2, @thBk2)"
            cmd.Parameters.AddWithValue("@th", th)
            cmd.Parameters.AddWithValue("@rev", rev)
            cmd.Parameters.AddWithValue("@jnsSpt", jnsSpt)
            cmd.Parameters.AddWithValue("@msBk1", ms1)
            cmd.Parameters.AddWithValue("@thBk1", th1)
            cmd.Parameters.AddWithValue("@msBk2", ms2)
            cmd.Parameters.AddWithValue("@thBk2", th2)
            cmd.ExecuteNonQuery()
        Finally
            Call cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sets FgCsv to 1 and returns the number of rows changed, which is 0 for an unknown IdSpt.
    ''' Unlike the SELECTs, it also updates soft-deleted rows.
    ''' </summary>
    Public Function UpdateCreateCsv(ByVal idspt As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "UPDATE TbHeaderSpt SET FgCsv = 1 WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", idspt)
            Return cmd.ExecuteNonQuery
        Finally
            Call cmd.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Returns a HeaderSpt with Id Nothing and all numbers 0 when no live row matches, so callers
    ''' should test Id rather than the result itself. A DBNull in any Integer column makes the
    ''' assignments below throw.
    ''' </summary>
    Public Function GetHeaderSpt(ByVal idSpt As String) As DataTemplate.HeaderSpt
        Dim head As New DataTemplate.HeaderSpt
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv, MsBk1, ThBk1, MsBk2, ThBk2 FROM TbHeaderSpt WHERE IdSpt = @id AND FgDelete = 0"
            cmd.Parameters.AddWithValue("@id", idSpt)
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                ' Only the first row is read; if several live rows share this IdSpt, the others
                ' are ignored.
                With dt.Rows(0)
                    head.Id = .Item("idSpt")
                    head.ThnPjk = .Item("ThnPjk")
                    head.RevNo = .Item("RevNo")
                    head.JnsSpt = .Item("JnsSpt")
                    head.FgCsv = .Item("FgCsv")
                    head.MsBk1 = .Item("MsBk1")
                    head.ThBk1 = .Item("ThBk1")
                    head.MsBk2 = .Item("MsBk2")
                    head.ThBk2 = .Item("ThBk2")
                End With
            End If
            Return head
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Looks up a header by the same key as the second IsSptExists overload. When nothing matches,
    ''' it returns an empty HeaderSpt, just as the IdSpt overload does.
    ''' </summary>
    Public Function GetHeaderSpt(ByVal jnsSpt As String, ByVal th As Integer, ByVal rev As Integer, ByVal ms1 As Integer, ByVal th1 As Integer, ByVal ms2 As Integer, ByVal th2 As Integer) As DataTemplate.HeaderSpt
        Dim head As New DataTemplate.HeaderSpt
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv, MsBk1, ThBk1, MsBk2, ThBk2 FROM TbHeaderSpt WHERE JnsSpt = @jnsSpt AND ThnPjk = @th AND RevNo = @rev AND FgDelete = 0 AND MsBk1 = ms1 AND ThBk1 = th1 AND MsBk2 = ms2 AND ThBk2 = th2"
            cmd.Parameters.AddWithValue("@jnsSpt", jnsSpt)
            cmd.Parameters.AddWithValue("@th", th)
            cmd.Parameters.AddWithValue("@rev", rev)
            cmd.Parameters.AddWithValue("@msBk1", ms1)
            cmd.Parameters.AddWithValue("@thBk1", th1)
            cmd.Parameters.AddWithValue("@msBk2", ms2)
            cmd.Parameters.AddWithValue("@thBk2", th2)
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    head.Id = .Item("idSpt")
                    head.ThnPjk = .Item("ThnPjk")
                    head.RevNo = .Item("RevNo")
                    head.JnsSpt = .Item("JnsSpt")
                    head.FgCsv = .Item("FgCsv")
                    head.MsBk1 = .Item("MsBk1")
                    head.ThBk1 = .Item("ThBk1")
                    head.MsBk2 = .Item("MsBk2")
                    head.ThBk2 = .Item("ThBk2")
                End With
            End If
            Return head
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists every live header, ordered by ThnPjk and then RevNo, with the same columns that
    ''' GetHeaderSpt reads.
    ''' </summary>
    Public Function GetListOfHeaderSpt() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT idSpt, ThnPjk, RevNo, JnsSpt, FgCsv, MsBk1, ThBk1, MsBk2, ThBk2 FROM TbHeaderSpt WHERE FgDelete = 0 ORDER BY ThnPjk, RevNo"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Uses an inner join, so only headers that have a TbIndukSpt row appear. A header with several
    ''' TbIndukSpt rows appears once for each of them.
    ''' </summary>
    Public Function GetListOfHeaderSptWithInduk() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT dh.idSpt, ThnPjk, RevNo, JnsSpt, FgCsv, MsBk1, ThBk1, MsBk2, ThBk2 FROM TbHeaderSpt dh, TbIndukSpt id WHERE FgDelete = 0 AND dh.idspt = id.idspt ORDER BY ThnPjk, RevNo"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Builds one list of printable items. It has one row for each lampiran joined to its
    ''' TbRefFormulir name, plus one 'Induk' row per header that has a TbIndukSpt row, with idLamp
    ''' and IdFormulir set to '0'. UNION drops rows that are exact duplicates. Example: a header
    ''' with two lampiran and an induk gives three rows, sorted by NamaFormulir within that header's
    ''' ThnPjk and RevNo.
    ''' </summary>
    Public Function GetListOfCetakan() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = _
                "SELECT * FROM ( " & _
                "SELECT dh.idSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, ls.idLamp, ls.IdFormulir, rf.NamaFormulir " & _
                "FROM TbLampiranSpt ls, TbHeaderSpt dh, TbRefFormulir rf " & _
                "WHERE dh.FgDelete = 0 AND dh.IdSpt = ls.IdSpt AND ls.IdFormulir = rf.Id " & _
                "UNION " & _
                "SELECT dh.IdSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, '0' AS idLamp, '0' AS IdFormulir, 'Induk' AS NamaFormulir " & _
                "FROM TbIndukSpt id, TbHeaderSpt dh WHERE dh.FgDelete = 0 AND dh.IdSpt = id.IdSpt " & _
                ") ORDER BY ThnPjk, RevNo, NamaFormulir"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns only the 'Induk' half of GetListOfCetakan, with the MsBk/ThBk period columns added.
    ''' The literal '0' columns keep the column shape of that list.
    ''' </summary>
    Public Function GetListOfCetakanWithoutLampiran() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            cmd.Connection = koneksi
            cmd.CommandText = _
                "SELECT * FROM ( " & _
                "SELECT dh.IdSpt, dh.ThnPjk, dh.RevNo, dh.JnsSpt, '0' AS idLamp, '0' AS IdFormulir, 'Induk' AS NamaFormulir, MsBk1, ThBk1, MsBk2, ThBk2 " & _
                "FROM TbIndukSpt id, TbHeaderSpt dh WHERE dh.FgDelete = 0 AND dh.IdSpt = id.IdSpt " & _
                ") ORDER BY ThnPjk, RevNo, NamaFormulir"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in TbHeaderSpt with FgDelete = 1, which hides it from every
    ''' SELECT in this class. Returns the number of rows updated.
    ''' </summary>
    Public Function HapusHeader(ByVal id As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "UPDATE TbHeaderSpt SET FgDelete = 1 WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", id)
            Return cmd.ExecuteNonQuery
        Finally
            Call cmd.Dispose()
        End Try
    End Function


End Class
