Namespace SPT_1770
''' <summary>
''' One month's payment of PPh final PP 46 (form 12, "D.46"); the month is kept in ket3 from 0
''' (January), as Pp46 reads it.
''' </summary>
Public Class InputD46

    Private detil As DataTemplate.DetilList

    ''' <summary>
    ''' Empty (isEdit False) it adds a payment; otherwise it edits the stored one with this idList.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal isEdit As Boolean, ByVal idList As Double) As DialogResult
        detil = AmbilDetil(isEdit, idList)
        npwp.Text = detil.Npwp
        ket1.Text = detil.Ket1
        ket2.Text = detil.Ket2
        ket3.SelectedIndex = Val(detil.Ket3)
        a1.Text = FormatRupiah(detil.A1)
        a3.Text = FormatRupiah(detil.A3)
        Return MyBase.ShowDialog()
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            detil.Npwp = npwp.Text
            detil.Ket1 = ket1.Text
            detil.Ket2 = ket2.Text
            detil.Ket3 = ket3.SelectedIndex
            detil.A1 = FormatPlainNumber(a1.Text)
            detil.A3 = FormatPlainNumber(a3.Text)
            SimpanDetil(detil, 12, "D.46")
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Angka_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles npwp.KeyPress, a1.KeyPress, a3.KeyPress
        NumberOnly(e)
    End Sub

End Class
End Namespace
