Imports Xunit
Imports OrangPribadi.eSPT
Imports OrangPribadi.eSPT.SPT_1770

''' <summary>
''' The lists of an open 1770 return, from Main's menu: Lampiran II, Lampiran IV and PP 46, each
''' entry added, changed and deleted through its dialog.
''' </summary>
Public Class LampiranTests

    ' The program with a 1770 return for 2016 made and open, and the list shown from the menu.
    Private Shared Function Buka(Of T As Form)(ByVal menu As Func(Of Main, ToolStripMenuItem), ByRef main As Main) As T
        ' The caller gets the main window through main, so its Finally can dispose it.
        main = Ui.StartMain(Ui.Profile())
        Ui.Buat(main, "2016")
        ' The caller's function picks the menu item and may click other items first.
        menu(main).PerformClick()
        ' Exactly one open child of type T must be shown.
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ' Adds two entries (isi with 0 and 1), changes the second (isi with 2) and deletes the first;
    ' gives what the dialog showed when opened for the change.
    Private Shared Function Kelola(Of T As Form)(ByVal tambah As Button, ByVal ubah As Button, ByVal hapus As Button, ByVal grid As DataGridView, ByVal isi As Action(Of T, Integer)) As String
        Dim dimuat As String = Nothing
        For n = 0 To 2
            ' k keeps this pass's number for the lambda, which reads it once the dialog is open.
            Dim k = n
            ' The full name is needed: in this block Ui would mean the local ui declared below,
            ' since VB names are case-insensitive.
            If k = 2 Then Tests.Ui.ClickRow(grid, 1)
            Dim ui As New Ui
            ui.OnForm(Of T)(Sub(f)
                                ' On the change pass, the dialog's inputs other than labels and
                                ' buttons are joined in tab order, showing what was loaded from
                                ' the selected row.
                                If k = 2 Then dimuat = String.Join("|", From c In f.Controls.Cast(Of Control)() Where Not TypeOf c Is Label AndAlso Not TypeOf c Is Button Order By c.TabIndex Select c.Text)
                                isi(f, k)
                                CType(f.Controls("Button1"), Button).PerformClick()
                            End Sub).Run(AddressOf If(k < 2, tambah, ubah).PerformClick)
        Next
        Ui.ClickRow(grid, 0)
        ' The delete is confirmed with Yes, and both the question and the success message must
        ' appear.
        Dim del As New Ui With {.Answer = DialogResult.Yes}
        del.Run(AddressOf hapus.PerformClick)
        Assert.Equal({"Anda yakin menghapus data diatas ?", "Data berhasil dihapus."}, del.Messages)
        Return dimuat
    End Function

    ' The rows a list shows, their visible cells joined.
    Private Shared Function Baris(ByVal grid As DataGridView) As String()
        ' Hidden cells are left out, and formatted values give amounts with separators such as
        ' 3,000,000.
        Return (From r In grid.Rows.Cast(Of DataGridViewRow)() Select String.Join("|", From c In r.Cells.Cast(Of DataGridViewCell)() Where c.Visible Select c.FormattedValue)).ToArray()
    End Function

    Private Shared Function Induk(ByVal kolom As String) As Object
        Return TestDb.Scalar(Ui.Db, "SELECT " & kolom & " FROM TbIndukSpt WHERE IdSpt = " & Utility.SESSION_SPT.IdSpt)
    End Function

    <Fact>
    Sub LampiranIIFollowsItsEntries()
        Dim main As Main = Nothing
        Try
            ' An Induk shown first gives way to the list, so that it can't save over the credits.
            Dim lama As SPT_1770.Induk = Nothing
            Dim l2 = Buka(Of L2)(Function(m)
                                     m.MenuInduk.PerformClick()
                                     lama = m.MdiChildren.OfType(Of SPT_1770.Induk)().Single()
                                     Return m.MenuL2
                                 End Function, main)
            ' Opening the list closed the Induk window shown before it.
            Assert.True(lama.IsDisposed)
            Dim dimuat = Kelola(Of InputD2A)(l2.Button1, l2.Button2, l2.Button3, l2.DataGridView1,
                Sub(f, n)
                    ' In a single-line If every statement after Then is conditional, so the change
                    ' pass alters only a3 and keeps entry 1's identity fields.
                    If n < 2 Then f.nama.Text = "PT Satu " & n : f.npwp.Text = "02987654321000" & n : f.nomor.Text = "B-" & n : f.tanggal.Value = New Date(2016, 3, 15 + n) : f.jnstrans.Text = "23"
                    f.a3.Text = {"1000000", "2500000", "3000000"}(n)
                End Sub)
            ' Entry 1 loaded: npwp "02987654321000" & 1, date 15 + 1 March, amount 2,500,000.
            Assert.Equal("PT Satu 1|029876543210001|B-1|16/03/2016|23|2,500,000", dimuat)
            Assert.Equal({"PT Satu 1|029876543210001|B-1|16/03/2016|23|3,000,000"}, Baris(l2.DataGridView1))
            ' The SQLite || joins the count 1 and the real 3000000 as "3000000.0".
            Assert.Equal("1|3000000.0", TestDb.Scalar(Ui.Db, "SELECT JmlBp || '|' || JmlA3 FROM TbHeaderList WHERE KdForm = 'D.2.A'"))
            ' Nothing is due before the credits, so the 3,000,000 credited is overpaid.
            Assert.Equal("3000000.0|0.0|1.0|3000000.0|3000000.0|1.0", Induk("A32 || '|' || A33 || '|' || A34 || '|' || A35 || '|' || A42 || '|' || A40"))

            main.MenuInduk.PerformClick()
            Dim baru = main.MdiChildren.OfType(Of SPT_1770.Induk)().Single()
            ' A newly opened Induk shows the credit, and saving it keeps A32 at 3,000,000.
            Assert.Equal("3,000,000", baru.I32.Text)
            Dim simpan As New Ui
            simpan.Run(Sub() baru.Button4.PerformClick())
            Assert.Equal({"Data berhasil disimpan"}, simpan.Messages)
            Assert.Equal(3000000.0, Induk("A32"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Sub LampiranIVFollowsItsThreeLists()
        Dim main As Main = Nothing
        Try
            Dim l4 = Buka(Of L4)(Function(m) m.MenuL4, main)
            Dim harta = Kelola(Of InputD4A)(l4.Button1, l4.Button2, l4.Button3, l4.DataGridView1,
                Sub(f, n)
                    ' The kind is chosen by list position: 13 is shown as "043 - Mobil" and 12 as
                    ' "042 - Sepeda motor".
                    f.jnstrans.SelectedIndex = {1, 13, 12}(n)
                    f.nama.Text = {"Tabungan BRI", "Mobil", "Mobil Avanza"}(n) : f.ket1.Text = "201" & n : f.a1.Text = {"5000000", "150000000", "175000000"}(n) : f.ket2.Text = "ket " & n
                End Sub)
            ' The debt and family lists sit on tabs 1 and 2, with their add, change and delete
            ' buttons numbered downward.
            l4.TabControl1.SelectedIndex = 1
            Dim utang = Kelola(Of InputD4B)(l4.Button6, l4.Button5, l4.Button4, l4.DataGridView2,
                Sub(f, n)
                    ' Position 1 is "102 - Kartu kredit" and position 3 is "109 - Utang lainnya".
                    f.jnstrans.SelectedIndex = {0, 1, 3}(n)
                    f.nama.Text = "Bank " & n : f.ket1.Text = "Jakarta " & n : f.ket2.Text = "201" & n : f.a1.Text = {"1000000", "2000000", "3000000"}(n)
                End Sub)
            l4.TabControl1.SelectedIndex = 2
            Dim keluarga = Kelola(Of InputD4C)(l4.Button9, l4.Button8, l4.Button7, l4.DataGridView3,
                Sub(f, n)
                    f.nama.Text = {"Ani", "Budi", "Budi S"}(n) : f.ket1.Text = "317" & n : f.ket2.Text = "Anak" : f.ket3.Text = {"Pelajar", "Pelajar", "Mahasiswa"}(n)
                End Sub)
            Assert.Equal({"043 - Mobil|Mobil|2011|150,000,000|ket 1", "102 - Kartu kredit|Bank 1|Jakarta 1|2011|2,000,000", "Budi|3171|Anak|Pelajar"}, {harta, utang, keluarga})
            Assert.Equal({"042 - Sepeda motor|Mobil Avanza|2012|175,000,000|ket 2"}, Baris(l4.DataGridView1))
            Assert.Equal({"109 - Utang lainnya|Bank 2|Jakarta 2|2012|3,000,000"}, Baris(l4.DataGridView2))
            Assert.Equal({"Budi S|3172|Anak|Mahasiswa"}, Baris(l4.DataGridView3))
            ' After each delete, every header holds only its remaining entry: 175,000,000 in
            ' assets, 3,000,000 in debts and one family member.
            Assert.Equal("175000000.0|3000000.0|1", TestDb.Scalar(Ui.Db, "SELECT (SELECT JmlA1 FROM TbHeaderList WHERE KdForm = 'D.4.A') || '|' || (SELECT JmlA1 FROM TbHeaderList WHERE KdForm = 'D.4.B') || '|' || (SELECT JmlBp FROM TbHeaderList WHERE KdForm = 'D.4.C')"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Pp46PaymentsFollowIntoLampiranIIIAndInduk()
        Dim main As Main = Nothing
        Try
            Dim pp = Buka(Of Pp46)(Function(m) m.MenuPp46, main)
            Dim dimuat = Kelola(Of InputD46)(pp.Button1, pp.Button2, pp.Button3, pp.DataGridView1,
                Sub(f, n)
                    f.npwp.Text = "01234567890100" & n : f.ket1.Text = "KPP Menteng" : f.ket2.Text = "Jl. Sabang " & n
                    ' ket3 is a month chosen by position: 1 is Februari and 2 is Maret.
                    f.ket3.SelectedIndex = {0, 1, 2}(n) : f.a1.Text = {"100000000", "200000000", "240000000"}(n) : f.a3.Text = {"1000000", "2000000", "2400000"}(n)
                End Sub)
            Assert.Equal("012345678901001|KPP Menteng|Jl. Sabang 1|Februari|200,000,000|2,000,000", dimuat)
            Assert.Equal({"012345678901002|KPP Menteng|Jl. Sabang 2|Maret|240,000,000|2,400,000"}, Baris(pp.DataGridView1))
            ' Form 4 holds only the remaining payment: turnover 240,000,000 and tax 2,400,000 in
            ' both A32 and A33.
            Assert.Equal("240000000.0|2400000.0|2400000.0", TestDb.Scalar(Ui.Db, "SELECT A31 || '|' || A32 || '|' || A33 FROM TbLampiranSpt WHERE IdFormulir = 4"))
            Assert.Equal(1.0, Induk("A63"))
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
