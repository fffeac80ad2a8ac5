' Stand-in for Office's DAO engine (COM), which can't be had here: CompactDatabase writes a
' compacted copy of the SQLite database that stands in for the Access file.
Imports Mono.Data.Sqlite

Namespace Global.Microsoft.Office.Interop.Access.Dao
    Public Class DBEngine
        ''' <summary>
        ''' Fails where the new file exists, as DAO does. The other arguments are not needed here.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            DstName = OleDbConnection.LocalPath(DstName)
            If IO.File.Exists(DstName) Then Throw New IO.IOException("Database '" & DstName & "' already exists.")
            Using conn As New SqliteConnection("Data Source=" & OleDbConnection.LocalPath(SrcName))
                conn.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @dst", conn)
                    cmd.Parameters.AddWithValue("@dst", DstName)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Namespace
