' Shows, in a grid, the detail rows stored for the session's SPT id under key 12 and code "D.46",
' and lets the user add, edit or delete them through the InputD46 dialog. LoadDataList drops five
' columns and rewrites the ket3 month value before binding. After each confirmed change the list
' is reloaded first. UpdateL3 then copies the header totals into the key-4 LampiranSpt record, and
' UpdateInduk sets a flag on the IndukSpt record. UpdateInduk reads the grid's row count, so it
' must run after the reload.
Imports DataAccess
Imports DataTemplate
Namespace SPT_1770
Public Class Pp46

    Private Sub Pp46_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call LoadDataList()
            Call CekReadOnly()
        Catch ex As Exception
            Utility.ShowError(ex)
        End Try
    End Sub

    Private Sub CekReadOnly()

    End Sub

    Private Sub LoadDataList()

        Dim dal As New InputList(Utility.ACCESS_FILE_PATH)
        Try

            ' The connection is closed and disposed in Finally even when a query or column removal
            ' throws; the exception still reaches the caller's handler.
            dal.Open()

            Dim dlist As DataTable = dal.GetListOfDetil(Utility.SESSION_SPT.IdSpt, 12, "D.46")

            dlist.Columns.Remove("nama")
            dlist.Columns.Remove("nomor")
            dlist.Columns.Remove("tanggal")
            dlist.Columns.Remove("jnstrans")
            dlist.Columns.Remove("a2")

            For Each dr As DataRow In dlist.Rows
                Try
                    ' The stored value plus one goes to ToMonthString, so a stored 0 is shown as
                    ' ToMonthString(1). A row whose value cannot be converted or assigned keeps
                    ' its original content.
                    dr("ket3") = Utility.ToMonthString(CInt(dr("ket3") + 1))
                Catch ex As Exception

                End Try
            Next

            DataGridView1.DataSource = dlist
            DataGridView1.Refresh()

            ' Selecting the first row gives the edit and delete buttons a row to act on right
            ' after loading.
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.Rows(0).Selected = True
            End If

        Finally
            dal.Close()
            dal.Dispose()
        End Try

    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Selecting the entered cell's whole row keeps SelectedRows in step with the current cell,
        ' which Button2 and Button3 rely on.
        DataGridView1.Rows(e.RowIndex).Selected = True
    End Sub

    Private Function SimpanDataL46() As Boolean

        Dim dal As New DataAccess.LampiranSpt(Utility.ACCESS_FILE_PATH)
        Try

            dal.Open()

            Dim lampiran As DataTemplate.LampiranSpt = dal.GetLampiranSpt(Utility.SESSION_SPT.IdSpt, 12)

            ' An Id of -1 marks a record that does not exist yet, so it is saved only once across
            ' repeated adds. The function returns True unless an exception escapes to Button1's
            ' handler.
            If lampiran.Id = -1 Then
                dal.SimpanLampiranSpt(lampiran, Utility.SESSION_SPT.IdSpt, 12)
            End If

            Return (True)

        Finally
            dal.Close()
            dal.Dispose()
        End Try

    End Function

    Private Sub UpdateInduk()

        Dim dal As New DataAccess.IndukSpt(Utility.ACCESS_FILE_PATH)
        Try
            Dim gotData As Boolean = False
            If Me.DataGridView1.RowCount > 0 Then
                gotData = True
            Else
                gotData = False
            End If
            dal.Open()
            Dim induk As DataTemplate.IndukSpt = dal.GetInduk(Utility.SESSION_SPT.IdSpt)
            ' CInt(True) is -1 in VB, so Math.Abs turns a non-empty grid into 1 and an empty one
            ' into 0.
            induk.Attribute63 = Math.Abs(CInt(gotData))
            dal.EditInduk(Utility.SESSION_SPT.IdSpt, induk)

        Finally
            dal.Close()
            dal.Dispose()
        End Try

    End Sub

    Private Sub UpdateL3()

        Dim dalSPT As New DataAccess.LampiranSpt(Utility.ACCESS_FILE_PATH)
        Dim dal As New DataAccess.InputList(Utility.ACCESS_FILE_PATH)
        Try

            dalSPT.Open()

            ' Creating an empty key-4 record when none exists ensures GetLampiranSpt below returns
            ' a row that EditLampiranSpt can update.
            If Not dalSPT.IsLampiranExist(Utility.SESSION_SPT.IdSpt, 4) Then
                'Apabila belum ada records = buat baru tp hanya update id-nya saja
                dalSPT.SimpanLampiranSpt(New DataTemplate.LampiranSpt, Utility.SESSION_SPT.IdSpt, 4)
            End If

            Dim l3 As DataTemplate.LampiranSpt = dalSPT.GetLampiranSpt(Utility.SESSION_SPT.IdSpt, 4)
            Dim hdr As HeaderList
            dal.Open()
            hdr = dal.GetHeader(Utility.SESSION_SPT.IdSpt, 12, "D.46")

            l3.Attribute31 = hdr.JmlA1
            l3.Attribute32 = hdr.JmlA3
            ' Even attributes 2 through 30 plus the header's JmlA3. For example, if those
            ' attributes total 1000 and JmlA3 is 500, Attribute33 becomes 1500.
            l3.Attribute33 = (l3.Attribute2 + l3.Attribute4 + l3.Attribute6 + _
                                 l3.Attribute8 + l3.Attribute10 + l3.Attribute12 + _
                                 l3.Attribute14 + l3.Attribute16 + l3.Attribute18 + _
                                 l3.Attribute20 + l3.Attribute22 + l3.Attribute24 + _
                                 l3.Attribute26 + l3.Attribute28 + l3.Attribute30 + hdr.JmlA3)

            dalSPT.EditLampiranSpt(l3)
        Finally
            dalSPT.Close()
            dalSPT.Dispose()
            dal.Close()
            dal.Dispose()
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try

            If SimpanDataL46() Then

                ' False with id -1 opens the dialog for a new entry. Lists and totals are
                ' refreshed only when it closes with OK.
                If InputD46.ShowDialog(False, -1) = Windows.Forms.DialogResult.OK Then
                    Call Me.LoadDataList()
                    Call UpdateL3()
                    Call UpdateInduk()
                End If

            End If

        Catch ex As Exception
            Utility.ShowError(ex)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try

            If DataGridView1.SelectedRows.Count > 0 Then

                ' The edit dialog gets the id of the first selected row as a Double.
                If InputD46.ShowDialog(True, CDbl(DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("id").Value)) = Windows.Forms.DialogResult.OK Then
                    Call Me.LoadDataList()
                    Call UpdateL3()
                    Call UpdateInduk()
                End If

            End If

        Catch ex As Exception
            Utility.ShowError(ex)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim dal As New InputList(Utility.ACCESS_FILE_PATH)
        Try

            Try

                If DataGridView1.SelectedRows.Count > 0 Then

                    dal.Open()

                    If Utility.ShowConfirmYesNo("Anda yakin menghapus data diatas ?") = Windows.Forms.DialogResult.Yes Then

                        For i As Integer = 0 To DataGridView1.SelectedRows.Count - 1
                            dal.HapusDetil(DataGridView1.Rows(DataGridView1.SelectedRows(i).Index).Cells("id").Value)
                        Next

                        ' The idheader is read from the grid before LoadDataList replaces its data
                        ' source, so the deleted rows are still readable here.
                        Call dal.UpdateHeader(DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("idheader").Value)

                        Call Me.LoadDataList()
                        Call Me.UpdateL3()
                        Call UpdateInduk()

                        Utility.ShowInfo("Data berhasil dihapus.")
                    End If

                End If
            Catch ex As Exception
                Utility.ShowError(ex)
            End Try

        Finally
            dal.Close()
            dal.Dispose()
        End Try

    End Sub
End Class
End Namespace
