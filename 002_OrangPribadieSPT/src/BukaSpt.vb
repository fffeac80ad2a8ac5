' Shows the rows returned by HeaderSpt.GetListOfHeaderSpt in a grid and, once the user confirms
' one, copies that row's identifying fields into a new global SESSION_SPT and closes with OK. Load
' fills the grid and preselects the first row. CellEnter keeps the current row selected, so the
' button's read of SelectedRows(0) reflects where the user is.
Imports DataAccess

Public Class BukaSpt

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            ' With an empty grid nothing happens: the dialog stays open and SESSION_SPT is not
            ' touched.
            If DataGridView1.Rows.Count > 0 Then
                ' A fresh session replaces any earlier one before the row's values are copied in.
                SESSION_SPT = New ClassSessionSPT
                SESSION_SPT.IdSpt = DataGridView1.SelectedRows(0).Cells("idSpt").Value

                SESSION_SPT.JenisSPT = CType(DataGridView1.SelectedRows(0).Cells("jnsSpt").Value, JenisSPT)
                SESSION_SPT.ThPjk = CType(DataGridView1.SelectedRows(0).Cells("thnPjk").Value, Integer)
                SESSION_SPT.RevNo = CType(DataGridView1.SelectedRows(0).Cells("revNo").Value, Integer)
                SESSION_SPT.Ms1 = CType(DataGridView1.SelectedRows(0).Cells("msBk1").Value, Integer)
                SESSION_SPT.Th1 = CType(DataGridView1.SelectedRows(0).Cells("thBk1").Value, Integer)
                SESSION_SPT.Ms2 = CType(DataGridView1.SelectedRows(0).Cells("msBk2").Value, Integer)
                SESSION_SPT.Th2 = CType(DataGridView1.SelectedRows(0).Cells("thBk2").Value, Integer)

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' A failed cast or missing column lands here, so the dialog stays open.
            Utility.ShowError(ex)
        End Try
    End Sub

    Private Sub BukaSpt_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim hdrSpt As New HeaderSpt(Utility.ACCESS_FILE_PATH)
        Dim dt As New DataTable
        Try
            hdrSpt.Open()
            dt = hdrSpt.GetListOfHeaderSpt

            ' Display-only columns are added to the returned table.
            dt.Columns.Add("no")
            dt.Columns.Add("jnsSptString")
            dt.Columns.Add("periodeBuku")

            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i).Item("no") = i + 1
                ' Any value other than the two named types is labelled "1770 SS".
                Select Case dt.Rows(i).Item("jnsspt")
                    Case JenisSPT.SPT17700115
                        dt.Rows(i).Item("jnsSptString") = "1770"
                    Case JenisSPT.SPT1770S0115
                        dt.Rows(i).Item("jnsSptString") = "1770 S"
                    Case Else ' 1770SS
                        dt.Rows(i).Item("jnsSptString") = "1770 SS"
                End Select
                ' For example msBk1=1, thBk1=2020, msBk2=12, thBk2=2020 gives "1/2020 - 12/2020".
                dt.Rows(i).Item("periodeBuku") = dt.Rows(i)("msBk1").ToString & "/" & dt.Rows(i)("thBk1").ToString & " - " & dt.Rows(i)("msBk2").ToString & "/" & dt.Rows(i)("thBk2").ToString
            Next i


            DataGridView1.DataSource = dt
            If dt.Rows.Count > 0 Then DataGridView1.Rows(0).Selected = True

        Catch ex As Exception
            Utility.ShowError(ex)
        Finally
            dt.Dispose()
            ' The header source is closed even when loading fails.
            hdrSpt.Close()
            hdrSpt.Dispose()
        End Try
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        sender.Rows(e.RowIndex).Selected = True
    End Sub
End Class
