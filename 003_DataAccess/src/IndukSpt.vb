Imports DataTemplate
Imports System.Data.OleDb

''' <summary>
''' Reads and writes the main SPT record in TbIndukSpt over the inherited koneksi connection: one
''' row per IdSpt, holding columns A1 to A75 plus the Fg_Pph flag. Every method that touches the
''' columns builds its SQL and parameters in a 1 to 75 loop, so the table, the SQL text and the
''' DataTemplate.IndukSpt indexes must all agree on that width. IsIndukExist checks for a row by
''' joining to TbHeaderSpt. GetInduk loads a row into a DataTemplate.IndukSpt, and the other methods
''' insert, update, copy or delete rows. Commands are disposed in Finally blocks, but the connection
''' is left to the base class.
''' </summary>
Public Class IndukSpt
    Inherits MsAccess

#Region "Constructor"
    Sub New(filePath As String)
        MyBase.New(filePath)
    End Sub
#End Region

    Public Function IsIndukExist(idSpt As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        ' A row counts only when a TbHeaderSpt row with FgDelete = 0 and a matching TbIndukSpt row
        ' both exist. COUNT always yields exactly one row, so Rows(0) below is safe to read.
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt dh, TbIndukSpt id WHERE dh.IdSpt = @id AND FgDelete = 0 AND dh.idSpt = id.idSpt"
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

    Public Function GetInduk(idSpt) As DataTemplate.IndukSpt
        Dim induk As New DataTemplate.IndukSpt
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi

            ' Result columns come back in a fixed order: index 0 is IdSpt, 1 to 75 are A1 to A75,
            ' and 76 is Fg_Pph. The indexes used below depend on this order.
            cmd.CommandText = "SELECT IdSpt"
            For i As Integer = 1 To 75
                cmd.CommandText += ", A" & i
            Next
            cmd.CommandText += ", Fg_Pph FROM TbIndukSpt WHERE IdSpt = @id"

            cmd.Parameters.AddWithValue("@id", idSpt)
            sda.SelectCommand = cmd
            sda.Fill(dt)

            ' If no row matches, the method returns a freshly constructed IndukSpt with whatever
            ' defaults that class sets.
            If dt.Rows.Count > 0 Then
                For i As Integer = 1 To 75
                    induk.setData(i) = dt.Rows(0)(i)
                Next
                ' A null Fg_Pph is read as "0".
                If IsDBNull(dt.Rows(0)(76)) Then
                    induk.FgPph = "0"
                Else
                    induk.FgPph = CType(dt.Rows(0)(76), Char)
                End If
            End If


            Return induk
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Sub SimpanInduk(idSpt As String, f As DataTemplate.IndukSpt)
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "INSERT INTO TbIndukSpt (IdSpt"
            For i As Integer = 1 To 75
                cmd.CommandText += ", A" & i
            Next
            cmd.CommandText += ", Fg_Pph) VALUES (@id"
            For i As Integer = 1 To 75
                cmd.CommandText += ", @a" & i
            Next
            cmd.CommandText += ", @fg)"

            ' OleDb binds parameters by position, not by name, so they are added in the same order
            ' as the placeholders: @id, @a1 to @a75, then @fg.
            cmd.Parameters.AddWithValue("@id", idSpt)
            For i As Integer = 1 To 75
                cmd.Parameters.AddWithValue("@a" & i, f.Data(i))
            Next
            cmd.Parameters.AddWithValue("@fg", f.FgPph)

            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try
    End Sub

    Public Function EditInduk(idSpt As String, f As DataTemplate.IndukSpt) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "UPDATE TbIndukSpt SET A1 = @a1"
            For i As Integer = 2 To 75
                cmd.CommandText += ", A" & i & " = @a" & i
            Next
            cmd.CommandText += ", Fg_Pph = @fg WHERE IdSpt = @id"

            ' The parameter order follows the SQL, SET values first and the WHERE value @id last.
            ' Moving @id earlier would bind values to the wrong columns.
            For i As Integer = 1 To 75
                cmd.Parameters.AddWithValue("@a" & i, f.Data(i))
            Next
            cmd.Parameters.AddWithValue("@fg", f.FgPph)
            cmd.Parameters.AddWithValue("@id", idSpt)

            ' Returns the number of rows updated; 0 means no row has that IdSpt.
            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    Public Function CopyDataInduk(idTujuan As String, idSource As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            cmd.CommandText = "INSERT INTO TbIndukSpt (IdSpt"
            For i As Integer = 1 To 75
                cmd.CommandText += ", A" & i
            Next
            ' Copies the source row's values under the target id in one INSERT…SELECT. It returns
            ' 0 when idSource has no row. The @tujuan parameter comes before @id to match its
            ' position in the SQL.
            cmd.CommandText += ", Fg_Pph) SELECT @tujuan"
            For i As Integer = 1 To 75
                cmd.CommandText += ", A" & i
            Next
            cmd.CommandText += ", Fg_Pph FROM TbIndukSpt WHERE IdSpt = @id"

            cmd.Parameters.AddWithValue("@tujuan", idTujuan)
            cmd.Parameters.AddWithValue("@id", idSource)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    Public Function HapusInduk(id As String) As Integer
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = koneksi
            ' Only the TbIndukSpt row is removed; TbHeaderSpt is not touched.
            cmd.CommandText = "DELETE FROM TbIndukSpt WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", id)
            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

End Class
