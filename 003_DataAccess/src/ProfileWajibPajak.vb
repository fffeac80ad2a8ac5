' Stores and reads a single taxpayer profile row in the TbProfile table of an Access database,
' using the koneksi connection inherited from MsAccess. Callers can check whether a row exists,
' then insert or update it, and read it back into a DataTemplate.ProfileWajibPajak. Each method
' builds its own command, and any adapter and table, and disposes them in Finally, but it never
' closes or disposes koneksi, which stays with the base class.
Imports System.Data
Imports System.Data.OleDb

Public Class ProfileWajibPajak
    Inherits MsAccess

    Sub New(ByVal filePath As String)
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' Returns True when TbProfile holds at least one row. The comparison of the COUNT cell with 0
    ''' relies on late binding, because the cell comes back as Object.
    ''' </summary>
    Public Function IsProfileExist() As Boolean
        Dim com As New OleDbCommand
        com.Connection = koneksi
        com.CommandText = "SELECT COUNT(1) FROM TbProfile"
        Dim adapter As New OleDbDataAdapter
        Dim table As New DataTable

        Try
            adapter.SelectCommand = com
            ' Fill opens a closed connection itself and restores its state afterwards, so this
            ' check works whether or not koneksi is open.
            adapter.Fill(table)
            If table.Rows(0)(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            table.Dispose()
            adapter.Dispose()
            com.Dispose()
        End Try
    End Function

    Public Sub InsertProfile(ByVal f As DataTemplate.ProfileWajibPajak)
        Dim com As New OleDbCommand

        Try
            com.Connection = koneksi
            ' The VALUES list names no columns, so the thirteen values must line up with
            ' TbProfile's physical column order. OleDb binds parameters by position, not by name,
            ' so the AddWithValue calls below must follow the placeholder order exactly.
            com.CommandText = "INSERT INTO TbProfile VALUES (@npwp, @nama, @telp, @fax, @usaha, @klu, @buku1, @buku2, @metode, @npwpk, @namak, @kewa, @npwpp)"
            com.Parameters.AddWithValue("@npwp", f.npwp)
            com.Parameters.AddWithValue("@nama", f.nama)
            com.Parameters.AddWithValue("@telp", f.telp)
            com.Parameters.AddWithValue("@fax", f.fax)
            com.Parameters.AddWithValue("@usaha", f.usaha)
            com.Parameters.AddWithValue("@klu", f.klu)
            com.Parameters.AddWithValue("@buku1", f.buku1)
            com.Parameters.AddWithValue("@buku2", f.buku2)
            com.Parameters.AddWithValue("@metode", f.metode)
            com.Parameters.AddWithValue("@npwpk", f.npwpk)
            com.Parameters.AddWithValue("@namak", f.namak)
            com.Parameters.AddWithValue("@kewa", f.kewajibanPasangan)
            com.Parameters.AddWithValue("@npwpp", f.npwpPasangan)
            ' Unlike Fill, ExecuteNonQuery does not open the connection, so koneksi must already
            ' be open here.
            com.ExecuteNonQuery()
        Finally
            com.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of rows updated, which is 0 when no row has the given npwp. npwp is the
    ''' key and is not changed.
    ''' </summary>
    Public Function EditProfile(ByVal f As DataTemplate.ProfileWajibPajak) As Integer
        Dim com As New OleDbCommand
        Try
            com.Connection = koneksi
            com.CommandText = "UPDATE TbProfile SET nama = @nama, telp = @telp, fax = @fax, usaha = @usaha, klu = @klu, buku1 = @buku1, buku2 = @buku2, metode = @metode, npwp_kuasa = @npwpk, nama_kuasa = @namak, kewajibanpasangan = @kewa, npwppasangan = @npwpp WHERE npwp = @npwp"
            com.Parameters.AddWithValue("@nama", f.nama)
            com.Parameters.AddWithValue("@telp", f.telp)
            com.Parameters.AddWithValue("@fax", f.fax)
            com.Parameters.AddWithValue("@usaha", f.usaha)
            com.Parameters.AddWithValue("@klu", f.klu)
            com.Parameters.AddWithValue("@buku1", f.buku1)
            com.Parameters.AddWithValue("@buku2", f.buku2)
            com.Parameters.AddWithValue("@metode", f.metode)
            com.Parameters.AddWithValue("@npwpk", f.npwpk)
            com.Parameters.AddWithValue("@namak", f.namak)
            com.Parameters.AddWithValue("@kewa", f.kewajibanPasangan)
            com.Parameters.AddWithValue("@npwpp", f.npwpPasangan)
            ' @npwp is added last because its placeholder comes last, in the WHERE clause. Moving
            ' it earlier would shift every positional binding.
            com.Parameters.AddWithValue("@npwp", f.npwp)
            Return com.ExecuteNonQuery()
        Finally
            com.Dispose()
        End Try
    End Function

    Public Function GetProfile() As DataTemplate.ProfileWajibPajak
        Dim f As New DataTemplate.ProfileWajibPajak
        Dim com As New OleDbCommand
        Dim adapter As New OleDbDataAdapter
        Dim table As New DataTable

        Try
            com.Connection = koneksi
            com.CommandText = "SELECT npwp, nama, telp, fax, usaha, klu, buku1, buku2, metode, npwp_kuasa, nama_kuasa, kewajibanpasangan, npwppasangan FROM TbProfile"
            adapter.SelectCommand = com
            adapter.Fill(table)
            ' If the table is empty, the default-constructed profile is returned unchanged instead
            ' of raising an error.
            If table.Rows.Count > 0 Then
                ' Only the first row is read. Any further rows are ignored.
                With table.Rows(0)
                    f.npwp = .Item("npwp")
                    f.nama = .Item("nama")
                    f.telp = .Item("telp")
                    f.fax = .Item("fax")
                    f.usaha = .Item("usaha")
                    f.klu = .Item("klu")
                    f.buku1 = .Item("buku1")
                    f.buku2 = .Item("buku2")
                    f.metode = .Item("metode")
                    f.npwpk = .Item("npwp_kuasa")
                    f.namak = .Item("nama_kuasa")
                    f.kewajibanPasangan = .Item("kewajibanpasangan")
                    ' A DBNull in npwppasangan is turned into an empty string, so that column may
                    ' be null in the database.
                    f.npwpPasangan = IIf(IsDBNull(.Item("npwppasangan")), "", .Item("npwppasangan"))
                End With
            End If
            Return f
        Finally
            table.Dispose()
            adapter.Dispose()
            com.Dispose()
        End Try
    End Function

End Class
