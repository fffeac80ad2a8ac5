' A Windows form for one attachment record (kind 11) of the current session's SPT: it shows 31
' numeric values, recomputes the derived ones whenever an input field is left, saves them, and
' copies summary figures into the main induk record. On load it reads the profile, the header, the
' tarif layers, the PTKP layers and the attachment, in that order. HitungOtomatis indexes
' LapisanTarif and LapisanPtkp and reads DataHeader, so those loaders must have run first. Saving
' goes through PopulateDataLampiran, SimpanData, LoadDataLampiran and then UpdateInduk, which
' reads I18, I19, I30 and I31 straight from the form.
Imports DataAccess
Imports System.Globalization

Public Class PhMt
    ''' <summary>
    ''' Rows of GetLapisanTarif17 in table order. HitungOtomatis reads indexes 0 to 3 directly, so
    ''' it needs at least four rows.
    ''' </summary>
    Dim LapisanTarif As List(Of Tarif)
    ''' <summary>
    ''' PTKP rows, each with a validity range. HitungPtkp takes the first row whose range covers the
    ''' first day of the tax year.
    ''' </summary>
    Dim LapisanPtkp As List(Of Ptkp)
    ''' <summary>
    ''' The attachment record being edited. An Id of -1 means nothing is stored yet, so SimpanData
    ''' inserts instead of editing. LoadDataLampiran must set it before PopulateDataLampiran writes
    ''' into it.
    ''' </summary>
    Dim Tpl As DataTemplate.LampiranSpt
    Dim DataHeader As DataTemplate.HeaderSpt
    ''' <summary>
    ''' Its kewajibanPasangan decides two things: whether a warning is shown on load (any value
    ''' other than 3 or 4), and whether UpdateInduk changes anything.
    ''' </summary>
    Dim DataProfil As DataTemplate.ProfileWajibPajak

    Private Sub PhMt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadProfile()
            ' The check only warns; loading continues whatever the status is.
            If Not DataProfil.kewajibanPasangan = 3 And Not DataProfil.kewajibanPasangan = 4 Then
                ShowInfo("Status Kewajiban Suami/Istri bukan PH atau MT !")
            End If
            LoadHeader()
            LoadTarif()
            LoadPtkp()
            LoadDataLampiran()
            CekReadOnly()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub CekReadOnly()
    End Sub

    Private Sub LoadProfile()
        ' Every loader follows the same pattern: open, read, then close and dispose in Finally, so
        ' the connection is released even when the read throws.
        Dim db As New ProfileWajibPajak(ACCESS_FILE_PATH)
        Try
            db.Open()
            DataProfil = db.GetProfile()
        Finally
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub LoadHeader()
        Dim db As New HeaderSpt(ACCESS_FILE_PATH)
        Try
            db.Open()
            ' DataHeader.ThnPjk is later used by HitungPtkp to pick the PTKP row.
            DataHeader = db.GetHeaderSpt(SESSION_SPT.IdSpt)
        Finally
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub LoadTarif()
        Dim db As New Referensi(ACCESS_FILE_PATH)
        Dim dt As New DataTable
        Try
            db.Open()
            dt = db.GetLapisanTarif17()
            LapisanTarif = New List(Of Tarif)()
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim data As New Tarif
                ' CType on a DBNull cell throws InvalidCastException. That exception reaches the
                ' Catch in PhMt_Load.
                data.No = CType(dt.Rows(i)("Nomor"), Integer)
                data.BatasBawah = CType(dt.Rows(i)("BatasBawah"), Double)
                data.BatasAtas = CType(dt.Rows(i)("BatasAtas"), Double)
                data.Tarif = CType(dt.Rows(i)("Tarif"), Double)
                LapisanTarif.Add(data)
            Next
        Finally
            dt.Dispose()
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub LoadPtkp()
        Dim db As New Referensi(ACCESS_FILE_PATH)
        Dim dt As New DataTable
        Try
            db.Open()
            dt = db.GetPtkp()
            LapisanPtkp = New List(Of Ptkp)()
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim data As New Ptkp
                data.Ptkp = CType(dt.Rows(i)("ptkp"), Double)
                data.PtkpTambahan = CType(dt.Rows(i)("ptkptanggungan"), Double)
                ' With Nothing as provider, the "/" in the format is the current culture's date
                ' separator. A text that fails to parse leaves the date at Date.MinValue. For an
                ' end date, that gives a range no tax year can fall inside.
                Date.TryParseExact(CType(dt.Rows(i)("tanggalawalberlaku"), String), "dd/MM/yyyy", Nothing, DateTimeStyles.None, data.TglAwal)
                Date.TryParseExact(CType(dt.Rows(i)("tanggalakhirberlaku"), String), "dd/MM/yyyy", Nothing, DateTimeStyles.None, data.TglAkhir)
                LapisanPtkp.Add(data)
            Next
        Finally
            dt.Dispose()
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub LoadDataLampiran()
        Dim db As New LampiranSpt(ACCESS_FILE_PATH)
        Try
            db.Open()
            ' The same kind number 11 is passed by SimpanData when inserting, so loading and
            ' saving address the same record.
            Tpl = db.GetLampiranSpt(SESSION_SPT.IdSpt, 11)

            If Tpl.Id <> -1 Then
                ' Stored attributes are plain numbers, shown here through FormatRupiah.
                ' PopulateDataLampiran reverses this with FormatPlainNumber.
                I1.Text = FormatRupiah(CType(Tpl.Attribute1, String))
                I2.Text = FormatRupiah(CType(Tpl.Attribute2, String))
                I3.Text = FormatRupiah(CType(Tpl.Attribute3, String))
                I4.Text = FormatRupiah(CType(Tpl.Attribute4, String))
                I5.Text = FormatRupiah(CType(Tpl.Attribute5, String))
                I6.Text = FormatRupiah(CType(Tpl.Attribute6, String))
                I7.Text = FormatRupiah(CType(Tpl.Attribute7, String))
                I8.Text = FormatRupiah(CType(Tpl.Attribute8, String))
                I9.Text = FormatRupiah(CType(Tpl.Attribute9, String))
                I10.Text = FormatRupiah(CType(Tpl.Attribute10, String))
                I11.Text = FormatRupiah(CType(Tpl.Attribute11, String))
                I12.Text = FormatRupiah(CType(Tpl.Attribute12, String))
                I13.Text = FormatRupiah(CType(Tpl.Attribute13, String))
                I14.Text = FormatRupiah(CType(Tpl.Attribute14, String))
                I15.Text = FormatRupiah(CType(Tpl.Attribute15, String))
                I16.Text = FormatRupiah(CType(Tpl.Attribute16, String))
                I17.Text = FormatRupiah(CType(Tpl.Attribute17, String))
                I18.Text = FormatRupiah(CType(Tpl.Attribute18, String))
                I19.Text = FormatRupiah(CType(Tpl.Attribute19, String))
                I20.Text = FormatRupiah(CType(Tpl.Attribute20, String))
                I21.Text = FormatRupiah(CType(Tpl.Attribute21, String))
                I22.Text = FormatRupiah(CType(Tpl.Attribute22, String))
                I23.Text = FormatRupiah(CType(Tpl.Attribute23, String))
                I24.Text = FormatRupiah(CType(Tpl.Attribute24, String))
                I25.Text = FormatRupiah(CType(Tpl.Attribute25, String))
                I26.Text = FormatRupiah(CType(Tpl.Attribute26, String))
                I27.Text = FormatRupiah(CType(Tpl.Attribute27, String))
                I28.Text = FormatRupiah(CType(Tpl.Attribute28, String))
                I29.Text = FormatRupiah(CType(Tpl.Attribute29, String))
                I30.Text = FormatRupiah(CType(Tpl.Attribute30, String))
                I31.Text = FormatRupiah(CType(Tpl.Attribute31, String))
            Else
                ' With no stored record, every field starts at "0", including the computed ones.
                I1.Text = "0"
                I2.Text = "0"
                I3.Text = "0"
                I4.Text = "0"
                I5.Text = "0"
                I6.Text = "0"
                I7.Text = "0"
                I8.Text = "0"
                I9.Text = "0"
                I10.Text = "0"
                I11.Text = "0"
                I12.Text = "0"
                I13.Text = "0"
                I14.Text = "0"
                I15.Text = "0"
                I16.Text = "0"
                I17.Text = "0"
                I18.Text = "0"
                I19.Text = "0"
                I20.Text = "0"
                I21.Text = "0"
                I22.Text = "0"
                I23.Text = "0"
                I24.Text = "0"
                I25.Text = "0"
                I26.Text = "0"
                I27.Text = "0"
                I28.Text = "0"
                I29.Text = "0"
                I30.Text = "0"
                I31.Text = "0"
            End If
        Finally
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' SimpanData either returns True or throws. The message, the reload and UpdateInduk
            ' therefore run only after a successful write; a failure goes to ShowError.
            If SimpanData() Then
                ShowInfo("Data berhasil disimpan.")
                ' Reloading replaces Tpl with what GetLampiranSpt returns now. If that carries a
                ' stored Id, the next save edits rather than inserting again.
                LoadDataLampiran()
                ' Runs after the reload, but takes its figures from the text boxes, not from Tpl.
                UpdateInduk()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Function SimpanData() As Boolean
        Dim db As New LampiranSpt(ACCESS_FILE_PATH)
        Try
            db.Open()
            ' The form values are copied into Tpl before Tpl.Id selects insert or edit.
            PopulateDataLampiran()
            If Tpl.Id = -1 Then
                db.SimpanLampiranSpt(Tpl, SESSION_SPT.IdSpt, 11)
            Else
                db.EditLampiranSpt(Tpl)
            End If
            Return True
        Finally
            db.Close()
            db.Dispose()
        End Try
    End Function

    Private Sub PopulateDataLampiran()
        ' All 31 fields are written back, both typed inputs and values computed by HitungOtomatis,
        ' as plain numbers.
        Tpl.Attribute1 = FormatPlainNumber(I1.Text)
        Tpl.Attribute2 = FormatPlainNumber(I2.Text)
        Tpl.Attribute3 = FormatPlainNumber(I3.Text)
        Tpl.Attribute4 = FormatPlainNumber(I4.Text)
        Tpl.Attribute5 = FormatPlainNumber(I5.Text)
        Tpl.Attribute6 = FormatPlainNumber(I6.Text)
        Tpl.Attribute7 = FormatPlainNumber(I7.Text)
        Tpl.Attribute8 = FormatPlainNumber(I8.Text)
        Tpl.Attribute9 = FormatPlainNumber(I9.Text)
        Tpl.Attribute10 = FormatPlainNumber(I10.Text)
        Tpl.Attribute11 = FormatPlainNumber(I11.Text)
        Tpl.Attribute12 = FormatPlainNumber(I12.Text)
        Tpl.Attribute13 = FormatPlainNumber(I13.Text)
        Tpl.Attribute14 = FormatPlainNumber(I14.Text)
        Tpl.Attribute15 = FormatPlainNumber(I15.Text)
        Tpl.Attribute16 = FormatPlainNumber(I16.Text)
        Tpl.Attribute17 = FormatPlainNumber(I17.Text)
        Tpl.Attribute18 = FormatPlainNumber(I18.Text)
        Tpl.Attribute19 = FormatPlainNumber(I19.Text)
        Tpl.Attribute20 = FormatPlainNumber(I20.Text)
        Tpl.Attribute21 = FormatPlainNumber(I21.Text)
        Tpl.Attribute22 = FormatPlainNumber(I22.Text)
        Tpl.Attribute23 = FormatPlainNumber(I23.Text)
        Tpl.Attribute24 = FormatPlainNumber(I24.Text)
        Tpl.Attribute25 = FormatPlainNumber(I25.Text)
        Tpl.Attribute26 = FormatPlainNumber(I26.Text)
        Tpl.Attribute27 = FormatPlainNumber(I27.Text)
        Tpl.Attribute28 = FormatPlainNumber(I28.Text)
        Tpl.Attribute29 = FormatPlainNumber(I29.Text)
        Tpl.Attribute30 = FormatPlainNumber(I30.Text)
        Tpl.Attribute31 = FormatPlainNumber(I31.Text)
    End Sub

    Private Sub UpdateInduk()
        Dim db As New IndukSpt(ACCESS_FILE_PATH)
        Try
            db.Open()
            ' Nothing is written unless the status is 3 or 4 and an induk record already exists
            ' for this SPT.
            If DataProfil.kewajibanPasangan = 3 Or DataProfil.kewajibanPasangan = 4 Then 'PH or MT
                If db.IsIndukExist(SESSION_SPT.IdSpt) Then
                    Dim TemplateInduk As DataTemplate.IndukSpt = db.GetInduk(SESSION_SPT.IdSpt)
                    With TemplateInduk
                        ' Attributes 7 to 10 act as one set of flags. 7 and 8 are cleared, and
                        ' exactly one of 9 (status 3) or 10 (status 4) is set.
                        .Attribute7 = 0
                        .Attribute8 = 0
                        If DataProfil.kewajibanPasangan = 3 Then
                            .Attribute9 = 1
                            .Attribute10 = 0
                        Else
                            .Attribute9 = 0
                            .Attribute10 = 1
                        End If
                        .Attribute21 = 0
                        .Attribute22 = 0
                        .Attribute23 = 0
                        .Attribute24 = 0
                        .Attribute25 = 1
                        ' 26 takes the count from I18 and 27 the PTKP from I19.
                        .Attribute26 = FormatPlainNumber(I18.Text)
                        .Attribute27 = FormatPlainNumber(I19.Text)
                        ' 28 is Attribute20 minus the PTKP, floored at zero. For example,
                        ' 60,000,000 minus 58,500,000 gives 1,500,000; a PTKP larger than
                        ' Attribute20 gives 0.
                        If .Attribute20 - FormatPlainNumber(I19.Text) > 0 Then
                            .Attribute28 = .Attribute20 - FormatPlainNumber(I19.Text)
                        Else
                            .Attribute28 = 0
                        End If
                        ' RadioButton1 chooses which of the two apportioned shares from
                        ' HitungOtomatis becomes 29: I30 when checked, otherwise I31.
                        If RadioButton1.Checked Then
                            .Attribute29 = FormatPlainNumber(I30.Text)
                        Else
                            .Attribute29 = FormatPlainNumber(I31.Text)
                        End If
                        .Attribute31 = .Attribute29 + .Attribute30
                        ' Lebih is 31 minus 32. 35 holds its size and the flag pair 33/34 its
                        ' sign: positive sets 33, negative sets 34, zero clears both. For example,
                        ' 5,000,000 minus 3,000,000 gives 35 = 2,000,000 and 33 = 1.
                        Dim Lebih As Double = .Attribute31 - .Attribute32
                        .Attribute35 = Math.Abs(Lebih)
                        If Lebih = 0 Then
                            .Attribute33 = 0
                            .Attribute34 = 0
                        ElseIf Lebih > 0 Then
                            .Attribute33 = 1
                            .Attribute34 = 0
                        Else
                            .Attribute33 = 0
                            .Attribute34 = 1
                        End If
                        ' 38 is subtracted next, and 42 holds the size of the remainder. The sign
                        ' of this new Lebih drives the 39/40 flags below.
                        Lebih = Lebih - .Attribute38
                        .Attribute42 = Math.Abs(Lebih)
                        ' And binds tighter than Or here. The condition is true when the stored
                        ' 39/40 pair already matches the sign of Lebih (zero: 0/0, positive: 1/0,
                        ' negative: 0/1); only a mismatch resets the flags and fields 41, 43, 45
                        ' and 46. For example, Lebih -500,000 with 39 = 1 becomes 39 = 0, 40 = 1
                        ' and 43 = 1, with 41 cleared. The positive branch leaves 41 untouched.
                        If Not (Lebih = 0 And TemplateInduk.Attribute39 = 0 And TemplateInduk.Attribute40 = 0 Or Lebih > 0 And TemplateInduk.Attribute39 = 1 And TemplateInduk.Attribute40 = 0 Or Lebih < 0 And TemplateInduk.Attribute39 = 0 And TemplateInduk.Attribute40 = 1) Then
                            If Lebih = 0 Then
                                .Attribute39 = 0
                                .Attribute40 = 0
                                .Attribute41 = ""
                                .Attribute43 = 0
                                .Attribute45 = 0
                                .Attribute46 = 0
                            ElseIf Lebih > 0 Then
                                .Attribute39 = 1
                                .Attribute40 = 0
                                .Attribute43 = 0
                                .Attribute45 = 0
                                .Attribute46 = 0
                            Else
                                .Attribute39 = 0
                                .Attribute40 = 1
                                .Attribute41 = ""
                                .Attribute43 = 1
                                .Attribute45 = 0
                                .Attribute46 = 0
                            End If
                        End If
                        If .Attribute48 = 1 Then
                            ' 35 / 12 goes through FormatRupiah and back, so 47 takes whatever
                            ' rounding FormatRupiah applies. For example, 1,000,000 / 12 is
                            ' 83,333.33 before formatting.
                            .Attribute47 = FormatPlainNumber(FormatRupiah(.Attribute35 / 12))
                        End If
                        .Attribute61 = 1
                        ' The record is saved once, after all the attribute changes are made.
                        db.EditInduk(SESSION_SPT.IdSpt, TemplateInduk)
                    End With
                End If
            End If
        Finally
            db.Close()
            db.Dispose()
        End Try
    End Sub

    '=> 08 perhitungan
    Private Sub HitungPtkp()
        ' Computes the PTKP into I19 from the row valid at the first day of DataHeader.ThnPjk and
        ' the count in I18.
        Dim IndexFound As Integer
        Dim PtkpFound As Double
        Dim JmlTanggungan As Integer
        Dim Tgl As Date
        ' If the year does not parse, Tgl stays Date.MinValue and only a row whose range starts at
        ' MinValue can match.
        Date.TryParseExact("01/01/" & DataHeader.ThnPjk, "dd/MM/yyyy", Nothing, DateTimeStyles.None, Tgl)
        ' IndexFound starts at 0, so when no range matches, the first row is used.
        For j As Integer = 0 To LapisanPtkp.Count - 1
            If Tgl >= LapisanPtkp(j).TglAwal And Tgl <= LapisanPtkp(j).TglAkhir Then
                IndexFound = j
                Exit For
            End If
        Next
        ' The count is capped at 3. For example, 5 becomes 3, while 2 stays 2.
        If CInt(FormatPlainNumber(I18.Text)) > 3 Then
            JmlTanggungan = 3
        Else
            JmlTanggungan = CType(FormatPlainNumber(I18.Text), Integer)
        End If
        ' The result is twice Ptkp, plus one PtkpTambahan, plus PtkpTambahan for each counted
        ' dependant. For example, Ptkp 54,000,000, PtkpTambahan 4,500,000 and 2 dependants give
        ' 108,000,000 + 4,500,000 + 9,000,000 = 121,500,000.
        PtkpFound = LapisanPtkp(IndexFound).Ptkp + LapisanPtkp(IndexFound).Ptkp + LapisanPtkp(IndexFound).PtkpTambahan + (LapisanPtkp(IndexFound).PtkpTambahan * JmlTanggungan)
        I19.Text = FormatRupiah(CType(PtkpFound, String))
    End Sub

    ''' <summary>
    ''' Recomputes every derived field from the inputs, in dependency order. I11 is I1 + I3 + I5 +
    ''' I7 - I9, computed before I12 from the even-numbered inputs.
    ''' </summary>
    Private Sub HitungOtomatis()
        '=> perhitungan
        I11.Text = FormatRupiah(FormatPlainNumber(I1.Text) + FormatPlainNumber(I3.Text) + FormatPlainNumber(I5.Text) + FormatPlainNumber(I7.Text) - FormatPlainNumber(I9.Text))
        ' Mirrors I11 over I2, I4, I6, I8 minus I10, giving two parallel columns that stay
        ' separate until I17.
        I12.Text = FormatRupiah(FormatPlainNumber(I2.Text) + FormatPlainNumber(I4.Text) + FormatPlainNumber(I6.Text) + FormatPlainNumber(I8.Text) - FormatPlainNumber(I10.Text))
        ' Each column's subtotal minus its own deduction: I11 - I13 gives I15, and I12 - I14 gives
        ' I16.
        I15.Text = FormatRupiah(FormatPlainNumber(I11.Text) - FormatPlainNumber(I13.Text))
        I16.Text = FormatRupiah(FormatPlainNumber(I12.Text) - FormatPlainNumber(I14.Text))
        ' I17 is the combined total floored at zero. For example, I15 10,000,000 and I16
        ' -12,000,000 give "0".
        If (FormatPlainNumber(I15.Text) + FormatPlainNumber(I16.Text)) > 0 Then
            I17.Text = FormatRupiah(FormatPlainNumber(I15.Text) + FormatPlainNumber(I16.Text))
        Else
            I17.Text = "0"
        End If
        '=> PTKP
        HitungPtkp()
        '=> pajak 
        If FormatPlainNumber(I17.Text) - FormatPlainNumber(I19.Text) > 0 Then
            ' I20 is I17 minus the PTKP just written into I19, floored at zero.
            I20.Text = FormatRupiah(FormatPlainNumber(I17.Text) - FormatPlainNumber(I19.Text))
        Else
            I20.Text = "0"
        End If
        ' I20 holds the literal "0" exactly when that difference was not positive, so this text
        ' test selects the no-tax branch.
        If I20.Text <> "0" Then

            'lapisan 1
            If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(0).BatasBawah Then
                ' Layer 1 takes the RibuanPenuh value of I20, capped at the first upper bound, and
                ' only if it is above the first lower bound. For example, with bounds 0 to
                ' 50,000,000 and a value of 80,000,000, I21 is 50,000,000.
                If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(0).BatasAtas Then
                    I21.Text = FormatRupiah(LapisanTarif(0).BatasAtas)
                Else
                    I21.Text = FormatRupiah(CType(RibuanPenuh(FormatPlainNumber(I20.Text)), String))
                End If
            Else
                I21.Text = "0"
            End If
            ' Each layer's tax is its amount times its Tarif percentage. For example, 50,000,000
            ' at 5 gives 2,500,000.
            I22.Text = FormatRupiah(FormatPlainNumber(I21.Text) * LapisanTarif(0).Tarif / 100)

            'lapisan 2
            If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(1).BatasBawah Then
                ' Layer 2 takes the part above layer 0's upper bound, capped at the width between
                ' the two upper bounds. For example, with a second upper bound of 250,000,000 and
                ' a value of 80,000,000, I23 is 30,000,000.
                If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(1).BatasAtas Then
                    I23.Text = FormatRupiah(LapisanTarif(1).BatasAtas - LapisanTarif(0).BatasAtas)
                Else
                    I23.Text = FormatRupiah(RibuanPenuh(FormatPlainNumber(I20.Text)) - LapisanTarif(0).BatasAtas)
                End If
            Else
                I23.Text = "0"
            End If
            I24.Text = FormatRupiah(FormatPlainNumber(I23.Text) * LapisanTarif(1).Tarif / 100)

            'lapisan 3
            If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(2).BatasBawah Then
                ' Layer 3 uses the same pattern one step higher, measured from layer 1's upper
                ' bound.
                If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(2).BatasAtas Then
                    I25.Text = FormatRupiah(LapisanTarif(2).BatasAtas - LapisanTarif(1).BatasAtas)
                Else
                    I25.Text = FormatRupiah(RibuanPenuh(FormatPlainNumber(I20.Text)) - LapisanTarif(1).BatasAtas)
                End If
            Else
                I25.Text = "0"
            End If
            I26.Text = FormatRupiah(FormatPlainNumber(I25.Text) * LapisanTarif(2).Tarif / 100)

            'lapisan 4
            If RibuanPenuh(FormatPlainNumber(I20.Text)) > LapisanTarif(3).BatasBawah Then
                ' Layer 4 has no upper cap: it takes everything above layer 2's upper bound.
                I27.Text = FormatRupiah(RibuanPenuh(FormatPlainNumber(I20.Text)) - LapisanTarif(2).BatasAtas)
            Else
                I27.Text = "0"
            End If
            I28.Text = FormatRupiah(FormatPlainNumber(I27.Text) * LapisanTarif(3).Tarif / 100)
            ' I29 comes from HitungPPh29 over the same tarif list, not from adding I22, I24, I26
            ' and I28.
            I29.Text = FormatRupiah(CType(HitungPPh29(FormatPlainNumber(I20.Text), LapisanTarif), String))
            ' I29 is split in proportion to the two column totals. For example, I15 60, I16 40,
            ' I17 100 and I29 10 give I30 = 6 and I31 = 4. I20 is nonzero only when I17 exceeds
            ' I19, so I17 is positive here whenever I19 is not negative.
            I30.Text = FormatRupiah(FormatPlainNumber(I15.Text) / FormatPlainNumber(I17.Text) * FormatPlainNumber(I29.Text))
            I31.Text = FormatRupiah(FormatPlainNumber(I16.Text) / FormatPlainNumber(I17.Text) * FormatPlainNumber(I29.Text))

        Else
            ' Without a taxable amount, every layer field and both shares are reset to "0".
            I29.Text = "0"
            I21.Text = "0"
            I22.Text = "0"
            I23.Text = "0"
            I24.Text = "0"
            I25.Text = "0"
            I26.Text = "0"
            I27.Text = "0"
            I28.Text = "0"
            I30.Text = "0"
            I31.Text = "0"
        End If
    End Sub

    '=> perhitungan
    Private Sub I1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I1.KeyPress
        ' NumberOnly filters the typed character first. Enter then acts like Tab, and Handled =
        ' True keeps the Enter character out of the text box.
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub I2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I2.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I3.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I4_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I4.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I5_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I5.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I6_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I6.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I7_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I7.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I8_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I8.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I9_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I9.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I10_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I10.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub I13_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I13.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    
    Private Sub I14_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I14.KeyPress
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            ' Enter in I14 moves to the second tab page and selects I18, instead of sending Tab.
            TabControl1.SelectedIndex = 1
            I18.SelectAll()
            I18.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub I18_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles I18.KeyPress
        ' I18 holds the dependant count that HitungPtkp reads and caps at 3.
        NumberOnly(e)
        If e.KeyChar = vbCr Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub I1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I1.Leave
        ' sender is typed Object, so .Text is resolved at run time. The field is reformatted
        ' before HitungOtomatis reads it back through FormatPlainNumber.
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I2.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I3.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I4.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I5.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I6.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I7.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I8.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I9.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I10.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub

    ''' <summary>
    ''' I13 and I14 are the deductions subtracted from I11 and I12, so leaving them recomputes I15
    ''' onward.
    ''' </summary>
    Private Sub I13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I13.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub
    
    Private Sub I14_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I14.Leave
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub

    Private Sub I18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I18.Leave
        ' Leaving I18 recomputes the whole chain, because the count changes I19, I20 and every tax
        ' layer after it.
        sender.Text = FormatRupiah(sender.Text)
        HitungOtomatis()
    End Sub

End Class
