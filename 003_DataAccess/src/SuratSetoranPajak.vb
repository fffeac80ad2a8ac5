Imports DataTemplate
Imports System.Data.OleDb
Imports System.Data
''' <summary>
''' Data access for TbSsp rows, each tied to a TbHeaderSpt row through IdSpt; every query runs on
''' the koneksi connection inherited from MsAccess.
''' </summary>
Public Class SuratSetoranPajak
    Inherits MsAccess
    Public Sub New(ByVal filePath As String)
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' Counts the TbSsp rows of a header that is not flagged deleted (FgDelete = 0). With no GROUP
    ''' BY, COUNT returns one row even when nothing matches, so a missing or deleted header gives 0
    ''' from the first cell.
    ''' </summary>
    Public Function GetCountSsp(ByVal idspt As String) As Integer

        Dim sqlComm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim data As New DataTable

        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "SELECT COUNT(1) " & _
                                  "FROM TbSsp ss, TbHeaderSpt dh " & _
                                  "WHERE dh.IdSpt = @id AND dh.FgDelete = 0 AND dh.idspt = ss.idspt "
            ' OleDb binds parameters by position, not by name, so each AddWithValue must follow
            ' the order of the placeholders in CommandText.
            sqlComm.Parameters.AddWithValue("@id", idspt)
            da.SelectCommand = sqlComm
            da.Fill(data)

            If data.Rows.Count > 0 Then
                Return data.Rows(0)(0)
            Else
                Return 0
            End If
        Finally
            data.Dispose()
            da.Dispose()
            sqlComm.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Adds up Jumlah for a live header, e.g. rows of 100 and 250 give 350. Because of GROUP BY, no
    ''' matching rows means no groups and an empty table, which the Else branch turns into 0.
    ''' </summary>
    Public Function GetSumSsp(ByVal idspt As String) As Double

        Dim sqlComm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim data As New DataTable

        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "SELECT SUM(ss.Jumlah) " & _
                                  "FROM TbSsp ss, TbHeaderSpt dh " & _
                                  "WHERE dh.IdSpt = @id AND dh.FgDelete = 0 AND dh.idspt = ss.idspt GROUP BY ss.idspt"
            sqlComm.Parameters.AddWithValue("@id", idspt)
            da.SelectCommand = sqlComm
            da.Fill(data)

            If data.Rows.Count > 0 Then
                Return data.Rows(0)(0)
            Else
                Return 0
            End If
        Finally
            data.Dispose()
            da.Dispose()
            sqlComm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns every TbSsp row of a live header with its IdSsp, so callers can pass that id on to
    ''' EditSsp or HapusSsp.
    ''' </summary>
    Public Function GetListOfSsp(ByVal idspt As String) As DataTable
        Dim sqlc As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim data As New DataTable

        Try
            sqlc.Connection = koneksi
            sqlc.CommandText = "SELECT ss.IdSsp, ss.IdSpt, ss.TglSsp, ss.Kap, ss.Kjs, ss.Jumlah, ss.Ntpn " & _
                               "FROM TbSsp ss, TbHeaderSpt dh " & _
                               "WHERE dh.IdSpt = @id AND dh.FgDelete = 0 AND dh.idspt = ss.idspt"
            sqlc.Parameters.AddWithValue("@id", idspt)
            da.SelectCommand = sqlc
            da.Fill(data)

            Return data

        Finally
            data.Dispose()
            da.Dispose()
            sqlc.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one row under idSpt without setting IdSsp and returns the number of rows affected.
    ''' ExecuteNonQuery needs koneksi already open, unlike Fill, which opens a closed connection
    ''' itself.
    ''' </summary>
    Public Function SimpanSsp(ByVal idSpt As String, ByVal ssp As SSP) As Integer
        Dim sqlComm As New OleDbCommand
        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "INSERT INTO TbSsp (IdSpt, TglSsp, Kap, Kjs, Jumlah, Ntpn) VALUES " & _
                                  "(@idSpt, @tglssp, @kap, @kjs, @jumlah, @ntpn)"
            sqlComm.Parameters.AddWithValue("@idSpt", idSpt)
            sqlComm.Parameters.AddWithValue("@tglssp", ssp.TglSsp)
            sqlComm.Parameters.AddWithValue("@kap", ssp.Kap)
            sqlComm.Parameters.AddWithValue("@kjs", ssp.Kjs)
            sqlComm.Parameters.AddWithValue("@jumlah", ssp.Jumlah)
            sqlComm.Parameters.AddWithValue("@ntpn", ssp.Ntpn)
            Return sqlComm.ExecuteNonQuery()

        Finally
            sqlComm.Dispose()
        End Try
    End Function

    Public Function EditSsp(ByVal ssp As SSP) As Integer
        Dim sqlComm As New OleDbCommand
        Try
            sqlComm.Connection = koneksi
            ' @id comes last in the SQL, so it is added last too; moving it before the SET values
            ' would pair every value with the wrong placeholder.
            sqlComm.CommandText = "UPDATE TbSsp SET TglSsp = @tglssp, Kap = @kap, Kjs = @kjs, Jumlah = @jumlah, Ntpn = @ntpn " & _
                                  "WHERE IdSsp = @id"

            sqlComm.Parameters.AddWithValue("@tglssp", ssp.TglSsp)
            sqlComm.Parameters.AddWithValue("@kap", ssp.Kap)
            sqlComm.Parameters.AddWithValue("@kjs", ssp.Kjs)
            sqlComm.Parameters.AddWithValue("@jumlah", ssp.Jumlah)
            sqlComm.Parameters.AddWithValue("@ntpn", ssp.Ntpn)
            ' The row to change is chosen by ssp.Id alone; a value that matches no IdSsp updates
            ' nothing and returns 0.
            sqlComm.Parameters.AddWithValue("@id", ssp.Id)
            Return sqlComm.ExecuteNonQuery()
        Finally
            sqlComm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes one row by IdSsp and returns the number of rows removed, so 0 means no match.
    ''' </summary>
    Public Function HapusSsp(ByVal id As String) As Integer
        Dim sqlComm As New OleDbCommand
        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "DELETE FROM TbSsp WHERE IdSsp = @id"
            sqlComm.Parameters.AddWithValue("@id", id)
            Return sqlComm.ExecuteNonQuery()
        Finally
            sqlComm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Removes every row whose IdSpt matches, without checking FgDelete on the header, unlike the
    ''' read methods above.
    ''' </summary>
    Public Function HapusAllSsp(ByVal id As String) As Integer
        Dim sqlComm As New OleDbCommand
        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "DELETE FROM TbSsp WHERE IdSpt = @id"
            sqlComm.Parameters.AddWithValue("@id", id)
            Return sqlComm.ExecuteNonQuery()
        Finally
            sqlComm.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Picks the latest TglSsp of a live header and formats it in the database as day/month/year
    ''' text, e.g. 3 Jan and 15 Feb 2020 give "15/02/2020". GROUP BY leaves the table empty when
    ''' there are no matching rows, which sends control to the Else branch.
    ''' </summary>
    Public Function GetMaxTanggal(ByVal idSpt As String) As String

        Dim sqlComm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim data As New DataTable

        Try
            sqlComm.Connection = koneksi
            sqlComm.CommandText = "SELECT FORMAT(MAX(ss.TglSsp), 'dd/MM/yyyy') " & _
                                  "FROM TbSsp ss, TbHeaderSpt dh " & _
                                  "WHERE dh.IdSpt = @id AND dh.FgDelete = 0 AND dh.idspt = ss.idspt GROUP BY ss.idspt"
            sqlComm.Parameters.AddWithValue("@id", idSpt)
            da.SelectCommand = sqlComm
            da.Fill(data)

            If data.Rows.Count > 0 Then
                Return data.Rows(0)(0)
            Else
                Return 0
            End If
        Finally
            data.Dispose()
            da.Dispose()
            sqlComm.Dispose()
        End Try
    End Function
End Class
