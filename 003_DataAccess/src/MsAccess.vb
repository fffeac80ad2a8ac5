' Holds one OLE DB connection to an Access database file for derived data classes. The constructor
' only stores the path, Open creates and opens the connection, and Close or Dispose shut it.
Imports System.Data
Imports System.Data.OleDb

Public MustInherit Class MsAccess
    Implements IDisposable
    Protected koneksi As OleDbConnection
    Protected ACCESS_FILE_PATH As String

    Protected Sub New(ByVal filePath As String)
        ACCESS_FILE_PATH = filePath
    End Sub

    Public Sub Close()
        If koneksi IsNot Nothing Then
            If koneksi.State = ConnectionState.Open Then koneksi.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the existing connection only while it is open; a missing or closed connection is
    ''' replaced by a new one on the same file.
    ''' </summary>
    Public Sub Open()
        If koneksi Is Nothing Then
            koneksi = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ACCESS_FILE_PATH + ";JET OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
            koneksi.Open()
        ElseIf koneksi.State <> ConnectionState.Open Then
            koneksi = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ACCESS_FILE_PATH + ";JET OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
            koneksi.Open()
        End If
    End Sub

    ''' <summary>
    ''' Throws NullReferenceException until Open has run, because koneksi stays Nothing before that.
    ''' </summary>
    Public Function State() As ConnectionState
        Return koneksi.State
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Close()
            End If
        End If
        ' Set even when disposing is False, so later calls do nothing; Close runs only on explicit
        ' disposal.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
