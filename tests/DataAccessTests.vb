Imports Xunit
Imports DataAccess

Public Class DataAccessTests

    ''' <summary>
    ''' Open is called before the accessor is handed back, so each test can build and open an
    ''' accessor in one expression.
    ''' </summary>
    Private Shared Function Opened(Of T As MsAccess)(ByVal x As T) As T
        x.Open()
        Return x
    End Function

    ' Makes a 1770 header with its Induk row and attachment 5; returns its IdSpt.
    Private Shared Function NewSpt(ByVal file As String, ByVal th As Integer, ByVal rev As Integer, Optional ByVal ms1 As Integer = 1) As String
        Dim h = Opened(New HeaderSpt(file))
        ' Arguments are: form type "0", tax year, revision, starting month (read back as MsBk1),
        ' book start year, closing month 12 and book end year.
        h.CreateSpt("0", th, rev, ms1, th, 12, th)
        ' The new header's Id is found by reading it back with the same seven values.
        Dim id As String = h.GetHeaderSpt("0", th, rev, ms1, th, 12, th).Id
        ' Each header gets an Induk row, which is why GetListOfHeaderSptWithInduk later counts
        ' every return made here.
        Opened(New IndukSpt(file)).SimpanInduk(id, New DataTemplate.IndukSpt With {.Attribute1 = "012345678901000", .Attribute12 = 1000})
        ' An empty attachment is saved under form 5, the form the D.4.A lists below are stored
        ' under; form 3 gets none, and saving a list entry under it throws.
        Opened(New LampiranSpt(file)).SimpanLampiranSpt(New DataTemplate.LampiranSpt, id, 5)
        Return id
    End Function

    <Fact>
    Sub UsersLoginPasswordAndUpdates()
        ' Created with False, this file starts at version 1.0.0, and the three updates, in this
        ' order, bring it to 1.6.0.
        Dim file = TestDb.Create(False)
        Dim u = Opened(New Users(file))
        Assert.Equal("1.0.0", u.GetDbVersion())
        u.Update13() : u.Update15() : u.Update16()
        Assert.Equal("1.6.0", u.GetDbVersion())
        ' One of the updates adds the PP 46-2013 payment form as Id 12; Scalar gives it as a Long.
        Assert.Equal(12L, TestDb.Scalar(file, "SELECT Id FROM TbRefFormulir WHERE NamaFormulir = 'Daftar Pembayaran PP 46-2013'"))
        ' The user name matches in any case ("administrator" and "Administrator"), while a wrong
        ' password fails.
        Assert.True(u.LoginValid("administrator", "admin"))
        Assert.False(u.LoginValid("Administrator", "salah"))
        ' EditPassword returns the number of rows changed, one for the single administrator.
        Assert.Equal(1, u.EditPassword("Administrator", "baru"))
        Assert.True(u.LoginValid("Administrator", "baru"))
        Assert.False(u.LoginValid("Administrator", "admin"))
    End Sub

    <Fact>
    Sub ProfileInsertEditRead()
        Dim p = Opened(New ProfileWajibPajak(TestDb.Create()))
        Assert.False(p.IsProfileExist())
        ' With no profile stored, GetProfile gives an empty npwp instead of failing.
        Assert.Equal("", p.GetProfile().npwp)
        p.InsertProfile(New DataTemplate.ProfileWajibPajak With {.npwp = "012345678901000", .nama = "Budi", .kewajibanPasangan = 3})
        Assert.True(p.IsProfileExist())
        ' The edit writes every field: kewajibanPasangan, left unset here, reads back as 0 instead
        ' of the 3 inserted.
        Assert.Equal(1, p.EditProfile(New DataTemplate.ProfileWajibPajak With {.npwp = "012345678901000", .nama = "Budi S", .buku2 = 6, .npwpPasangan = "099"}))
        Dim f = p.GetProfile()
        Assert.Equal("012345678901000", f.npwp)
        Assert.Equal("Budi S", f.nama)
        Assert.Equal(6, f.buku2)
        Assert.Equal(0, f.kewajibanPasangan)
        Assert.Equal("099", f.npwpPasangan)
        ' No profile has npwp "1", so no row changes and 0 comes back.
        Assert.Equal(0, p.EditProfile(New DataTemplate.ProfileWajibPajak With {.npwp = "1"}))
    End Sub

    <Fact>
    Sub SspPayments()
        Dim file = TestDb.Create()
        Dim id = NewSpt(file, 2016, 0)
        Dim s = Opened(New SuratSetoranPajak(file))
        ' With no payments the sum is 0.0, not null.
        Assert.Equal(0.0, s.GetSumSsp(id))
        s.SimpanSsp(id, New DataTemplate.SSP With {.TglSsp = "2017-02-10", .Kap = "411125", .Kjs = "200", .Jumlah = 150000, .Ntpn = "A1"})
        s.SimpanSsp(id, New DataTemplate.SSP With {.TglSsp = "2017-01-25", .Kap = "411125", .Kjs = "100", .Jumlah = 50000, .Ntpn = "A2"})
        Assert.Equal(2, s.GetCountSsp(id))
        Assert.Equal(200000.0, s.GetSumSsp(id))
        ' The latest date comes back as dd/MM/yyyy: 2017-02-10 beats 2017-01-25.
        Assert.Equal("10/02/2017", s.GetMaxTanggal(id))
        Dim list = s.GetListOfSsp(id)
        ' Row 1 is the 50,000 payment (A2): after the edit and the delete of row 0 (150,000) only
        ' 70,000 is left.
        Assert.Equal(1, s.EditSsp(New DataTemplate.SSP With {.Id = list.Rows(1)("IdSsp"), .TglSsp = "2018-03-15", .Kap = "411125", .Kjs = "100", .Jumlah = 70000, .Ntpn = "A2"}))
        Assert.Equal("15/03/2018", s.GetMaxTanggal(id))
        Assert.Equal(1, s.HapusSsp(list.Rows(0)("IdSsp")))
        Assert.Equal(70000.0, s.GetSumSsp(id))
        ' One payment remains, so deleting all of them removes one row.
        Assert.Equal(1, s.HapusAllSsp(id))
    End Sub

    <Fact>
    Sub ReferensiReadsEditsAndCompact()
        Dim file = TestDb.Create()
        Dim r = Opened(New Referensi(file))
        ' A code with its name appended still finds Id 2; an unknown code gives -1 instead of
        ' throwing.
        Assert.Equal(2, r.GetIdKodeHarta("012-Tabungan"))
        Assert.Equal(-1, r.GetIdKodeHarta("999"))
        Assert.Equal(1, r.GetIdKodeUtang("101"))
        Assert.Equal("011", r.GetListOfRefHarta().Rows(0)("KdHarta"))
        Assert.Equal(4, r.GetListOfRefUtang().Rows.Count)
        Assert.Equal(1, r.EditTarif(4, 500000000, 1.0E+15, 35))
        Assert.Equal(0, r.EditTarif(9, 0, 0, 0))
        Assert.Equal(1, r.InsertTarif(5, 1.0E+15, 2.0E+15, 40))
        Dim tarif = r.GetLapisanTarif17()
        ' Rows(3) is bracket 4 with its new 35 percent; the inserted bracket 5 makes five rows.
        Assert.Equal(35.0, tarif.Rows(3)("Tarif"))
        Assert.Equal(5, tarif.Rows.Count)
        ' PTKP values and dates are passed as strings, dates as dd/MM/yyyy; the new row is the
        ' fifth, edited as "5" and read back as Rows(4).
        Assert.Equal(1, r.InsertPtkp("60000000", "5000000", "01/01/2100", "31/12/2199"))
        Assert.Equal(1, r.EditPtkp("5", "60000000", "5500000", "01/01/2100", "31/12/2199"))
        Assert.Equal(5500000.0, r.GetPtkp().Rows(4)("PtkpTanggungan"))
        Assert.Equal("100", r.GetKjs().Rows(0)("Kjs"))
        Dim compacted = file & ".new"
        ' The compacted copy holds all five tariff rows; compacting again onto the existing target
        ' throws.
        r.CompactDatabaseEspt(file, compacted)
        Assert.Equal(5L, TestDb.Scalar(compacted, "SELECT COUNT(1) FROM TbRefTarif17"))
        Assert.ThrowsAny(Of Exception)(Sub() r.CompactDatabaseEspt(file, compacted))
    End Sub

    <Fact>
    Sub LampiranKkpSaveEditCopy()
        Dim file = TestDb.Create()
        Dim id = NewSpt(file, 2016, 0)
        Dim k = Opened(New LampiranKkp(file))
        Assert.False(k.IsLampiranKkpExist(id))
        ' With no row yet, the attachment comes back with zero amounts.
        Assert.Equal(0.0, k.GetLampiranKkp(id).Attribute11)
        k.SimpanLampiranKkp(New DataTemplate.LampiranKkp With {.Attribute1 = 10, .Attribute11 = 110}, id)
        Assert.True(k.IsLampiranKkpExist(id))
        k.EditLampiranKkp(New DataTemplate.LampiranKkp With {.Attribute1 = 11, .Attribute11 = 111}, id)
        Dim copy = NewSpt(file, 2016, 1)
        ' The target return comes first and the source second; the copy holds the edited values 11
        ' and 111, not the saved ones.
        Assert.Equal(1, k.CopyDataKkp(copy, id))
        Dim got = k.GetLampiranKkp(copy)
        Assert.Equal(11.0, got.Attribute1)
        Assert.Equal(111.0, got.Attribute11)
        Assert.Equal(1, k.HapusAllLampiran(id))
    End Sub

    <Fact>
    Sub HeaderSptPeriodsRevisionsAndLists()
        Dim file = TestDb.Create()
        Dim h = Opened(New HeaderSpt(file))
        Dim first = NewSpt(file, 2016, 0, 1)
        ' Same year and revision, differing only in starting month 1 or 7, still give two distinct
        ' headers.
        Dim other = NewSpt(file, 2016, 0, 7)
        Assert.NotEqual(first, other)
        Assert.True(h.IsSptExists(2016, 0))
        Assert.True(h.IsSptExists("0", 2016, 0, 7, 2016, 12, 2016))
        Assert.False(h.IsSptExists("0", 2016, 0, 4, 2016, 12, 2016))
        Assert.Equal(7, h.GetHeaderSpt(other).MsBk1)
        ' With no matching header, GetHeaderSpt gives an object whose Id is Nothing instead of
        ' throwing.
        Assert.Null(h.GetHeaderSpt("0", 2016, 1, 1, 2016, 12, 2016).Id)
        Assert.True(h.IsLastSpt(first))
        ' Revision 1 of the month-1 return takes over as the latest, so the first one stops being
        ' last.
        Dim rev = NewSpt(file, 2016, 1)
        Assert.False(h.IsLastSpt(first))
        Assert.True(h.IsLastSpt(rev))
        Assert.Equal(3, h.GetListOfHeaderSptWithInduk().Rows.Count)
        Dim cetak = h.GetListOfCetakan()
        ' Six printable rows for three returns, each made with its Induk and attachment 5; the
        ' list without attachments has three.
        Assert.Equal(6, cetak.Rows.Count)
        Assert.Equal("Formulir 1770 - Lampiran IV", cetak.Rows(1)("NamaFormulir"))
        Assert.Equal(3, h.GetListOfCetakanWithoutLampiran().Rows.Count)
        Assert.Equal(1, h.UpdateCreateCsv(first))
        Assert.Equal(1, h.GetHeaderSpt(first).FgCsv)
        ' After the revision is deleted it no longer counts as existing, and the first return is
        ' the latest again.
        Assert.Equal(1, h.HapusHeader(rev))
        Assert.False(h.IsSptExists(rev))
        Assert.True(h.IsLastSpt(first))
        Assert.Equal(2, h.GetListOfHeaderSpt().Rows.Count)
    End Sub

    <Fact>
    Sub InputListTotalsAndAssetText()
        Dim file = TestDb.Create()
        Dim id = NewSpt(file, 2016, 0)
        Dim l = Opened(New InputList(file))
        ' JnsTrans holds a reference Id: 20 is listed as "061 - Tanah…" and 14 as code 043.
        l.SimpanDetil(New DataTemplate.DetilList With {.Nama = "Rumah", .JnsTrans = "20", .Ket1 = "2010", .A1 = 100}, id, 5, "D.4.A")
        l.SimpanDetil(New DataTemplate.DetilList With {.Nama = "Mobil", .JnsTrans = "14", .Ket1 = "2012", .A1 = 250}, id, 5, "D.4.A")
        Dim h = l.GetHeader(id, 5, "D.4.A")
        ' The header counts both entries and sums A1: 100 + 250 = 350.
        Assert.Equal(2, h.JmlBp)
        Assert.Equal(350.0, h.JmlA1)
        Dim harta = l.GetListOfDetilHarta(id, 5, "D.4.A")
        Assert.Equal("061 - Tanah dan/atau bangunan untuk tempat tinggal", harta.Rows(0)("jnstrans"))
        Assert.Equal("043", harta.Rows(1)("kdHarta"))
        Dim d = l.GetDetil(harta.Rows(1)("idList"))
        d.A1 = 400
        ' Updating the entry alone brings the total to 100 + 400 = 500, with no UpdateHeader call.
        l.UpdateDetil(d)
        Assert.Equal(500.0, l.GetHeader(id, 5, "D.4.A").JmlA1)
        l.HapusDetil(harta.Rows(0)("idList"))
        ' After the delete the header is recomputed explicitly, leaving one entry of 400.
        l.UpdateHeader(h.Id)
        h = l.GetHeader(id, 5, "D.4.A")
        Assert.Equal(1, h.JmlBp)
        Assert.Equal(400.0, h.JmlA1)
        Assert.Equal(1, l.GetListOfDetil(id, 5, "D.4.A").Rows.Count)
        ' No form-3 attachment was made for this return, and the save throws exactly Exception.
        Assert.Throws(Of Exception)(Sub() l.SimpanDetil(New DataTemplate.DetilList, id, 3, "D.2.A"))
    End Sub

End Class
