' Keeps one row of eleven values, A1–A11, per SPT in TbLampiranKkp, using the inherited koneksi
' connection. IsLampiranKkpExist and GetLampiranKkp only see rows whose SPT header has FgDelete =
' 0. SimpanLampiranKkp inserts a row while EditLampiranKkp overwrites by IdSpt, so the existence
' check shows which of the two applies. CopyDataKkp and HapusAllLampiran work by IdSpt alone,
' without consulting the header table.
Imports DataTemplate
Imports System.Data.OleDb

Public Class LampiranKkp
    Inherits MsAccess

    Sub New(filePath As String)
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' COUNT returns one row even when nothing matches, so Rows(0) always exists. True means at
    ''' least one KKP row exists for a live SPT.
    ''' </summary>
    Public Function IsLampiranKkpExist(idSpt As String) As Boolean
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt hd, TbLampiranKkp lp " +
                              "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt"
            cmd.Parameters.AddWithValue("@id", idSpt)
            da.SelectCommand = cmd
            da.Fill(dt)

            If dt.Rows(0).Item(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Fills a DataTemplate.LampiranKkp from the first matching row; with no row, the object is
    ''' returned as constructed.
    ''' </summary>
    Public Function GetLampiranKkp(idSpt As String) As DataTemplate.LampiranKkp
        Dim d As New DataTemplate.LampiranKkp
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11 " +
                              "FROM TbHeaderSpt hd, TbLampiranKkp lp " +
                              "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt"
            cmd.Parameters.AddWithValue("@id", idSpt)
            da.SelectCommand = cmd
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    ' Index i maps to the column named "A" & i, so i = 1 reads A1 into setData(1)
                    ' and i = 11 reads A11.
                    For i As Integer = 1 To 11
                        d.setData(i) = .Item("A" & i)
                    Next
                End With
            End If
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try

        Return d
    End Function

    ''' <summary>
    ''' Always inserts a new row for idSpt, writing Attribute1–Attribute11 to A1–A11 in order;
    ''' EditLampiranKkp is the path for changing an existing row.
    ''' </summary>
    Public Sub SimpanLampiranKkp(f As DataTemplate.LampiranKkp, idSpt As String)
        Dim cmd As New OleDbCommand

        Try
            'Insert
            cmd.Connection = Me.koneksi
            cmd.CommandText = "INSERT INTO TbLampiranKkp (IdSpt, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11) " +
                              "VALUES (@idSpt, @A1, @A2, @A3, @A4, @A5, @A6, @A7, @A8, @A9, @A10, @A11)"
            ' Binding is positional, so @idSpt is added first because IdSpt is the first
            ' placeholder in VALUES.
            cmd.Parameters.AddWithValue("@idSpt", idSpt)
            cmd.Parameters.AddWithValue("@A1", f.Attribute1)
            cmd.Parameters.AddWithValue("@A2", f.Attribute2)
            cmd.Parameters.AddWithValue("@A3", f.Attribute3)
            cmd.Parameters.AddWithValue("@A4", f.Attribute4)
            cmd.Parameters.AddWithValue("@A5", f.Attribute5)
            cmd.Parameters.AddWithValue("@A6", f.Attribute6)
            cmd.Parameters.AddWithValue("@A7", f.Attribute7)
            cmd.Parameters.AddWithValue("@A8", f.Attribute8)
            cmd.Parameters.AddWithValue("@A9", f.Attribute9)
            cmd.Parameters.AddWithValue("@A10", f.Attribute10)
            cmd.Parameters.AddWithValue("@A11", f.Attribute11)
            cmd.ExecuteNonQuery()

        Finally
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites A1–A11 of every row with this IdSpt. If no row exists, it changes nothing and
    ''' raises no error.
    ''' </summary>
    Public Sub EditLampiranKkp(f As DataTemplate.LampiranKkp, idSpt As String)
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "UPDATE TbLampiranKkp SET A1 = @A1, A2 = @A2, A3 = @A3, A4 = @A4, A5 = @A5, " +
                              "A6 = @A6, A7 = @A7, A8 = @A8, A9 = @A9, A10 = @A10, A11 = @A11 WHERE IdSpt= @id"
            cmd.Parameters.AddWithValue("@A1", f.Attribute1)
            cmd.Parameters.AddWithValue("@A2", f.Attribute2)
            cmd.Parameters.AddWithValue("@A3", f.Attribute3)
            cmd.Parameters.AddWithValue("@A4", f.Attribute4)
            cmd.Parameters.AddWithValue("@A5", f.Attribute5)
            cmd.Parameters.AddWithValue("@A6", f.Attribute6)
            cmd.Parameters.AddWithValue("@A7", f.Attribute7)
            cmd.Parameters.AddWithValue("@A8", f.Attribute8)
            cmd.Parameters.AddWithValue("@A9", f.Attribute9)
            cmd.Parameters.AddWithValue("@A10", f.Attribute10)
            cmd.Parameters.AddWithValue("@A11", f.Attribute11)
            ' Added last to match the WHERE placeholder, since OleDb binds by position.
            cmd.Parameters.AddWithValue("@id", idSpt)
            cmd.ExecuteNonQuery()

        Finally
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the KKP rows of SPT idSource to SPT idTujuan and returns the inserted count, which is
    ''' 0 when the source has none.
    ''' </summary>
    Public Function CopyDataKkp(idTujuan As String, idSource As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "INSERT INTO TbLampiranKkp (IdSpt, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11)" +
                              " SELECT @idTujuan, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11" +
                              " FROM TbLampiranKkp WHERE IdSpt = @idSpt"
            cmd.Parameters.AddWithValue("@idTujuan", idTujuan)
            cmd.Parameters.AddWithValue("@idSpt", idSource)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes all KKP rows of one SPT id and returns how many were removed.
    ''' </summary>
    Public Function HapusAllLampiran(id As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "DELETE FROM TbLampiranKkp WHERE IdSpt = @id"
            cmd.Parameters.AddWithValue("@id", id)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try

    End Function

End Class
