Imports DataTemplate
Imports System.Data.OleDb

Partial Public Class HeaderSpt
    Inherits MsAccess

    ''' <summary>
    ''' True when at least one header for this tax year and revision has FgDelete 0; rows with any
    ''' other FgDelete value are not counted.
    ''' </summary>
    Public Function IsSptExists(th As Integer, rev As Integer) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt WHERE ThnPjk = @th AND RevNo = @rev AND FgDelete = 0"
        ' OleDb binds parameters by position, not by name, so they must be added in the order @th,
        ' @rev appear in the SQL.
        cmd.Parameters.AddWithValue("@th", th)
        cmd.Parameters.AddWithValue("@rev", rev)

        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            sda.SelectCommand = cmd
            sda.Fill(dt)

            ' COUNT always yields exactly one row, even with no match, so Rows(0) is always
            ' present.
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

    ''' <summary>
    ''' Inserts a header without checking for an existing one; IsSptExists answers that for the same
    ''' year and revision.
    ''' </summary>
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

    ''' <summary>
    ''' With no matching undeleted header it returns a new, unfilled HeaderSpt; with several matches
    ''' only the first row is read.
    ''' </summary>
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
                    ' The numeric idSpt is kept as text in Id.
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
End Class
