Imports System.Data.OleDb
Imports System.Data
Public Class Users
    Inherits MsAccess
    Public Sub New(ByVal filePath As String)
        MyBase.New(filePath)
    End Sub

    Public Function LoginValid(ByVal usr As String, ByVal pwd As String) As Boolean

        Dim sqlComm As New OleDbCommand
        sqlComm.Connection = koneksi
        sqlComm.CommandText = "SELECT COUNT(1) FROM TbUsers WHERE username = @usr AND Password = @pwd"
        sqlComm.Parameters.AddWithValue("@usr", usr)
        sqlComm.Parameters.AddWithValue("@pwd", pwd)

        Dim da As New OleDbDataAdapter
        Dim data As New DataTable

        da.SelectCommand = sqlComm
        da.Fill(data)

        If data.Rows(0)(0) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function EditPassword(ByVal usr As String, ByVal pwd As String) As Integer
        Dim sqlcomm As New OleDbCommand
        sqlcomm.Connection = koneksi
        sqlcomm.CommandText = "UPDATE TbUsers SET TbUsers.password = @pwd WHERE username = @usr "
        sqlcomm.Parameters.AddWithValue("@pwd", pwd)
        sqlcomm.Parameters.AddWithValue("@usr", usr)
        Return sqlcomm.ExecuteNonQuery()
    End Function

    Public Function GetDbVersion() As String
        Dim sqlcomm As New OleDb.OleDbCommand
        sqlcomm.Connection = koneksi
        sqlcomm.CommandText = "SELECT versi FROM TbUsers WHERE username = 'Administrator'"

        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        da.SelectCommand = sqlcomm
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        Else
            Return "1.0.0"
        End If
    End Function

    Public Sub Update13()
        Dim sqlcomm As New OleDb.OleDbCommand
        sqlcomm.Connection = koneksi
        sqlcomm.CommandText = "INSERT INTO TbRefFormulir (NamaFormulir) VALUES ('Formulir Perhitungan PH - MT')"
        sqlcomm.ExecuteNonQuery()
        sqlcomm.CommandText = "INSERT INTO TbRefFormulir (NamaFormulir) VALUES ('Daftar Pembayaran PP 46-2013')"
        sqlcomm.ExecuteNonQuery()
        sqlcomm.CommandText = "INSERT INTO TbRefKdForm (KdForm, NamaKodeForm) VALUES ('D.46', 'Detil PPh Final PP 46/2013')"
        sqlcomm.ExecuteNonQuery()
        sqlcomm.CommandText = "UPDATE TbUsers SET versi = '1.3.0' WHERE username = 'Administrator'"
        sqlcomm.ExecuteNonQuery()
    End Sub
    Public Sub Update15()
        Dim sqlcomm As New OleDb.OleDbCommand
        sqlcomm.Connection = koneksi
        sqlcomm.CommandText = "ALTER TABLE TbIndukSpt ADD COLUMN Fg_Pph CHAR(1) DEFAULT '0'"
        sqlcomm.ExecuteNonQuery()
        sqlcomm.CommandText = "UPDATE TbUsers SET versi = '1.5.0' WHERE username = 'Administrator'"
        sqlcomm.ExecuteNonQuery()
    End Sub
End Class
