Imports System.Data.OleDb
Imports DataTemplate
Imports System.Data


''' <summary>
''' Reads and writes TbLampiranSpt on the koneksi connection inherited from MsAccess. The reads and
''' existence checks join TbHeaderSpt and accept only headers with FgDelete = 0. The copy and delete
''' work on TbLampiranSpt alone and ignore that flag. Every value goes in through OleDb parameters,
''' which bind by position, so each AddWithValue sequence has to follow the order of the
''' placeholders in its SQL.
''' </summary>
Public Class LampiranSpt
    Inherits MsAccess
    Public Sub New(ByVal filePath As String)
        MyBase.New(filePath)
    End Sub
    ''' <summary>
    ''' Returns True when at least one attachment row of form idForm belongs to header idSpt with
    ''' FgDelete = 0. With no such header, a deleted header or no row for that form, the count is 0
    ''' and the result is False.
    ''' </summary>
    Public Function IsLampiranExist(ByVal idSpt As Integer, ByVal idForm As Integer) As Boolean
        Dim sqlcomm As New OleDbCommand
        sqlcomm.Connection = koneksi
        ' The comma join with hd.IdSpt = lp.IdSpt acts as an inner join, so only attachment rows
        ' that have a matching header are counted.
        sqlcomm.CommandText = "SELECT COUNT(1) " & _
                              "FROM TbHeaderSpt hd, TbLampiranSpt lp " & _
                              "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt AND IdFormulir = @idForm"
        ' These are added in the same order as @id and @idForm appear in the SQL, because the
        ' names are not used to match.
        sqlcomm.Parameters.AddWithValue("@id", idSpt)
        sqlcomm.Parameters.AddWithValue("@idForm", idForm)

        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            da.SelectCommand = sqlcomm
            da.Fill(dt)

            ' COUNT always yields exactly one row, so Rows(0) exists even when nothing matches;
            ' the Object cell is compared with 0 by late binding.
            If dt.Rows(0)(0) > 0 Then
                Return True
            Else
                Return False
            End If

        Finally
            ' This runs whether the query succeeds or throws; koneksi is left as it is for later
            ' calls.
            dt.Dispose()
            da.Dispose()
            sqlcomm.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Runs the same test keyed by ThnPjk and RevNo instead of the header id. Every header with
    ''' that pair and FgDelete = 0 counts, so if two headers share th and rev, a form attached to
    ''' either gives True. Example: if th and rev match one such header that has form 3 attached,
    ''' idForm = 3 gives a count of 1 and True, while idForm = 4 gives 0 and False.
    ''' </summary>
    Public Function IsLampiranExist(ByVal th As Integer, _
                             ByVal rev As Integer, ByVal idForm As Integer) As Boolean
        Dim sqlcomm As New OleDbCommand
        sqlcomm.Connection = koneksi
        sqlcomm.CommandText = "SELECT COUNT(1) " & _
                              "FROM TbHeaderSpt hd, TbLampiranSpt lp " & _
                              "WHERE hd.ThnPjk = @th AND " & _
                              "hd.RevNo = @rev AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt AND IdFormulir = @idForm"
        ' The order @th, @rev, @idForm follows the placeholders in the WHERE clause.
        sqlcomm.Parameters.AddWithValue("@th", th)
        sqlcomm.Parameters.AddWithValue("@rev", rev)
        sqlcomm.Parameters.AddWithValue("@idForm", idForm)

        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Try
            da.SelectCommand = sqlcomm
            da.Fill(dt)

            If dt.Rows(0)(0) > 0 Then
                Return True
            Else
                Return False
            End If

        Finally
            dt.Dispose()
            da.Dispose()
            sqlcomm.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns every attachment row of one header with FgDelete = 0, across all forms, with IdLamp,
    ''' IdFormulir and A1 to A41 as columns; the caller tells forms apart by IdFormulir. An unknown
    ''' or deleted header gives a table with no rows.
    ''' </summary>
    Public Function GetLampiranSpt(ByVal IdSpt As String) As DataTable
        Dim oDT As New DataTable

        Dim sqlcomm As New OleDbCommand
        Dim da As New OleDbDataAdapter

        Try
            sqlcomm.Connection = koneksi
            sqlcomm.CommandText = "SELECT IdLamp, IdFormulir, " & _
                                  "A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, " & _
                                  "A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41 " & _
                                  "FROM TbHeaderSpt hd, TbLampiranSpt lp " & _
                                  "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt "
            sqlcomm.Parameters.AddWithValue("@id", IdSpt)
            da.SelectCommand = sqlcomm
            da.Fill(oDT)

            Return oDT
        Finally
            ' Dispose runs after Return has taken the table. DataTable.Dispose does not clear
            ' rows, so the caller can still read the data.
            oDT.Dispose()
            da.Dispose()
            sqlcomm.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Builds one attachment object for form idForm of the header with ThnPjk th and RevNo rev.
    ''' When nothing matches, the new object comes back untouched, with Id at -1 and every attribute
    ''' 0, so callers can tell a missing row from a stored one by Id.
    ''' </summary>
    Public Function GetLampiranSpt(ByVal th As Integer, ByVal rev As Integer, ByVal idForm As Integer) As DataTemplate.LampiranSpt
        Dim frm As New DataTemplate.LampiranSpt

        Dim sqlcomm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            sqlcomm.Connection = koneksi
            ' IdFormulir is not selected because the filter fixes it; the object's IdSpt,
            ' IdFormulir and NamaFormulir are not filled by this method.
            sqlcomm.CommandText = "SELECT IdLamp, " & _
                                  "A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, " & _
                                  "A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41 " & _
                                  "FROM TbHeaderSpt hd, TbLampiranSpt lp " & _
                                  "WHERE hd.ThnPjk = @th AND " & _
                                  "hd.RevNo = @rev AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt AND IdFormulir = @idForm"
            sqlcomm.Parameters.AddWithValue("@th", th)
            sqlcomm.Parameters.AddWithValue("@rev", rev)
            sqlcomm.Parameters.AddWithValue("@idForm", idForm)
            da.SelectCommand = sqlcomm
            da.Fill(dt)

            ' Only the first row is used. The SQL has no ORDER BY, so if two headers share th and
            ' rev, which one supplies the values is up to the database.
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    ' DataRow name lookup ignores case when names are otherwise unique, so
                    ' "idLamp" finds the IdLamp column.
                    frm.Id = .Item("idLamp")
                    ' Each pass builds the column name from the index, so i = 7 reads "A7", and
                    ' hands the index and cell value to setData from AttributeData. All 41 names
                    ' must be in the SELECT, or Item throws.
                    For i As Integer = 1 To 41
                        frm.setData(i) = .Item("A" & i)
                    Next
                End With
            End If

            Return frm
        Finally
            dt.Dispose()
            da.Dispose()
            sqlcomm.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same mapping as the year-and-revision overload, but picks the header by idSpt. With
    ''' no such header or no row for idForm, the object returns with Id -1 and zero attributes.
    ''' </summary>
    Public Function GetLampiranSpt(ByVal idSpt As String, ByVal idForm As Integer) As DataTemplate.LampiranSpt
        Dim frm As New DataTemplate.LampiranSpt

        Dim sqlcomm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            sqlcomm.Connection = koneksi
            sqlcomm.CommandText = "SELECT IdLamp, " & _
                                  "A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, " & _
                                  "A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41 " & _
                                  "FROM TbHeaderSpt hd, TbLampiranSpt lp " & _
                                  "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt AND IdFormulir = @idForm"
            sqlcomm.Parameters.AddWithValue("@id", idSpt)
            sqlcomm.Parameters.AddWithValue("@idForm", idForm)
            da.SelectCommand = sqlcomm
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    frm.Id = .Item("idLamp")
                    For i As Integer = 1 To 41
                        frm.setData(i) = .Item("A" & i)
                    Next
                End With
            End If

            Return frm
        Finally
            dt.Dispose()
            da.Dispose()
            sqlcomm.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts one attachment row from f's 41 attributes, under the header idSpt and form
    ''' idFormulir taken from the arguments; f.Id, f.IdSpt and f.IdFormulir are not read. No
    ''' existence check is made, so calling it twice for the same header and form stores two rows;
    ''' IsLampiranExist can be used to test first.
    ''' </summary>
    Public Sub SimpanLampiranSpt(ByVal f As DataTemplate.LampiranSpt, ByVal idSpt As String, ByVal idFormulir As String)
        Dim sqlcomm As New OleDbCommand

        Try
            sqlcomm.Connection = koneksi
            sqlcomm.CommandText = "INSERT INTO TbLampiranSpt " & _
                                  "(IdSpt, IdFormulir, " & _
                                  "A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, " & _
                                  "A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41) " & _
                                  "VALUES (@idSpt, @idFormulir, " & _
                                  "@A1, @A2, @A3, @A4, @A5, @A6, @A7, @A8, @A9, @A10, @A11, @A12, @A13, @A14, @A15, @A16, @A17, @A18, @A19, @A20, @A21, @A22, @A23, @A24, @A25, @A26, @A27, " & _
                                  "@A28, @A29, @A30, @A31, @A32, @A33, @A34, @A35, @A36, @A37, @A38, @A39, @A40, @A41)"
            ' The order idSpt, idFormulir, then A1 to A41 matches the column list and the VALUES
            ' list above; moving one shifts every later value into the wrong column.
            sqlcomm.Parameters.AddWithValue("@idSpt", idSpt)
            sqlcomm.Parameters.AddWithValue("@idFormulir", idFormulir)
            sqlcomm.Parameters.AddWithValue("@A1", f.Attribute1)
            sqlcomm.Parameters.AddWithValue("@A2", f.Attribute2)
            sqlcomm.Parameters.AddWithValue("@A3", f.Attribute3)
            sqlcomm.Parameters.AddWithValue("@A4", f.Attribute4)
            sqlcomm.Parameters.AddWithValue("@A5", f.Attribute5)
            sqlcomm.Parameters.AddWithValue("@A6", f.Attribute6)
            sqlcomm.Parameters.AddWithValue("@A7", f.Attribute7)
            sqlcomm.Parameters.AddWithValue("@A8", f.Attribute8)
            sqlcomm.Parameters.AddWithValue("@A9", f.Attribute9)
            sqlcomm.Parameters.AddWithValue("@A10", f.Attribute10)
            sqlcomm.Parameters.AddWithValue("@A11", f.Attribute11)
            sqlcomm.Parameters.AddWithValue("@A12", f.Attribute12)
            sqlcomm.Parameters.AddWithValue("@A13", f.Attribute13)
            sqlcomm.Parameters.AddWithValue("@A14", f.Attribute14)
            sqlcomm.Parameters.AddWithValue("@A15", f.Attribute15)
            sqlcomm.Parameters.AddWithValue("@A16", f.Attribute16)
            sqlcomm.Parameters.AddWithValue("@A17", f.Attribute17)
            sqlcomm.Parameters.AddWithValue("@A18", f.Attribute18)
            sqlcomm.Parameters.AddWithValue("@A19", f.Attribute19)
            sqlcomm.Parameters.AddWithValue("@A20", f.Attribute20)
            sqlcomm.Parameters.AddWithValue("@A21", f.Attribute21)
            sqlcomm.Parameters.AddWithValue("@A22", f.Attribute22)
            sqlcomm.Parameters.AddWithValue("@A23", f.Attribute23)
            sqlcomm.Parameters.AddWithValue("@A24", f.Attribute24)
            sqlcomm.Parameters.AddWithValue("@A25", f.Attribute25)
            sqlcomm.Parameters.AddWithValue("@A26", f.Attribute26)
            sqlcomm.Parameters.AddWithValue("@A27", f.Attribute27)
            sqlcomm.Parameters.AddWithValue("@A28", f.Attribute28)
            sqlcomm.Parameters.AddWithValue("@A29", f.Attribute29)
            sqlcomm.Parameters.AddWithValue("@A30", f.Attribute30)
            sqlcomm.Parameters.AddWithValue("@A31", f.Attribute31)
            sqlcomm.Parameters.AddWithValue("@A32", f.Attribute32)
            sqlcomm.Parameters.AddWithValue("@A33", f.Attribute33)
            sqlcomm.Parameters.AddWithValue("@A34", f.Attribute34)
            sqlcomm.Parameters.AddWithValue("@A35", f.Attribute35)
            sqlcomm.Parameters.AddWithValue("@A36", f.Attribute36)
            sqlcomm.Parameters.AddWithValue("@A37", f.Attribute37)
            sqlcomm.Parameters.AddWithValue("@A38", f.Attribute38)
            sqlcomm.Parameters.AddWithValue("@A39", f.Attribute39)
            sqlcomm.Parameters.AddWithValue("@A40", f.Attribute40)
            sqlcomm.Parameters.AddWithValue("@A41", f.Attribute41)
            ' Unlike DataAdapter.Fill, which opens a closed connection itself, ExecuteNonQuery
            ' requires koneksi to be open already.
            sqlcomm.ExecuteNonQuery()
        Finally

            sqlcomm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites A1 to A41 of the row whose IdLamp equals f.Id, leaving IdSpt and IdFormulir as
    ''' stored. An object that GetLampiranSpt returned for no match still has Id -1, so no row
    ''' changes, and because this is a Sub the caller gets no count that would show it.
    ''' </summary>
    Public Sub EditLampiranSpt(ByVal f As DataTemplate.LampiranSpt)
        Dim sqlcomm As New OleDbCommand

        Try
            sqlcomm.Connection = koneksi
            sqlcomm.CommandText = "UPDATE TbLampiranSpt SET " & _
                                  "A1 = @A1, A2 = @A2, A3 = @A3, A4 = @A4, A5 = @A5, A6 = @A6, A7 = @A7, A8 = @A8, A9 = @A9, A10 = @A10, A11 = @A11, A12 = @A12, A13 = @A13, " & _
                                  "A14 = @A14, A15 = @A15, A16 = @A16, A17 = @A17, A18 = @A18, A19 = @A19, A20 = @A20, A21 = @A21, A22 = @A22, A23 = @A23, A24 = @A24, A25 = @A25, " & _
                                  "A26 = @A26, A27 = @A27, A28 = @A28, A29 = @A29, A30 = @A30, A31 = @A31, A32 = @A32, A33 = @A33, A34 = @A34, A35 = @A35, A36 = @A36, A37 = @A37, " & _
                                  "A38 = @A38, A39 = @A39, A40 = @A40, A41 = @A41 " & _
                                  "WHERE IdLamp = @id"
            sqlcomm.Parameters.AddWithValue("@A1", f.Attribute1)
            sqlcomm.Parameters.AddWithValue("@A2", f.Attribute2)
            sqlcomm.Parameters.AddWithValue("@A3", f.Attribute3)
            sqlcomm.Parameters.AddWithValue("@A4", f.Attribute4)
            sqlcomm.Parameters.AddWithValue("@A5", f.Attribute5)
            sqlcomm.Parameters.AddWithValue("@A6", f.Attribute6)
            sqlcomm.Parameters.AddWithValue("@A7", f.Attribute7)
            sqlcomm.Parameters.AddWithValue("@A8", f.Attribute8)
            sqlcomm.Parameters.AddWithValue("@A9", f.Attribute9)
            sqlcomm.Parameters.AddWithValue("@A10", f.Attribute10)
            sqlcomm.Parameters.AddWithValue("@A11", f.Attribute11)
            sqlcomm.Parameters.AddWithValue("@A12", f.Attribute12)
            sqlcomm.Parameters.AddWithValue("@A13", f.Attribute13)
            sqlcomm.Parameters.AddWithValue("@A14", f.Attribute14)
            sqlcomm.Parameters.AddWithValue("@A15", f.Attribute15)
            sqlcomm.Parameters.AddWithValue("@A16", f.Attribute16)
            sqlcomm.Parameters.AddWithValue("@A17", f.Attribute17)
            sqlcomm.Parameters.AddWithValue("@A18", f.Attribute18)
            sqlcomm.Parameters.AddWithValue("@A19", f.Attribute19)
            sqlcomm.Parameters.AddWithValue("@A20", f.Attribute20)
            sqlcomm.Parameters.AddWithValue("@A21", f.Attribute21)
            sqlcomm.Parameters.AddWithValue("@A22", f.Attribute22)
            sqlcomm.Parameters.AddWithValue("@A23", f.Attribute23)
            sqlcomm.Parameters.AddWithValue("@A24", f.Attribute24)
            sqlcomm.Parameters.AddWithValue("@A25", f.Attribute25)
            sqlcomm.Parameters.AddWithValue("@A26", f.Attribute26)
            sqlcomm.Parameters.AddWithValue("@A27", f.Attribute27)
            sqlcomm.Parameters.AddWithValue("@A28", f.Attribute28)
            sqlcomm.Parameters.AddWithValue("@A29", f.Attribute29)
            sqlcomm.Parameters.AddWithValue("@A30", f.Attribute30)
            sqlcomm.Parameters.AddWithValue("@A31", f.Attribute31)
            sqlcomm.Parameters.AddWithValue("@A32", f.Attribute32)
            sqlcomm.Parameters.AddWithValue("@A33", f.Attribute33)
            sqlcomm.Parameters.AddWithValue("@A34", f.Attribute34)
            sqlcomm.Parameters.AddWithValue("@A35", f.Attribute35)
            sqlcomm.Parameters.AddWithValue("@A36", f.Attribute36)
            sqlcomm.Parameters.AddWithValue("@A37", f.Attribute37)
            sqlcomm.Parameters.AddWithValue("@A38", f.Attribute38)
            sqlcomm.Parameters.AddWithValue("@A39", f.Attribute39)
            sqlcomm.Parameters.AddWithValue("@A40", f.Attribute40)
            sqlcomm.Parameters.AddWithValue("@A41", f.Attribute41)
            ' @id is the last placeholder in the SQL, after the 41 SET values, so it must be added
            ' last.
            sqlcomm.Parameters.AddWithValue("@id", f.Id)
            sqlcomm.ExecuteNonQuery()
        Finally

            sqlcomm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies every attachment row of header idSource to header idTujuan in one INSERT ... SELECT
    ''' and returns the number of rows copied, 0 when the source has none. Neither header's FgDelete
    ''' is checked, and rows already under idTujuan stay, so running it twice leaves each form there
    ''' twice.
    ''' </summary>
    Public Function CopyDataLampiran(ByVal idTujuan As String, ByVal idSource As String) As Integer

        Dim sqlcomm As New OleDbCommand
        Try

            sqlcomm.Connection = koneksi

            ' The two loops must emit the same A1 to A41 list so the inserted and selected columns
            ' pair up. The finished text is INSERT INTO TbLampiranSpt (IdSpt, IdFormulir, A1, ...,
            ' A41) SELECT @idTujuan, IdFormulir, A1, ..., A41 FROM TbLampiranSpt WHERE IdSpt =
            ' @id.
            sqlcomm.CommandText = "INSERT INTO TbLampiranSpt (IdSpt, IdFormulir"
            For i As Integer = 1 To 41
                sqlcomm.CommandText &= ", A" & i
            Next
            ' The target id is a constant in the SELECT list, so each copied row gets idTujuan
            ' while its IdFormulir and values come from the source row.
            sqlcomm.CommandText &= ") SELECT @idTujuan, IdFormulir"
            For i As Integer = 1 To 41
                sqlcomm.CommandText &= ", A" & i
            Next
            sqlcomm.CommandText &= " FROM TbLampiranSpt WHERE IdSpt = @id"

            ' @idTujuan comes before @id in the text, so it is added first.
            sqlcomm.Parameters.AddWithValue("@idTujuan", idTujuan)
            sqlcomm.Parameters.AddWithValue("@id", idSource)
            Return sqlcomm.ExecuteNonQuery()
        Finally
            sqlcomm.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes every attachment row of header id, whatever the form, and returns how many were
    ''' removed, 0 if none. The header row in TbHeaderSpt is not touched.
    ''' </summary>
    Public Function HapusAllLampiran(ByVal id As String) As Integer
        Dim sqlcomm As New OleDbCommand
        Try
            sqlcomm.Connection = koneksi
            sqlcomm.CommandText = "DELETE FROM TbLampiranSpt WHERE IdSpt = @id"
            sqlcomm.Parameters.AddWithValue("@id", id)
            Return sqlcomm.ExecuteNonQuery()
        Finally
            sqlcomm.Dispose()
        End Try
    End Function
End Class
