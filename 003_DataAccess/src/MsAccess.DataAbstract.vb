' Builds a Jet OLE DB connection string from the given database file path and stores it in the
' inherited connString field.
Imports System.Data.OleDb

Public Class MsAccess : Inherits DataAbstract

    Public ReadOnly Property Connection()
        Get
            Return Me.koneksi
        End Get
    End Property

    Public Sub New(ByVal ff As String)

        Me.connString = "Provider=Microsoft.Jet.OLEDB.11.0; Data Source=" & ff & "; Jet OLEDB:TEMP DB=" & Chr(34) & ";Jet OLEDB:DATABASE PASSWORD=DB_PASSWORD_PLACEHOLDER"

    End Sub

End Class
