' Shows the stored SPT headers in a grid and deletes the one the user picks. Deletion happens only
' when that header is the latest version. Entering a grid cell records the row's id. The button
' checks that id, deletes the header, reloads the list and then resets the main form and the SPT
' session.
Imports DataAccess

Public Class HapusSpt
    ''' <summary>
    ''' Set by DataGridView1_CellEnter and read by Button1_Click; it stays unset until the user
    ''' enters a cell.
    ''' </summary>
    Dim IdSptSelected As String

    Private Sub HapusSpt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadDataSpt()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub LoadDataSpt()
        Dim hdrSpt As New HeaderSpt(ACCESS_FILE_PATH)
        Dim dt As New DataTable

        Try
            hdrSpt.Open()

            dt = hdrSpt.GetListOfHeaderSpt()
            dt.Columns.Add("no")
            dt.Columns.Add("jnsSptString")
            dt.Columns.Add("periodeBuku")

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Display number counts from 1, so row index 0 shows as 1.
                dt.Rows(i).Item("no") = i + 1

                Select Case dt.Rows(i).Item("jnsspt")
                    Case JenisSPT.SPT17700115
                        dt.Rows(i).Item("jnsSptString") = "1770"
                    Case JenisSPT.SPT1770S0115
                        dt.Rows(i).Item("jnsSptString") = "1770 S"
                    ' Any jnsspt other than the two listed types is shown as "1770 SS".
                    Case Else
                        dt.Rows(i).Item("jnsSptString") = "1770 SS"
                End Select

                ' Builds the book period as month/year range, e.g. msBk1=1, thBk1=2020, msBk2=12,
                ' thBk2=2020 gives "1/2020 - 12/2020".
                dt.Rows(i).Item("periodeBuku") = dt.Rows(i).Item("msBk1").ToString & "/" & _
                                                 dt.Rows(i).Item("thBk1").ToString & " - " & _
                                                 dt.Rows(i).Item("msBk2").ToString & "/" & _
                                                 dt.Rows(i).Item("thBk2").ToString
            Next
            DataGridView1.DataSource = dt
            ' Reached only when the list loaded without an exception, so deleting is possible only
            ' after a successful load.
            Button1.Enabled = True
        Finally
            dt.Dispose()
            hdrSpt.Close()
            hdrSpt.Dispose()
        End Try
    End Sub

    Private Sub DataGridView1_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        sender.Rows(e.RowIndex).Selected = True
        IdSptSelected = DataGridView1.Rows(e.RowIndex).Cells("idSpt").Value
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim hdrSpt As New HeaderSpt(ACCESS_FILE_PATH)
        Try
            hdrSpt.Open()

            If hdrSpt.IsLastSpt(IdSptSelected) Then
                hdrSpt.HapusHeader(IdSptSelected)

                Threading.Thread.Sleep(1000)
                LoadDataSpt()

                ' After a deletion the main form's display and SPT menu are cleared and the
                ' session SPT is dropped.
                Main.BersihkanTampilanUtama()
                Main.DisableMenuSpt()
                SESSION_SPT = Nothing
                ShowInfo("Data SPT berhasil dihapus.")
            Else
                ' Nothing is deleted and the session is left as it is when the selected header is
                ' not the latest.
                ShowInfo("Data SPT bukan versi terakhir.")
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            hdrSpt.Close()
            hdrSpt.Dispose()
        End Try


    End Sub
End Class
