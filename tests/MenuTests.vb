Imports Xunit
Imports OrangPribadi.eSPT

''' <summary>
''' From the main window's menu: a return's assets exported to CSV and imported from it, the
''' print preview of a return's main page, and the PH/MT sheet.
''' </summary>
Public Class MenuTests

    ' A return's header and empty Induk row, straight into the database; gives its id.
    Private Shared Function Spt(ByVal jenis As Integer, ByVal tahun As Integer, ByVal revisi As Integer) As String
        ' Both accessors are disposed when the return is made; the Induk row is left empty.
        Using h As New DataAccess.HeaderSpt(Ui.Db), i As New DataAccess.IndukSpt(Ui.Db)
            h.Open() : i.Open()
            h.CreateSpt(CStr(jenis), tahun, revisi, 1, tahun, 12, tahun)
            Dim id = h.GetHeaderSpt(CStr(jenis), tahun, revisi, 1, tahun, 12, tahun).Id
            i.SimpanInduk(id, New DataTemplate.IndukSpt)
            Return id
        End Using
    End Function

    Private Shared Function Child(Of T As Form)(ByVal main As Main) As T
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ' Mono shows a file or folder dialog in a window of its own (CommonDialog.DialogForm): the
    ' step makes the choice on the dialog, then presses the window's OK button.
    Private Shared Function OnDialog(Of T As CommonDialog)(ByVal ui As Ui, ByVal pilih As Action(Of T)) As Ui
        ' The window type is not public, so it is found by reflection.
        Dim jendela = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        Dim langkah As Action(Of Form) = Sub(f)
                                             ' The window's private owner field holds the dialog
                                             ' itself, which receives the choice before OK.
                                             pilih(CType(jendela.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), T))
                                             f.AcceptButton.PerformClick()
                                         End Sub
        ' OnForm is made generic over DialogForm by reflection, because a non-public type can't be
        ' written as a type argument.
        Return CType(GetType(Ui).GetMethod("OnForm").MakeGenericMethod(jendela).Invoke(ui, {langkah}), Ui)
    End Function

    <Fact>
    Sub ExportAssetsToCsv()
        Dim main = Ui.StartMain(Ui.Profile())
        ' A fresh folder with a unique name receives the exported files and is removed in Finally.
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Try
            ' Type 0 is the 1770 for 2016 and type 1 the 1770 S for 2015, each revision 0.
            Dim id1770 = Spt(0, 2016, 0), id1770S = Spt(1, 2015, 0)
            Using l As New DataAccess.LampiranSpt(Ui.Db), i As New DataAccess.InputList(Ui.Db), r As New DataAccess.Referensi(Ui.Db)
                l.Open() : i.Open() : r.Open()
                l.SimpanLampiranSpt(New DataTemplate.LampiranSpt, id1770, 5)
                i.SimpanDetil(New DataTemplate.DetilList With {.JnsTrans = r.GetIdKodeHarta("061"), .Nama = "Rumah", .Ket1 = "2010", .A1 = 500000000, .Ket2 = "Jakarta"}, id1770, 5, "D.4.A")
                l.SimpanLampiranSpt(New DataTemplate.LampiranSpt, id1770S, 8)
                ' A 1770 S return keeps its assets under form 8, list "D.2.Bs".
                i.SimpanDetil(New DataTemplate.DetilList With {.JnsTrans = r.GetIdKodeHarta("043"), .Nama = "Mobil", .Ket1 = "2014", .A1 = 150000000, .Ket2 = "B 1234 CD"}, id1770S, 8, "D.2.Bs")
            End Using

            main.MenuEkspor.PerformClick()
            Dim f = Child(Of ExporHarta)(main)
            Dim header = "Tahun Pajak;Pembetulan;Kode Harta;Jenis Harta;Tahun Perolehan;Harga Perolehan;Keterangan"
            ' The returns are listed by year: the 1770 S one for 2015 first.
            Dim expected = {({"120150.csv", header, "2015;0;043;Mobil;2014;150000000;B 1234 CD"}),
                            ({"020160.csv", header, "2016;0;061;Rumah;2010;500000000;Jakarta"})}
            For r As Integer = 0 To 1
                ' Tests.Ui is written out because the local ui declared below would take the name
                ' Ui in this block.
                Tests.Ui.ClickRow(f.DataGridView1, r)
                Dim ui = OnDialog(Of FolderBrowserDialog)(New Ui, Sub(d) d.SelectedPath = dir)
                ui.Run(Sub()
                           f.Button4.PerformClick()
                           ' The export is taken to be over once Button4 is enabled again.
                           Ui.WaitUntil(Function() f.Button4.Enabled)
                       End Sub)
                Assert.Empty(ui.Messages)
                Assert.Equal(" [SELESAI]", f.LblStatus.Text)
                ' The file holds the header line and one line per asset, values separated by
                ' semicolons.
                Assert.Equal(expected(r).Skip(1), IO.File.ReadAllLines(IO.Path.Combine(dir, expected(r)(0))))
            Next
        Finally
            main.Dispose()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Sub ImportAssetsFromCsv()
        Dim main = Ui.StartMain(Ui.Profile())
        Dim csv = IO.Path.GetTempFileName()
        Try
            Dim id1770 = Spt(0, 2016, 0), id1770S = Spt(1, 2015, 0)
            IO.File.WriteAllLines(csv, {"Tahun Pajak;Pembetulan;Kode Harta;Jenis Harta;Tahun Perolehan;Harga Perolehan;Keterangan",
                                        "2016;0;061;Rumah Ma'ruf;2010;500000000;Jakarta",
                                        "2015;0;043;Mobil;2014;150000000;B 1234 CD",
                                        "2016;0;061;Rumah;2010",
                                        "2016;0;999;Kapal;2012;1000;Laut"})
            main.MenuImpor.PerformClick()
            Dim f = Child(Of ImporHarta)(main)
            ' The file's name typed in the dialog's box; the file read, then its good lines saved.
            Dim namaFile = GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim ui = OnDialog(Of OpenFileDialog)(New Ui, Sub(d) CType(namaFile.GetValue(d), ComboBox).Text = csv)
            ' Each step's worker lets go of the file and the database when it ends.
            Dim pekerja = GetType(ImporHarta).GetField("ThreadImport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim langkah As Action(Of Button) = Sub(tombol)
                                                   ' Open files are listed before each step, so only
                                                   ' those left open by the step are checked.
                                                   Dim sebelum = Ui.OpenFiles()
                                                   tombol.PerformClick()
                                                   Ui.WaitUntil(Function() f.Button4.Enabled)
                                                   ' The worker thread is joined, so its files are
                                                   ' closed before the check.
                                                   CType(pekerja.GetValue(f), Threading.Thread).Join()
                                                   Assert.DoesNotContain(Ui.OpenFiles().Except(sebelum), Function(s) s.EndsWith(csv) OrElse s.EndsWith("Database.accdb"))
                                               End Sub
            ui.Run(Sub()
                       ' Button1 reads the chosen file and Button4 saves its valid lines.
                       langkah(f.Button1)
                       langkah(f.Button4)
                   End Sub)
            Assert.Empty(ui.Messages)
            Dim invalid = CType(f.DataGridView2.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("nomor") & " " & r("keterror"))
            ' Rejected lines come back with their number and reason: 3 for the column count and 4
            ' for code 999.
            Assert.Equal({"3 Jumlah kolom tidak sesuai", "4 Kode Harta tidak terdaftar."}, invalid)

            Using i As New DataAccess.InputList(Ui.Db)
                i.Open()
                Dim harta = i.GetListOfDetilHarta(id1770, 5, "D.4.A").Rows(0)
                Assert.Equal({"061", "Rumah Ma'ruf", "2010", "Jakarta"}, {harta("kdHarta"), harta("nama"), harta("ket1"), harta("ket2")})
                Assert.Equal(500000000.0, i.GetHeader(id1770, 5, "D.4.A").JmlA1)
                harta = i.GetListOfDetilHarta(id1770S, 8, "D.2.Bs").Rows(0)
                Assert.Equal({"043", "Mobil", "2014", "B 1234 CD"}, {harta("kdHarta"), harta("nama"), harta("ket1"), harta("ket2")})
                Assert.Equal(150000000.0, i.GetHeader(id1770S, 8, "D.2.Bs").JmlA1)
            End Using
            ' Only the two valid lines became detail rows.
            Assert.Equal(2L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbDetilList"))
        Finally
            main.Dispose()
            IO.File.Delete(csv)
        End Try
    End Sub

    ' Draws the document's page as the preview does; gives whether the box holds ink.
    Private Shared Function Bertinta(ByVal doc As Drawing.Printing.PrintDocument, ByVal box As Rectangle) As Boolean
        ' The preview controller draws the page to an image instead of sending it to a printer.
        Dim preview As New Drawing.Printing.PreviewPrintController
        doc.PrintController = preview
        doc.Print()
        Using page = CType(preview.GetPreviewPageInfo().Single().Image, Bitmap)
            ' Any pixel in the box with brightness below 0.5 counts as ink.
            Return Enumerable.Range(box.Left, box.Width).Any(Function(x) Enumerable.Range(box.Top, box.Height).Any(Function(y) page.GetPixel(x, y).GetBrightness() < 0.5))
        End Using
    End Function

    <Fact>
    Sub PrintPreviewOfTheMainPage()
        Dim main = Ui.StartMain(Ui.Profile())
        Try
            ' Revision 1 of a 1770, a 1770 S and a 1770 SS return (which the program does not make).
            For jenis As Integer = 0 To 2
                ' Type 0 gets 2016, 1 gets 2015 and 2 gets 2014, all revision 1.
                Spt(jenis, 2016 - jenis, 1)
            Next

            main.MenuCetak.PerformClick()
            Dim f = Child(Of ListCetak)(main)
            ' Listed by year, the 1770 SS for 2014 comes first, so rows 1 and 2 are the 1770 S and
            ' the 1770.
            Assert.Equal({"1770 SS", "1770 S", "1770"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("jnsSptString").Value))
            ' Each main page is drawn with the mark in its revision box.
            Dim kotak = {Rectangle.Empty, New Rectangle(656, 91, 18, 13), New Rectangle(596, 129, 18, 13)}
            For r As Integer = 1 To 2
                Tests.Ui.ClickRow(f.DataGridView1, r)
                Dim ui As New Ui
                ui.Run(Sub() f.Button1.PerformClick())
                Assert.Empty(ui.Messages)
                ' Last is the preview just opened; it must belong to the main window.
                Dim preview = main.MdiChildren.OfType(Of MyPrintPreviewDialog)().Last()
                Assert.Same(main, preview.MdiParent)
                Assert.True(Bertinta(preview.Document, kotak(r)))
            Next
            ' Both previews stay open, one for each printed return.
            Assert.Equal(2, main.MdiChildren.OfType(Of MyPrintPreviewDialog)().Count())

            Ui.ClickRow(f.DataGridView1, 0)
            Dim refused As New Ui
            refused.Run(Sub() f.Button1.PerformClick())
            Assert.Equal({"UNDER CONSTRUCTION !"}, refused.Messages)
        Finally
            main.Dispose()
        End Try
    End Sub

    ' Leaves a box of the sheet, as a user tabbing on does.
    Private Shared Sub Isi(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        ' OnLeave is protected, so it is invoked by reflection to fire the box's Leave handlers
        ' without moving focus.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub PhMtSheet()
        Dim main = Ui.StartMain(Ui.Profile(kewajibanPasangan:=3))
        Try
            Ui.Buat(main, "2015")
            Dim id = Utility.SESSION_SPT.IdSpt
            main.MenuPhMt.PerformClick()
            Dim f = Child(Of PhMt)(main)
            Isi(f.I1, "300000000")
            Isi(f.I2, "200000000")
            Isi(f.I18, "2")
            Dim simpan As New Ui
            simpan.Run(Sub() f.Button4.PerformClick())
            Assert.Equal({"Data berhasil disimpan."}, simpan.Messages)

            ' PTKP for 2015: 36,000,000 twice, and 3,000,000 for marriage and for each of two
            ' dependants; the tax on 419,000,000 by the four brackets, shared 300 to 200.
            Using l As New DataAccess.LampiranSpt(Ui.Db), i As New DataAccess.IndukSpt(Ui.Db)
                l.Open() : i.Open()
                Dim t = l.GetLampiranSpt(id, 11)
                ' 300M + 200M = 500M; PTKP is 36M×2 + 3M + 3M×2 = 81M; 500M − 81M = 419M; the tax
                ' is 2.5M + 30M + 42.25M = 74.75M, of which 3/5 is 44.85M and 2/5 is 29.9M.
                Assert.Equal({500000000.0, 81000000, 419000000, 2500000, 30000000, 42250000, 0, 74750000, 44850000, 29900000},
                             {t.Attribute17, t.Attribute19, t.Attribute20, t.Attribute22, t.Attribute24, t.Attribute26, t.Attribute28, t.Attribute29, t.Attribute30, t.Attribute31})
                Dim induk = i.GetInduk(id)
                ' Induk receives the 81,000,000 PTKP, the two dependants and the taxpayer's
                ' 44,850,000 share.
                Assert.Equal({1.0, 0, 1, 2, 81000000, 44850000, 1}, {induk.Attribute9, induk.Attribute10, induk.Attribute25, induk.Attribute26, induk.Attribute27, induk.Attribute29, induk.Attribute61})
            End Using
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
