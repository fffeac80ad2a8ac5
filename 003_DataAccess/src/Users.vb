Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Public Class Users
    Inherits MsAccess

    ''' <summary>
    ''' Passes the database file path to the MsAccess base, which supplies the koneksi connection
    ''' used by every method here.
    ''' </summary>
    Sub New(ByVal filePath As String)
        MyBase.New(filePath)

    End Sub

    ''' <summary>
    ''' Returns True when at least one TbUsers row matches both the user name and the password
    ''' exactly.
    ''' </summary>
    Public Function LoginValid(ByVal usr As String, ByVal pwd As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbUsers WHERE username = @usr AND Password = @pwd"
        ' OleDb binds parameters by position, not by name, so these must be added in the order the
        ' placeholders appear in the SQL.
        cmd.Parameters.AddWithValue("@usr", usr)
        cmd.Parameters.AddWithValue("@pwd", pwd)


        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        da.SelectCommand = cmd
        da.Fill(dt)

        ' COUNT always yields exactly one row, so Rows(0) exists even when nothing matches; for
        ' example, one matching user gives 1 > 0, which is True.
        If dt.Rows(0)(0) > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns the number of rows changed, which is 0 when the user name is not found.
    ''' </summary>
    Public Function EditPassword(ByVal usr As String, ByVal pwd As String) As Integer
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "UPDATE TbUsers SET TbUsers.password = @pwd WHERE username = @usr "
        ' The password is added first because @pwd comes before @usr in the SQL text.
        cmd.Parameters.AddWithValue("@pwd", pwd)
        cmd.Parameters.AddWithValue("@usr", usr)

        ' Unlike the adapter's Fill, which opens a closed connection itself, ExecuteNonQuery needs
        ' koneksi to be open already.
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' The schema version is kept in the Administrator row of TbUsers.
    ''' </summary>
    Public Function GetDbVersion() As String
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "SELECT versi FROM TbUsers WHERE username = 'Administrator'"

        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        da.SelectCommand = cmd
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        Else
            ' If there is no Administrator row, the database is treated as version 1.0.0.
            Return "1.0.0"
        End If
    End Function

    ''' <summary>
    ''' Each statement runs in turn on the same command, so an exception stops the later ones.
    ''' </summary>
    Public Sub Update13()
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi

        cmd.CommandText = "INSERT INTO TbRefFormulir (NamaFormulir) VALUES ('Formulir Perhitungan PH - MT')"
        cmd.ExecuteNonQuery()

        cmd.CommandText = "INSERT INTO TbRefFormulir (NamaFormulir) VALUES ('Daftar Pembayaran PP 46-2013')"
        cmd.ExecuteNonQuery()

        cmd.CommandText = "INSERT INTO TbRefKdForm (KdForm, NamaKodeForm) VALUES ('D.46', 'Detil PPh Final PP 46/2013')"
        cmd.ExecuteNonQuery()

        ' The version is stamped last, so it is written only after every earlier statement has
        ' succeeded.
        cmd.CommandText = "UPDATE TbUsers SET versi = '1.3.0' WHERE username = 'Administrator'"
        cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Adds the Fg_Pph flag to TbIndukSpt, with a default of '0', and then records version 1.5.0.
    ''' </summary>
    Public Sub Update15()
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "ALTER TABLE TbIndukSpt ADD COLUMN Fg_Pph CHAR(1) DEFAULT '0'"
        cmd.ExecuteNonQuery()

        cmd.CommandText = "UPDATE TbUsers SET versi = '1.5.0' WHERE username = 'Administrator'"
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Adds four numeric columns to TbHeaderSpt, each with a default of 0.
    ''' </summary>
    Public Sub Update16()
        Dim cmd As New OleDbCommand
        cmd.Connection = koneksi
        cmd.CommandText = "ALTER TABLE TbHeaderSpt ADD COLUMN MsBk1 Number DEFAULT 0"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "ALTER TABLE TbHeaderSpt ADD COLUMN ThBk1 Number DEFAULT 0"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "ALTER TABLE TbHeaderSpt ADD COLUMN MsBk2 Number DEFAULT 0"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "ALTER TABLE TbHeaderSpt ADD COLUMN ThBk2 Number DEFAULT 0"
        cmd.ExecuteNonQuery()

        ' Recording 1.6.0 comes only after all four columns have been added.
        cmd.CommandText = "UPDATE TbUsers SET versi = '1.6.0' WHERE username = 'Administrator'"
        cmd.ExecuteNonQuery()
    End Sub

End Class
