Namespace SPT_1770
''' <summary>
''' One entry of Lampiran II's list (form 3, "D.2.A"): a withholding slip and the tax on it.
''' </summary>
Public Class InputD2A

    Private detil As DataTemplate.DetilList

    ''' <summary>
    ''' Empty (isEdit False) it adds an entry; otherwise it edits the stored one with this idList.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal isEdit As Boolean, ByVal idList As Double) As DialogResult
        detil = AmbilDetil(isEdit, idList)
        nama.Text = detil.Nama
        npwp.Text = detil.Npwp
        nomor.Text = detil.Nomor
        tanggal.Value = If(detil.Tanggal = "", Today, Date.ParseExact(detil.Tanggal, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
        jnstrans.Text = detil.JnsTrans
        a3.Text = FormatRupiah(detil.A3)
        Return MyBase.ShowDialog()
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            detil.Nama = nama.Text
            detil.Npwp = npwp.Text
            detil.Nomor = nomor.Text
            detil.Tanggal = tanggal.Value.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
            detil.JnsTrans = jnstrans.Text
            detil.A3 = FormatPlainNumber(a3.Text)
            SimpanDetil(detil, 3, "D.2.A")
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Angka_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles npwp.KeyPress, a3.KeyPress
        NumberOnly(e)
    End Sub

End Class
End Namespace
