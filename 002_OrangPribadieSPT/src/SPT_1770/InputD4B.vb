Namespace SPT_1770
''' <summary>
''' One debt of Lampiran IV (form 5, "D.4.B"), with its TbRefUtang code.
''' </summary>
Public Class InputD4B

    Private detil As DataTemplate.DetilList

    ''' <summary>
    ''' Empty (isEdit False) it adds a debt; otherwise it edits the stored one with this idList.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal isEdit As Boolean, ByVal idList As Double) As DialogResult
        detil = AmbilDetil(isEdit, idList)
        IsiKode(jnstrans, Function(r) r.GetListOfRefUtang())
        If isEdit Then jnstrans.SelectedValue = detil.JnsTrans
        nama.Text = detil.Nama
        ket1.Text = detil.Ket1
        ket2.Text = detil.Ket2
        a1.Text = FormatRupiah(detil.A1)
        Return MyBase.ShowDialog()
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            detil.JnsTrans = jnstrans.SelectedValue
            detil.Nama = nama.Text
            detil.Ket1 = ket1.Text
            detil.Ket2 = ket2.Text
            detil.A1 = FormatPlainNumber(a1.Text)
            SimpanDetil(detil, 5, "D.4.B")
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Angka_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ket2.KeyPress, a1.KeyPress
        NumberOnly(e)
    End Sub

End Class
End Namespace
