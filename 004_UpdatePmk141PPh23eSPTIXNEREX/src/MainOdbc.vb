Public Class MainOdbc

    ''' <summary>
    ''' A bare name is taken as a DSN; text holding "=" is used as a full ODBC connection string.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
        Dim source As String = txtDataSource.Text.Trim()
        If source.IndexOf("="c) < 0 Then source = "DSN=" & source
        Try
            Dim rows As Integer = New DbUpdate().RunUpdate(source)
            ShowInfo("Update selesai: " & rows & " baris ditambahkan ke ref_jasa_pmk244.")
        Catch ex As Exception
            ShowError("Update ref_jasa_pmk244", ex)
        End Try
    End Sub

End Class
