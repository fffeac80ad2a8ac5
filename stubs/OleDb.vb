' Stand-in for System.Data.OleDb with the Microsoft Access (ACE/Jet) provider, a Windows DLL that
' can't be had here. The classes sit in the global namespace, so the data classes bind to them
' before their own "Imports System.Data.OleDb". The work is handed on to SQLite (Mono.Data.Sqlite):
' the connection string's Data Source is the database file. The Jet behaviour that the given SQL
' relies on is given here: parameters bind by position whatever their names, a bare name that is
' no column is a parameter too, & joins text, FORMAT(date, 'dd/MM/yyyy') and SET Table.column.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Implements IDisposable

    Friend ReadOnly Inner As SqliteConnection

    Public Sub New(ByVal connectionString As String)
        Dim file As String = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
        Inner = New SqliteConnection("Data Source=" & OleDbConnection.LocalPath(file) & ";Default Timeout=30")
    End Sub

    ''' <summary>
    ''' A Windows path with backslashes, as the program builds them, in this machine's form.
    ''' </summary>
    Public Shared Function LocalPath(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Sub Open()
        Inner.Open()
    End Sub

    Public Sub Close()
        Inner.Close()
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Function CreateCommand() As OleDbCommand
        Return New OleDbCommand With {.Connection = Me}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Inner.Dispose()
    End Sub
End Class

Public Class OleDbParameterCollection
    Friend ReadOnly Values As New List(Of Object)

    Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
        Values.Add(If(TypeOf value Is Char, CStr(value), value))
    End Sub

    Public Sub Clear()
        Values.Clear()
    End Sub
End Class

Public Class OleDbCommand
    Implements IDisposable

    Public Property Connection As OleDbConnection
    Public Property CommandText As String = ""
    Public ReadOnly Property Parameters As New OleDbParameterCollection

    ' A string literal, a parameter, a bare name after a comparison, or & outside literals.
    Private Shared ReadOnly Token As New Regex("'(?:[^']|'')*'|@\w+|(?<=[=<>]\s*)(?<bare>[A-Za-z_]\w*)\b(?![.(])|&")

    ''' <summary>
    ''' The command in SQLite's words, with each parameter bound by its position.
    ''' </summary>
    Friend Function ToSqlite() As SqliteCommand
        Dim columns As HashSet(Of String) = Nothing
        Dim n As Integer = 0
        Dim cmd As New SqliteCommand(Connection.Inner)
        Dim sql As String = Token.Replace(CommandText,
            Function(m As Match) As String
                If m.Value.StartsWith("'") Then Return m.Value
                If m.Value = "&" Then Return "||"
                If m.Groups("bare").Success Then
                    If columns Is Nothing Then columns = ColumnNames()
                    If columns.Contains(m.Value) Then Return m.Value
                End If
                n += 1
                cmd.Parameters.AddWithValue("@p" & n, Parameters.Values(n - 1))
                Return "@p" & n
            End Function)
        sql = Regex.Replace(sql, "FORMAT\s*\(([^,]+),\s*'dd/MM/yyyy'\s*\)", "strftime('%d/%m/%Y', $1)", RegexOptions.IgnoreCase)
        Dim target As Match = Regex.Match(sql, "^\s*UPDATE\s+(\w+)\s+SET", RegexOptions.IgnoreCase)
        If target.Success Then sql = Regex.Replace(sql, "\b" & target.Groups(1).Value & "\.", "", RegexOptions.IgnoreCase)
        cmd.CommandText = sql
        Return cmd
    End Function

    Private Function ColumnNames() As HashSet(Of String)
        Dim names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SqliteCommand("SELECT p.name FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table'", Connection.Inner)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    names.Add(r.GetString(0))
                End While
            End Using
        End Using
        Return names
    End Function

    Public Function ExecuteNonQuery() As Integer
        Using cmd = ToSqlite()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class OleDbDataAdapter
    Implements IDisposable

    Public Property SelectCommand As OleDbCommand

    Public Function Fill(ByVal table As DataTable) As Integer
        Using cmd = SelectCommand.ToSqlite()
            Using da As New SqliteDataAdapter(cmd)
                Return da.Fill(table)
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
