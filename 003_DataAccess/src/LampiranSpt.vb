Imports System.Data.OleDb

''' <summary>
''' Adds no queries of its own; it only passes the database path to MsAccess.
''' </summary>
Public Class LampiranSpt : Inherits MsAccess

    Public Sub New(ByVal ff As String)
        MyBase.New(ff)
    End Sub


End Class
