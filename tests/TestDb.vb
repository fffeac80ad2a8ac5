Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database made from the schema that ships with DataAccess, brought up to date as the
''' program's start does when upToDate is set.
''' </summary>
Public Module TestDb
    Public Function Create(Optional ByVal upToDate As Boolean = True) As String
        Dim file As String = FromSchema(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql"))
        If upToDate Then
            Using u As New DataAccess.Users(file)
                u.Open()
                u.Update13()
                u.Update15()
                u.Update16()
                u.Close()
            End Using
        End If
        Return file
    End Function

    ''' <summary>
    ''' A new SQLite file made from a schema file.
    ''' </summary>
    Public Function FromSchema(ByVal schema As String) As String
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        Using conn As New SqliteConnection("Data Source=" & file)
            conn.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(schema), conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return file
    End Function

    Public Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using conn As New SqliteConnection("Data Source=" & file)
            conn.Open()
            Using cmd As New SqliteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
