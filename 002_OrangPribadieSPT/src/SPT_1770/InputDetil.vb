Namespace SPT_1770
''' <summary>
''' What the lists' entry dialogs (InputD2A, InputD4A, InputD4B, InputD4C, InputD46) share: the
''' entry they open with, its saving in the open return, and the lists of reference codes.
''' </summary>
Friend Module InputDetil

    ''' <summary>
    ''' The stored entry with this idList to edit, or a new one (IdList -1) to add.
    ''' </summary>
    Friend Function AmbilDetil(ByVal isEdit As Boolean, ByVal idList As Double) As DataTemplate.DetilList
        If Not isEdit Then Return New DataTemplate.DetilList
        Dim dal As New DataAccess.InputList(ACCESS_FILE_PATH)
        Try
            dal.Open()
            Return dal.GetDetil(idList)
        Finally
            dal.Close()
            dal.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' A new entry is added to the list of this form and KdForm in the open return, a loaded one
    ''' is saved over itself; the list's header totals follow either way.
    ''' </summary>
    Friend Sub SimpanDetil(ByVal detil As DataTemplate.DetilList, ByVal idForm As Integer, ByVal kdForm As String)
        Dim dal As New DataAccess.InputList(ACCESS_FILE_PATH)
        Try
            dal.Open()
            If detil.IdList = -1 Then
                dal.SimpanDetil(detil, SESSION_SPT.IdSpt, idForm, kdForm)
            Else
                dal.UpdateDetil(detil)
            End If
        Finally
            dal.Close()
            dal.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a drop-down from a reference table read as id, code, name: it shows "code - name" and
    ''' gives the id as text, which the entry keeps in JnsTrans. The first code is selected.
    ''' </summary>
    Friend Sub IsiKode(ByVal kode As ComboBox, ByVal baca As Func(Of DataAccess.Referensi, DataTable))
        Dim ref As New DataAccess.Referensi(ACCESS_FILE_PATH)
        Try
            ref.Open()
            Dim dt As DataTable = baca(ref)
            dt.Columns.Add("tampil", GetType(String), dt.Columns(1).ColumnName & " + ' - ' + " & dt.Columns(2).ColumnName)
            dt.Columns.Add("nilai", GetType(String), "Convert(" & dt.Columns(0).ColumnName & ", 'System.String')")
            kode.DisplayMember = "tampil"
            kode.ValueMember = "nilai"
            kode.DataSource = dt
        Finally
            ref.Close()
            ref.Dispose()
        End Try
    End Sub

End Module
End Namespace
