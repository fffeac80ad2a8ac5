Option Explicit On

Imports System.Data.Odbc

''' <summary>
''' Runs DbBase's statements against the eSPT PPh 23 database over ODBC.
''' </summary>
Public Class DbUpdate
    Inherits DbBase

    ''' <summary>
    ''' Runs every statement of InitUpdateSql in one transaction: all rows are committed, or on the
    ''' first failure all are rolled back and the exception is rethrown. Returns the rows inserted.
    ''' </summary>
    Public Function RunUpdate(ByVal connString As String) As Integer
        InitUpdateSql()
        Using conn As New OdbcConnection(connString)
            conn.Open()
            Using tx As OdbcTransaction = conn.BeginTransaction()
                Try
                    For Each sql As String In strUpdate
                        Using cmd As New OdbcCommand(sql, conn, tx)
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                    tx.Commit()
                Catch
                    tx.Rollback()
                    Throw
                End Try
            End Using
        End Using
        Return strUpdate.Count
    End Function

End Class
