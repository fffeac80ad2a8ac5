' Lists three sets of detail rows for attachment 5 of the current SPT (keys "D.4.A", "D.4.B" and
' "D.4.C"), each in its own grid, and lets the user add, edit and delete rows. Each loader opens
' an InputList on ACCESS_FILE_PATH, removes columns from the fetched table, binds the grid and
' selects row 0. Add buttons first call SimpanDataL4 so the attachment record exists, then open an
' input dialog. Edit buttons pass the first selected row's id to that dialog. Delete buttons
' remove every selected row, update the header and reload, so each grid is rebuilt after any
' change.
Imports DataAccess
Imports DataTemplate

Namespace SPT_1770
Public Class L4

#Region "Form Events"


    ''' <summary>
    ''' The loaders run in order inside one Try, so an exception in A stops B and C from loading and
    ''' is shown through ShowError.
    ''' </summary>
    Private Sub L4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadDataListA()
            LoadDataListB()
            LoadDataListC()

            CekReadOnly()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

    Private Sub CekReadOnly()

    End Sub

    ''' <summary>
    ''' Fills grid 1 from GetListOfDetilHarta; the "idA" and "idheaderA" columns must stay in the
    ''' table because the edit and delete handlers read them.
    ''' </summary>
    Private Sub LoadDataListA()
        Dim Data As New InputList(ACCESS_FILE_PATH)
        Try
            Data.Open()
            Dim Lists As DataTable = Data.GetListOfDetilHarta(SESSION_SPT.IdSpt, 5, "D.4.A")
            ' Columns.Remove throws if the column is absent; the caller's Catch then reports it.
            Lists.Columns.Remove("kdHarta")
            DataGridView1.DataSource = Lists
            DataGridView1.Refresh()
            ' Selecting row 0 after each reload gives the edit and delete buttons a selected row
            ' to work on; the count check avoids indexing an empty grid.
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.Rows(0).Selected = True
            End If
        Finally
            ' Close and Dispose sit in Finally so they run even when the query or a column removal
            ' throws.
            Data.Close()
            Data.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as LoadDataListA, for grid 2 via GetListOfDetilUtang and the "D.4.B" key.
    ''' </summary>
    Private Sub LoadDataListB()
        Dim Data As New InputList(ACCESS_FILE_PATH)
        Try
            Data.Open()
            Dim Lists As DataTable = Data.GetListOfDetilUtang(SESSION_SPT.IdSpt, 5, "D.4.B")
            Lists.Columns.Remove("kdUtang")
            DataGridView2.DataSource = Lists
            DataGridView2.Refresh()
            If DataGridView2.Rows.Count > 0 Then
                DataGridView2.Rows(0).Selected = True
            End If
        Finally
            Data.Close()
            Data.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps for grid 3 via GetListOfDetil; seven columns are dropped here, while "idC" and
    ''' "idheaderC" are kept for the buttons.
    ''' </summary>
    Private Sub LoadDataListC()
        Dim Data As New InputList(ACCESS_FILE_PATH)
        Try
            Data.Open()
            Dim Lists As DataTable = Data.GetListOfDetil(SESSION_SPT.IdSpt, 5, "D.4.C")
            Lists.Columns.Remove("npwp")
            Lists.Columns.Remove("nomor")
            Lists.Columns.Remove("tanggal")
            Lists.Columns.Remove("jnstrans")
            Lists.Columns.Remove("a1")
            Lists.Columns.Remove("a2")
            Lists.Columns.Remove("a3")
            DataGridView3.DataSource = Lists
            DataGridView3.Refresh()
            If DataGridView3.Rows.Count > 0 Then
                DataGridView3.Rows(0).Selected = True
            End If
        Finally
            Data.Close()
            Data.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole row when any cell is entered, so SelectedRows follows the cell the user is
    ''' on.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        DataGridView1.Rows(e.RowIndex).Selected = True

    End Sub
    Private Sub DataGridView2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        DataGridView2.Rows(e.RowIndex).Selected = True
    End Sub
    Private Sub DataGridView3_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellEnter
        DataGridView3.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Reads the attachment record for IdSpt with the value 5. A record whose Id is -1 is passed to
    ''' SimpanLampiranSpt; any other Id writes nothing.
    ''' </summary>
    Private Function SimpanDataL4() As Boolean
        Dim m As New DataAccess.LampiranSpt(ACCESS_FILE_PATH)
        Try
            m.Open()

            Dim lampiran As DataTemplate.LampiranSpt = m.GetLampiranSpt(SESSION_SPT.IdSpt, 5)
            If lampiran.Id = -1 Then
                m.SimpanLampiranSpt(lampiran, SESSION_SPT.IdSpt, 5)
            End If
            ' True is returned on every path that does not throw. A failure reaches the caller as
            ' an exception, not as False.
            Return True

        Finally
            m.Close()
            m.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Adds to section A. The arguments False and -1 open the dialog without an existing id, and
    ''' the grid reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If SimpanDataL4() Then
                If InputD4A.ShowDialog(False, -1) = DialogResult.OK Then
                    LoadDataListA()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' Only the first selected row is edited, found through its "idA" cell.
                If InputD4A.ShowDialog(True, DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("idA").Value) = DialogResult.OK Then
                    LoadDataListA()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The InputList is created before the selection check so Finally can close and dispose it on
    ''' every path.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim m As New InputList(ACCESS_FILE_PATH)
        Try
            If DataGridView1.SelectedRows.Count > 0 Then

                m.Open()

                ' The connection is opened before the prompt; answering No leaves all data
                ' unchanged.
                If ShowConfirmYesNo("Anda yakin menghapus data diatas ?") = DialogResult.Yes Then

                    ' Each selected row is deleted by its "idA" value, one call per row.
                    For i As Integer = 0 To DataGridView1.SelectedRows.Count - 1
                        m.HapusDetil(DataGridView1.Rows(DataGridView1.SelectedRows(i).Index).Cells("idA").Value)
                    Next

                    ' UpdateHeader runs once, with the first selected row's header id. It has to
                    ' be read before LoadDataListA rebinds the grid and clears the selection.
                    m.UpdateHeader(DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("idheaderA").Value)

                    ' Reloading drops the deleted rows from the grid and selects row 0 again.
                    LoadDataListA()
                    ShowInfo("Data berhasil dihapus.")

                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            m.Close()
            m.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Add for section B: same flow as Button1, using InputD4B and LoadDataListB.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            If SimpanDataL4() Then
                If InputD4B.ShowDialog(False, -1) = DialogResult.OK Then
                    LoadDataListB()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Edit for section B, keyed by the first selected row's "idB".
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            If DataGridView2.SelectedRows.Count > 0 Then
                If InputD4B.ShowDialog(True, DataGridView2.Rows(DataGridView2.SelectedRows(0).Index).Cells("idB").Value) = DialogResult.OK Then
                    LoadDataListB()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete for section B: same sequence as Button3, using "idB" per row and "idheaderB" from the
    ''' first selected row.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim m As New InputList(ACCESS_FILE_PATH)
        Try
            If DataGridView2.SelectedRows.Count > 0 Then

                m.Open()

                If ShowConfirmYesNo("Anda yakin menghapus data diatas ?") = DialogResult.Yes Then

                    For i As Integer = 0 To DataGridView2.SelectedRows.Count - 1
                        m.HapusDetil(DataGridView2.Rows(DataGridView2.SelectedRows(i).Index).Cells("idB").Value)
                    Next

                    m.UpdateHeader(DataGridView2.Rows(DataGridView2.SelectedRows(0).Index).Cells("idheaderB").Value)

                    LoadDataListB()
                    ShowInfo("Data berhasil dihapus.")

                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            m.Close()
            m.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Add for section C, through InputD4C after SimpanDataL4 succeeds.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            If SimpanDataL4() Then
                If InputD4C.ShowDialog(False, -1) = DialogResult.OK Then
                    LoadDataListC()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edit for section C, keyed by the first selected row's "idC".
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            If DataGridView3.SelectedRows.Count > 0 Then
                If InputD4C.ShowDialog(True, DataGridView3.Rows(DataGridView3.SelectedRows(0).Index).Cells("idC").Value) = DialogResult.OK Then
                    LoadDataListC()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete for section C: removes each selected row by "idC", updates the header from
    ''' "idheaderC", then reloads grid 3.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim m As New InputList(ACCESS_FILE_PATH)
        Try
            If DataGridView3.SelectedRows.Count > 0 Then

                m.Open()

                If ShowConfirmYesNo("Anda yakin menghapus data diatas ?") = DialogResult.Yes Then

                    For i As Integer = 0 To DataGridView3.SelectedRows.Count - 1
                        m.HapusDetil(DataGridView3.Rows(DataGridView3.SelectedRows(i).Index).Cells("idC").Value)
                    Next

                    m.UpdateHeader(DataGridView3.Rows(DataGridView3.SelectedRows(0).Index).Cells("idheaderC").Value)

                    LoadDataListC()
                    ShowInfo("Data berhasil dihapus.")

                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            m.Close()
            m.Dispose()
        End Try
    End Sub
End Class
End Namespace
