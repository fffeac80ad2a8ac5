' Shows the detail rows of list "D.2.A" for the current SPT session and lets the user add, edit
' and delete them through the InputD2A dialog. After each confirmed change the grid is reloaded
' and UpdateInduk recalculates values on the parent IndukSpt record from the list header total.
' Adding first makes sure a LampiranSpt record with number 3 exists. Every data-access object is
' opened inside a Try and closed and disposed in its Finally.
Imports System.Data.OleDb
Namespace SPT_1770
Public Class L2

    ''' <summary>
    ''' Any exception from loading the grid is shown through ShowError, and CekReadOnly is then not
    ''' reached.
    ''' </summary>
    Private Sub L2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadDataList()
            CekReadOnly()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub CekReadOnly()

    End Sub

    Private Sub LoadDataList()
        ' Reads the detail table for the session's SPT id, number 3 and "D.2.A", drops five
        ' columns so they are not shown, and binds the rest to the grid.
        Dim listdetil As DataAccess.InputList = New DataAccess.InputList(ACCESS_FILE_PATH)
        Try
            listdetil.Open()

            Dim dlist = listdetil.GetListOfDetil(SESSION_SPT.IdSpt, 3, "D.2.A")

            dlist.Columns.Remove("a1")
            dlist.Columns.Remove("a2")

            dlist.Columns.Remove("ket1")
            dlist.Columns.Remove("ket2")
            dlist.Columns.Remove("ket3")


            DataGridView1.DataSource = dlist
            DataGridView1.Refresh()

            ' Selecting the first row gives Button2 and Button3 a selected row to act on before
            ' the user clicks anything.
            If DataGridView1.Rows.Count > 0 Then DataGridView1.Rows(0).Selected = True
        Finally
            listdetil.Close()
            listdetil.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole row of any entered cell, so SelectedRows follows the current cell for
    ''' editing and deleting.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        DataGridView1.Rows(e.RowIndex).Selected = True
    End Sub

    Private Function SimpanDataL2() As Boolean
        Dim dbAccess As DataAccess.LampiranSpt = New DataAccess.LampiranSpt(ACCESS_FILE_PATH)
        Try
            dbAccess.Open()

            ' An Id of -1 means no record is stored yet, so one is saved. The function either
            ' returns True or throws, and the caller's Catch handles the exception.
            Dim dataSpt As DataTemplate.LampiranSpt = dbAccess.GetLampiranSpt(SESSION_SPT.IdSpt, 3)
            If dataSpt.Id = -1 Then dbAccess.SimpanLampiranSpt(dataSpt, SESSION_SPT.IdSpt, 3)
            Return True
        Finally
            dbAccess.Close()
            dbAccess.Dispose()
        End Try
    End Function

    Private Sub UpdateInduk()
        'Parameter diisi tiap perubahan yang mempengaruhi Bagian D
        Dim indukSptDb As DataAccess.IndukSpt = New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Dim dbAccess As DataAccess.InputList = New DataAccess.InputList(ACCESS_FILE_PATH)
        Try
            indukSptDb.Open()
            dbAccess.Open()

            ' Nothing is written when the parent record does not exist.
            If indukSptDb.IsIndukExist(SESSION_SPT.IdSpt) Then
                Dim indukData As DataTemplate.IndukSpt = indukSptDb.GetInduk(SESSION_SPT.IdSpt)
                Dim headerData As DataTemplate.HeaderList = dbAccess.GetHeader(SESSION_SPT.IdSpt, 3, "D.2.A")

                ' The signed difference of Attribute31 and the header total sets Attribute35 to
                ' its magnitude and flags its sign in 33/34. For example, 500 - 800 = -300 gives
                ' 35 = 300, 33 = 0, 34 = 1.
                indukData.Attribute32 = headerData.JmlA3
                Dim pajakTerhutang As Double = indukData.Attribute31 - indukData.Attribute32
                indukData.Attribute35 = Math.Abs(pajakTerhutang)
                If pajakTerhutang = 0 Then
                    indukData.Attribute33 = 0
                    indukData.Attribute34 = 0

                ElseIf pajakTerhutang > 0 Then
                    indukData.Attribute33 = 1
                    indukData.Attribute34 = 0
                Else
                    indukData.Attribute33 = 0
                    indukData.Attribute34 = 1
                End If

                ' Subtracts Attribute38 from the signed amount to get a second balance. For
                ' example, -300 - 200 = -500 gives 42 = 500.
                Dim saldoPPhterhutang As Double = pajakTerhutang - indukData.Attribute38
                indukData.Attribute42 = Math.Abs(saldoPPhterhutang)
                ' The flags 39/40 and their dependent fields are reset only when they do not
                ' already match the balance's sign, so a consistent record keeps its other values.
                ' In VB, And binds tighter than Or, so the first line groups as one clause.
                If Not (saldoPPhterhutang = 0 And indukData.Attribute39 = 0 And indukData.Attribute40 = 0 Or
                   (saldoPPhterhutang > 0 And indukData.Attribute39 = 1 And indukData.Attribute40 = 0) Or
                   (saldoPPhterhutang < 0 And indukData.Attribute39 = 0 And indukData.Attribute40 = 1)) Then
                    If saldoPPhterhutang = 0 Then
                        indukData.Attribute39 = 0
                        indukData.Attribute40 = 0
                        indukData.Attribute41 = ""
                        indukData.Attribute43 = 0
                        indukData.Attribute45 = 0
                        indukData.Attribute46 = 0
                    ElseIf saldoPPhterhutang > 0 Then
                        indukData.Attribute39 = 1
                        indukData.Attribute40 = 0
                        indukData.Attribute43 = 0
                        indukData.Attribute45 = 0
                        indukData.Attribute46 = 0
                    Else
                        indukData.Attribute39 = 0
                        indukData.Attribute40 = 1
                        indukData.Attribute41 = ""
                        indukData.Attribute43 = 1
                        indukData.Attribute45 = 0
                        indukData.Attribute46 = 0
                    End If
                End If

                ' For example, an Attribute35 of 1,200,000 becomes 100,000 before formatting.
                If indukData.Attribute48 = 1 Then
                    indukData.Attribute47 = _
                        FormatPlainNumber(FormatRupiah(indukData.Attribute35 / 12, False), False)
                End If

                indukSptDb.EditInduk(SESSION_SPT.IdSpt, indukData)
            End If
        Finally
            indukSptDb.Close()
            indukSptDb.Dispose()
            dbAccess.Close()
            dbAccess.Dispose()
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            ' On OK the grid is reloaded and then UpdateInduk runs, which reads the header total
            ' again.
            If SimpanDataL2() Then
                If InputD2A.ShowDialog(False, -1) = Windows.Forms.DialogResult.OK Then
                    LoadDataList()
                    UpdateInduk()
                End If
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' Edits the row found by the id cell of the first selected row.
                If InputD2A.ShowDialog(True, DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("id").Value) = Windows.Forms.DialogResult.OK Then
                    LoadDataList()
                    UpdateInduk()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dbAccess As DataAccess.InputList = New DataAccess.InputList(ACCESS_FILE_PATH)
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                dbAccess.Open()
                Dim index As Integer
                If ShowConfirmYesNo("Anda yakin menghapus data diatas ?") = Windows.Forms.DialogResult.Yes Then
                    ' Deletes every selected row by id. The header is then updated once, using
                    ' idheader from the first selected row. This must run before UpdateInduk,
                    ' which reads the header total.
                    For index = 0 To DataGridView1.SelectedRows.Count - 1
                        dbAccess.HapusDetil(DataGridView1.Rows(DataGridView1.SelectedRows(index).Index).Cells("id").Value)
                    Next
                    dbAccess.UpdateHeader(DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("idheader").Value)
                    LoadDataList()
                    UpdateInduk()
                    ShowInfo("Data berhasil dihapus.")
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            dbAccess.Close()
            dbAccess.Dispose()
        End Try
    End Sub

End Class
End Namespace
