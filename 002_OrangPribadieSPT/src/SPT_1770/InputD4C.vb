Namespace SPT_1770
''' <summary>
''' One family member of Lampiran IV (form 5, "D.4.C").
''' </summary>
Public Class InputD4C

    Private detil As DataTemplate.DetilList

    ''' <summary>
    ''' Empty (isEdit False) it adds a member; otherwise it edits the stored one with this idList.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal isEdit As Boolean, ByVal idList As Double) As DialogResult
        detil = AmbilDetil(isEdit, idList)
        nama.Text = detil.Nama
        ket1.Text = detil.Ket1
        ket2.Text = detil.Ket2
        ket3.Text = detil.Ket3
        Return MyBase.ShowDialog()
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            detil.Nama = nama.Text
            detil.Ket1 = ket1.Text
            detil.Ket2 = ket2.Text
            detil.Ket3 = ket3.Text
            SimpanDetil(detil, 5, "D.4.C")
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

End Class
End Namespace
