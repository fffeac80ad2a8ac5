Imports DataTemplate
Imports System.Data.OleDb

Public Class Referensi
    Inherits MsAccess

#Region "Contructor"
    Sub New(filePath As String)
        MyBase.New(filePath)
    End Sub
#End Region

    Public Sub CompactDatabaseEspt(PathOldFile As String, PathNewFile As String)
        Dim dbe As Microsoft.Office.Interop.Access.Dao.DBEngine
        dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
        dbe.CompactDatabase(PathOldFile, PathNewFile, , , ";pwd=<DB_PASSWORD>")
    End Sub

    Public Function GetIdKodeHarta(kdHarta As String) As Integer
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdHarta FROM TbRefHarta WHERE KdHarta = @kd"
            cmd.Parameters.AddWithValue("kd", Left(kdHarta, 3))
            sda.SelectCommand = cmd
            sda.Fill(dt)
            If dt.Rows.Count > 0 Then
                Return CType(dt.Rows(0).Item(0), Integer)
            Else
                Return -1
            End If
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfRefHarta() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdHarta, KdHarta, NamaHarta FROM TbRefHarta ORDER BY KdHarta"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetListOfRefUtang() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdUtang, KdUtang, NamaUtang FROM TbRefUtang ORDER BY KdUtang"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetIdKodeUtang(kdUtang As String) As Integer
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdUtang FROM TbRefUtang WHERE KdUtang = @kd"
            cmd.Parameters.AddWithValue("kd", Left(kdUtang, 3))
            sda.SelectCommand = cmd
            sda.Fill(dt)
            If dt.Rows.Count > 0 Then
                Return CType(dt.Rows(0).Item(0), Integer)
            Else
                Return -1
            End If
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetLapisanTarif17() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT Nomor, BatasBawah, BatasAtas, Tarif FROM TbRefTarif17 ORDER BY Nomor"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetPtkp() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT Nomor, Ptkp, PtkpTanggungan, TanggalAwalBerlaku, TanggalAkhirBerlaku FROM TbRefPtkp ORDER BY Nomor"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function GetKjs() As DataTable
        Dim cmd As New OleDbCommand
        Dim sda As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT Kjs, NamaKjs, Nomor FROM TbRefKjs ORDER BY Kjs"
            sda.SelectCommand = cmd
            sda.Fill(dt)
            Return dt
        Finally
            dt.Dispose()
            sda.Dispose()
            cmd.Dispose()
        End Try
    End Function

    Public Function EditPtkp(ID As String, ptkp As String, ptkp2 As String, tgl1 As String, tgl2 As String) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        cmd.CommandText = "UPDATE TbRefPtkp SET ptkp = @a1, ptkptanggungan = @a2, tanggalawalberlaku = @a3, tanggalakhirberlaku = @a4 WHERE nomor = @a5"
        cmd.Parameters.AddWithValue("@a1", ptkp)
        cmd.Parameters.AddWithValue("@a2", ptkp2)
        cmd.Parameters.AddWithValue("@a3", tgl1)
        cmd.Parameters.AddWithValue("@a4", tgl2)
        cmd.Parameters.AddWithValue("@a5", ID)
        Return cmd.ExecuteNonQuery
    End Function

    Public Function InsertPtkp(ptkp As String, ptkp2 As String, tgl1 As String, tgl2 As String) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        cmd.CommandText = "INSERT INTO TbRefPtkp (ptkp, ptkptanggungan, tanggalawalberlaku, tanggalakhirberlaku) VALUES (@a1, @a2, @a3, @a4)"
        cmd.Parameters.AddWithValue("@a1", ptkp)
        cmd.Parameters.AddWithValue("@a2", ptkp2)
        cmd.Parameters.AddWithValue("@a3", tgl1)
        cmd.Parameters.AddWithValue("@a4", tgl2)
        Return cmd.ExecuteNonQuery
    End Function

    Public Function EditTarif(ID As Integer, bawah As Double, atas As Double, tarif As Double) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        cmd.CommandText = "UPDATE TbRefTarif17 SET batasbawah = @a1, batasatas = @a2, tarif = @a3 WHERE nomor = @a4"
        cmd.Parameters.AddWithValue("@a1", bawah)
        cmd.Parameters.AddWithValue("@a2", atas)
        cmd.Parameters.AddWithValue("@a3", tarif)
        cmd.Parameters.AddWithValue("@a4", ID)
        Return cmd.ExecuteNonQuery
    End Function

    Public Function InsertTarif(ID As Integer, bawah As Double, atas As Double, tarif As Double) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        cmd.CommandText = "INSERT INTO TbRefTarif17 (nomor, batasbawah, batasatas, tarif) VALUES (@a1, @a2, @a3, @a4)"
        cmd.Parameters.AddWithValue("@a1", ID)
        cmd.Parameters.AddWithValue("@a2", bawah)
        cmd.Parameters.AddWithValue("@a3", atas)
        cmd.Parameters.AddWithValue("@a4", tarif)
        Return cmd.ExecuteNonQuery
    End Function

End Class
