Imports System.Data.OleDb

''' <summary>
''' Reads and edits the reference tables TbRefHarta, TbRefUtang, TbRefTarif17, TbRefPtkp and
''' TbRefKjs on the koneksi connection from MsAccess, and compacts the database file through DAO.
''' The list methods fill a DataTable with an adapter, which opens a closed connection by itself.
''' The Edit and Insert methods call ExecuteNonQuery and so need koneksi open.
''' </summary>
Public Class Referensi : Inherits MsAccess

    Public Sub New(ByVal filePath As String)
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' DAO writes a compacted copy to PathNewFile, which must not already exist. The password must
    ''' match the one in the connection string or the source cannot be opened.
    ''' </summary>
    Public Sub CompactDatabaseEspt(ByVal PathOldFile As String, ByVal PathNewFile As String)
        ' The DAO engine works on the files by path, apart from koneksi, and comes from the Access
        ' interop library, so that engine has to be installed where this runs.
        Dim dao As New Microsoft.Office.Interop.Access.Dao.DBEngine
        ' The two skipped arguments take DAO's defaults; the fifth passes the source password in
        ' the ;pwd= form.
        dao.CompactDatabase(PathOldFile, PathNewFile, , , ";pwd=DB_PASSWORD_PLACEHOLDER")
    End Sub

    ''' <summary>
    ''' Only the first three characters of the code are matched; "123-X" is looked up as "123".
    ''' Returns -1 when there is no match, and the first IdHarta when several rows match.
    ''' </summary>
    Public Function GetIdKodeHarta(ByVal kdHarta As String) As Integer
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            ' Only an exact match on the cut code counts; Left keeps shorter codes whole, so "12"
            ' is searched as "12".
            cmd.CommandText = "SELECT IdHarta FROM TbRefHarta WHERE KdHarta = @kd"
            ' The name differs from "@kd", but OLE DB binds by position, so only the order counts.
            cmd.Parameters.AddWithValue("kd", Left(kdHarta, 3))
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                ' The cell is an Object and is converted implicitly to the Integer return type.
                Return dt.Rows(0).Item(0)
            Else
                Return -1
            End If
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Returns all TbRefHarta rows sorted by KdHarta; these KdHarta values are what GetIdKodeHarta
    ''' compares against.
    ''' </summary>
    Public Function GetListOfRefHarta() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdHarta, KdHarta, NamaHarta FROM TbRefHarta ORDER BY KdHarta"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            ' The table is disposed after Return has taken it; DataTable.Dispose does not clear
            ' its rows.
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Has the same shape as GetListOfRefHarta, but reads TbRefUtang, whose KdUtang values
    ''' GetIdKodeUtang matches.
    ''' </summary>
    Public Function GetListOfRefUtang() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdUtang, KdUtang, NamaUtang FROM TbRefUtang ORDER BY KdUtang"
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
    ''' Same rules as GetIdKodeHarta: three-character prefix, -1 when nothing matches.
    ''' </summary>
    Public Function GetIdKodeUtang(ByVal kdUtang As String) As Integer
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "SELECT IdUtang FROM TbRefUtang WHERE KdUtang = @kd"
            cmd.Parameters.AddWithValue("kd", Left(kdUtang, 3))
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item(0)
            Else
                Return -1
            End If
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Ordered by Nomor so the brackets come back in sequence.
    ''' </summary>
    Public Function GetLapisanTarif17() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            ' Each row is one bracket with its BatasBawah, BatasAtas and Tarif; EditTarif and
            ' InsertTarif write these same columns keyed by Nomor.
            cmd.CommandText = "SELECT Nomor, BatasBawah, BatasAtas, Tarif FROM TbRefTarif17 ORDER BY Nomor"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    Public Function GetPtkp() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            ' The validity dates are returned as stored. Nothing here filters by date, so picking
            ' the row in force is left to the caller.
            cmd.CommandText = "SELECT Nomor, Ptkp, PtkpTanggungan, TanggalAwalBerlaku, TanggalAkhirBerlaku FROM TbRefPtkp ORDER BY Nomor"
            da.SelectCommand = cmd
            da.Fill(dt)
            Return dt
        Finally
            Call dt.Dispose()
            Call da.Dispose()
            Call cmd.Dispose()
        End Try
    End Function

    Public Function GetKjs() As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            cmd.Connection = koneksi
            ' Sorted by Kjs, not by Nomor as in the other lists.
            cmd.CommandText = "SELECT Kjs, NamaKjs, Nomor FROM TbRefKjs ORDER BY Kjs"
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
    ''' Updates the TbRefPtkp row whose Nomor is ID and returns the number of rows changed, 0 when
    ''' none matches. Every value arrives as a String and is bound as text, leaving any conversion
    ''' to number or date to the database.
    ''' </summary>
    Public Function EditPtkp(ByVal ID As String, ByVal ptkp As String, ByVal ptkp2 As String, ByVal tgl1 As String, ByVal tgl2 As String) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        ' @a5, the key in the WHERE clause, is the last placeholder, so it is added last.
        cmd.CommandText = "UPDATE TbRefPtkp SET ptkp = @a1, ptkptanggungan = @a2, tanggalawalberlaku = @a3, tanggalakhirberlaku = @a4 WHERE nomor = @a5"
        cmd.Parameters.AddWithValue("@a1", ptkp)
        cmd.Parameters.AddWithValue("@a2", ptkp2)
        cmd.Parameters.AddWithValue("@a3", tgl1)
        cmd.Parameters.AddWithValue("@a4", tgl2)
        cmd.Parameters.AddWithValue("@a5", ID)
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Nomor is not in the column list, so the caller neither chooses nor learns it. The method
    ''' returns the row count, 1 when the insert succeeds.
    ''' </summary>
    Public Function InsertPtkp(ByVal ptkp As String, ByVal ptkp2 As String, ByVal tgl1 As String, ByVal tgl2 As String) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        cmd.CommandText = "INSERT INTO TbRefPtkp (ptkp, ptkptanggungan, tanggalawalberlaku, tanggalakhirberlaku) VALUES (@a1, @a2, @a3, @a4)"
        cmd.Parameters.AddWithValue("@a1", ptkp)
        cmd.Parameters.AddWithValue("@a2", ptkp2)
        cmd.Parameters.AddWithValue("@a3", tgl1)
        cmd.Parameters.AddWithValue("@a4", tgl2)
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Updates only; returns 0 rather than inserting when the nomor does not exist.
    ''' </summary>
    Public Function EditTarif(ByVal ID As Integer, ByVal bawah As Double, ByVal atas As Double, ByVal tarif As Double) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        ' The parameters follow the SET order, with the WHERE key @a4 last.
        cmd.CommandText = "UPDATE TbRefTarif17 SET batasbawah = @a1, batasatas = @a2, tarif = @a3 WHERE nomor = @a4"
        cmd.Parameters.AddWithValue("@a1", bawah)
        cmd.Parameters.AddWithValue("@a2", atas)
        cmd.Parameters.AddWithValue("@a3", tarif)
        cmd.Parameters.AddWithValue("@a4", ID)
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Unlike InsertPtkp, the caller supplies nomor explicitly.
    ''' </summary>
    Public Function InsertTarif(ByVal ID As Integer, ByVal bawah As Double, ByVal atas As Double, ByVal tarif As Double) As Integer
        Dim cmd As OleDbCommand = koneksi.CreateCommand
        ' Here nomor is the first column, so ID is bound first; the return is 1 when the row is
        ' added.
        cmd.CommandText = "INSERT INTO TbRefTarif17 (nomor, batasbawah, batasatas, tarif) VALUES (@a1, @a2, @a3, @a4)"
        cmd.Parameters.AddWithValue("@a1", ID)
        cmd.Parameters.AddWithValue("@a2", bawah)
        cmd.Parameters.AddWithValue("@a3", atas)
        cmd.Parameters.AddWithValue("@a4", tarif)
        Return cmd.ExecuteNonQuery
    End Function


End Class
