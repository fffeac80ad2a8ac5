' Lists saved SPT returns that have no attachments in a grid and opens a print preview for the one
' the user selects. On load, each row gets two display columns derived from the SPT type and
' bookkeeping period. Button1_Click picks a document builder from the row's jnsSpt and idFormulir
' and stores the result in DocToPrint. It then loads the header into tplHdr and the taxpayer
' profile into tplPrf before showing the preview inside Main.
Imports System.Drawing.Printing
Imports DataTemplate

Partial Public Class ListCetak

    Private Sub ListCetak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dao As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Try
            dao.Open()
            Dim dt As DataTable = dao.GetListOfCetakanWithoutLampiran
            dt.Columns.Add("jnsSptString")
            dt.Columns.Add("periodeBuku")
            ' Builds the period text from the two month/year pairs, e.g. msBk1=1, thBk1=2015,
            ' msBk2=12, thBk2=2015 gives "1/2015 - 12/2015".
            For k As Integer = 0 To dt.Rows.Count - 1
                Select Case dt.Rows(k)("jnsspt")
                    Case JenisSPT.SPT17700115 : dt.Rows(k)("jnsSptString") = "1770"
                    Case JenisSPT.SPT1770S0115 : dt.Rows(k)("jnsSptString") = "1770 S"
                    ' Any jnsspt value other than the two matched types, including DBNull, is
                    ' shown as "1770 SS".
                    Case Else : dt.Rows(k)("jnsSptString") = "1770 SS"
                End Select
                dt.Rows(k)("periodeBuku") = dt.Rows(k)("msBk1").ToString & "/" & dt.Rows(k)("thBk1").ToString & " - " & _
                    dt.Rows(k)("msBk2").ToString & "/" & dt.Rows(k)("thBk2").ToString

            Next
            DataGridView1.DataSource = dt
            DataGridView1.Refresh()

        Catch ex As Exception
            ShowError(ex)
        Finally
            ' Runs whether or not loading failed, so the connection is released even after
            ' ShowError.
            dao.Close()
            dao.Dispose()
        End Try
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Entering any cell selects its whole row, so SelectedRows.Item(0) in Button1_Click
        ' follows the current cell.
        sender.Rows(e.RowIndex).Selected = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim daoSpt As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Dim daoWp As New DataAccess.ProfileWajibPajak(ACCESS_FILE_PATH)

        Try
            daoSpt.Open()
            daoWp.Open()
            ' With no selected row the click does nothing and no preview opens.
            If DataGridView1.SelectedRows.Count > 0 Then
                If CInt(DataGridView1.Rows(DataGridView1.SelectedRows.Item(0).Index).Cells("jnsSpt").Value) = JenisSPT.SPT17700115 Then
                    ' Only idFormulir 0 has a builder; any other form raises an exception that
                    ' ShowError reports.
                    Select Case DataGridView1.Rows(DataGridView1.SelectedRows.Item(0).Index).Cells("idFormulir").Value
                        Case 0
                            DocToPrint = PrepareInduk1770()
                        Case Else
                            Throw New Exception("UNDER CONSTRUCTION !")
                    End Select
                ElseIf CInt(DataGridView1.Rows(DataGridView1.SelectedRows.Item(0).Index).Cells("jnsSpt").Value) = JenisSPT.SPT1770S0115 Then
                    Select Case DataGridView1.Rows(DataGridView1.SelectedRows.Item(0).Index).Cells("idFormulir").Value
                        Case 0
                            DocToPrint = PrepareInduk1770S()
                        Case Else
                            Throw New Exception("UNDER CONSTRUCTION !")
                    End Select
                Else
                    Throw New Exception("UNDER CONSTRUCTION !")
                End If
                Dim prevDlg As New MyPrintPreviewDialog
                ' tplHdr and tplPrf are assigned after DocToPrint is built but before the preview
                ' is shown.
                tplHdr = daoSpt.GetHeaderSpt(CStr(DataGridView1.Rows(DataGridView1.SelectedRows.Item(0).Index).Cells("idspt").Value))
                tplPrf = daoWp.GetProfile()
                With prevDlg
                    .ClientSize = New Size(640, 480)
                    .UseAntiAlias = True
                    .Document = DocToPrint
                    .MdiParent = My.Forms.Main
                    .Show()
                End With
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            daoSpt.Close()
            daoSpt.Dispose()
            daoWp.Close()
            daoWp.Dispose()
        End Try
    End Sub


End Class
