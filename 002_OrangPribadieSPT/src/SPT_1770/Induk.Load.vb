' Loads the data for an SPT_1770 Induk form when it opens and binds the Induk record to its
' controls. Induk_Load runs each loader in turn, and each loader opens a data-access object on
' ACCESS_FILE_PATH, reads into a shared form field, and closes it in Finally. LoadDataInduk relies
' on the fields set by the earlier loaders, so the call order matters. If no Induk record exists
' for SESSION_SPT.IdSpt, one is built from the profile, attachments and input lists, saved, and
' then read back.
Imports DataAccess
Imports DataTemplate

Namespace SPT_1770
Partial Public Class Induk
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' LoadProfile and LoadTarif must run before LoadDataInduk, because it reads DataProfil and
    ''' LapisanTarif. Any exception stops the remaining loaders and is passed to ShowError, so the
    ''' form stays open with only part of its data loaded.
    ''' </summary>
    Private Sub Induk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadProfile()
            LoadHeader()
            LoadTarif()
            LoadPtkp()
            LoadDataInduk()

            CekReadOnly()

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub


    Private Sub CekReadOnly()

    End Sub


    ''' <summary>
    ''' Fills DataProfil with the taxpayer profile that LoadDataInduk copies into a new Induk
    ''' record.
    ''' </summary>
    Private Sub LoadProfile()
        Dim objCtx As New DataAccess.ProfileWajibPajak(ACCESS_FILE_PATH)
        Try
            objCtx.Open()
            DataProfil = objCtx.GetProfile
        Finally
            ' Close and Dispose sit in Finally so the connection is released even when the read
            ' throws. The same pattern is used in every loader below.
            objCtx.Close()
            objCtx.Dispose()
        End Try
    End Sub

    Private Sub LoadHeader()
        Dim objCtx As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Try
            objCtx.Open()
            DataHeader = objCtx.GetHeaderSpt(SESSION_SPT.IdSpt)
        Finally
            objCtx.Close()
            objCtx.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds LapisanTarif from GetLapisanTarif17, keeping the row order, so repeated calls never
    ''' append duplicate layers. An empty table leaves an empty list.
    ''' </summary>
    Private Sub LoadTarif()
        Dim objCtx As New Referensi(ACCESS_FILE_PATH)
        Dim dtTarif As New DataTable

        Try
            objCtx.Open()
            dtTarif = objCtx.GetLapisanTarif17

            LapisanTarif = New List(Of Tarif)

            ' Each row must have the columns Nomor, BatasBawah, BatasAtas and Tarif. A missing
            ' column or a value that can't be converted throws here.
            For i = 0 To dtTarif.Rows.Count - 1
                Dim itemTarif As New Tarif
                itemTarif.No = dtTarif.Rows(i)("Nomor")
                itemTarif.BatasBawah = dtTarif.Rows(i)("BatasBawah")
                itemTarif.BatasAtas = dtTarif.Rows(i)("BatasAtas")
                itemTarif.Tarif = dtTarif.Rows(i)("Tarif")

                LapisanTarif.Add(itemTarif)
            Next
        Finally
            dtTarif.Dispose()
            objCtx.Close()
            objCtx.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds LapisanPtkp from GetPtkp, with one entry per row and the rows in the same order.
    ''' </summary>
    Private Sub LoadPtkp()
        Dim objCtx As New Referensi(ACCESS_FILE_PATH)

        Dim dtPtkp As New DataTable

        Try

            objCtx.Open()
            dtPtkp = objCtx.GetPtkp

            LapisanPtkp = New List(Of Ptkp)

            For i = 0 To dtPtkp.Rows.Count - 1
                Dim itemPtkp As New Ptkp

                itemPtkp.Ptkp = dtPtkp.Rows(i)("ptkp")

                itemPtkp.PtkpTambahan = dtPtkp.Rows(i)("ptkptanggungan")

                ' The date text must match dd/MM/yyyy exactly. If it doesn't, TryParseExact
                ' returns False and the date is left at its default value, with no error raised.
                Date.TryParseExact(dtPtkp.Rows(i)("tanggalawalberlaku"), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, itemPtkp.TglAwal)

                Date.TryParseExact(dtPtkp.Rows(i)("tanggalakhirberlaku"), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, itemPtkp.TglAkhir)

                LapisanPtkp.Add(itemPtkp)

            Next

        Finally
            dtPtkp.Dispose()
            objCtx.Close()
            objCtx.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Makes sure an Induk record exists for the current SPT, then always reads it back with
    ''' GetInduk, so the controls show the stored values on both paths.
    ''' </summary>
    Private Sub LoadDataInduk()
        Dim objCtx As New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Try
            objCtx.Open()
            ' Runs only on first open. The record is computed here, saved once, and on later opens
            ' the saved values are used unchanged.
            If Not objCtx.IsIndukExist(SESSION_SPT.IdSpt) Then
                Idk = New DataTemplate.IndukSpt()
                Dim objCtx1 As New DataAccess.LampiranSpt(ACCESS_FILE_PATH)
                Dim objCtx2 As New InputList(ACCESS_FILE_PATH)
                Try
                    objCtx1.Open()
                    objCtx2.Open()

                    ' Both calls use the same helper with page arguments 2 and 10. The D.1.C and
                    ' D.2.A headers come from pages 10 and 3.
                    Dim DataL1Hal1 As DataTemplate.LampiranSpt = objCtx1.GetLampiranSpt(SESSION_SPT.IdSpt, 2)
                    Dim DataL1Hal2 As DataTemplate.LampiranSpt = objCtx1.GetLampiranSpt(SESSION_SPT.IdSpt, 10)

                    Dim DataHeaderD1C As HeaderList = objCtx2.GetHeader(SESSION_SPT.IdSpt, 10, "D.1.C")
                    Dim DataHeaderD2A As HeaderList = objCtx2.GetHeader(SESSION_SPT.IdSpt, 3, "D.2.A")

                    Idk.Attribute1 = DataProfil.npwp
                    Idk.Attribute2 = DataProfil.nama
                    Idk.Attribute3 = DataProfil.usaha
                    Idk.Attribute4 = DataProfil.klu
                    Idk.Attribute5 = DataProfil.telp
                    Idk.Attribute6 = DataProfil.fax

                    ' Exactly one of Attribute7 to Attribute10 is set to 1, for kewajibanPasangan
                    ' values 1 to 4. Any other value sets none of them.
                    Select Case DataProfil.kewajibanPasangan
                        Case 1
                            Idk.Attribute7 = 1
                        Case 2
                            Idk.Attribute8 = 1
                        Case 3
                            Idk.Attribute9 = 1
                        Case 4
                            Idk.Attribute10 = 1
                    End Select

                    Idk.Attribute11 = DataProfil.npwpPasangan
                    ' Only the exact text "Pembukuan" takes the page-2 value. Every other method
                    ' takes the page-10 value.
                    If DataProfil.metode = "Pembukuan" Then
                        Idk.Attribute12 = DataL1Hal1.Attribute22
                    Else
                        Idk.Attribute12 = DataL1Hal2.Attribute18
                    End If

                    Idk.Attribute13 = DataHeaderD1C.JmlA3
                    Idk.Attribute14 = DataL1Hal2.Attribute24
                    ' Each part is converted with CLng before adding, so the result is a
                    ' whole-number sum. For example, 60,000,000 + 5,000,000 + 0 gives 65,000,000,
                    ' which is then copied into Attribute18, 20 and 28.
                    Idk.Attribute16 = CLng(Idk.Attribute12) + CLng(Idk.Attribute13) + CLng(Idk.Attribute14)
                    Idk.Attribute18 = Idk.Attribute16
                    Idk.Attribute20 = Idk.Attribute16
                    Idk.Attribute28 = Idk.Attribute16

                    ' HitungPPh29 receives the tariff layers that LoadTarif filled, which is why
                    ' LoadTarif has to run first.
                    Idk.Attribute29 = HitungPPh29(Idk.Attribute28, LapisanTarif)

                    Idk.Attribute31 = Idk.Attribute29
                    Idk.Attribute32 = DataHeaderD2A.JmlA3
                    ' Stores the size of the difference. Its sign is kept separately in the flags
                    ' below. For example, 31 = 5,000,000 and 32 = 3,000,000 gives 2,000,000.
                    Idk.Attribute35 = Math.Abs(Idk.Attribute31 - Idk.Attribute32)

                    Idk.Attribute42 = Idk.Attribute35

                    ' A positive difference sets Attribute33 and 39, and a negative one sets
                    ' Attribute34 and 40. When the difference is zero, none of the four flags is
                    ' set.
                    If Idk.Attribute31 - Idk.Attribute32 > 0 Then
                        Idk.Attribute33 = 1
                        Idk.Attribute39 = 1
                    ElseIf Idk.Attribute31 - Idk.Attribute32 < 0 Then
                        Idk.Attribute34 = 1
                        Idk.Attribute40 = 1
                    End If

                    ' Divides the difference by 12. For example, 2,000,000 gives 166,666.67 before
                    ' any rounding that the type of Attribute47 applies.
                    Idk.Attribute47 = Idk.Attribute35 / 12
                    Idk.Attribute48 = 1
                    Idk.Attribute66 = 1
                    Idk.Attribute69 = DataProfil.nama
                    Idk.Attribute70 = DataProfil.npwp

                    ' The record is saved while objCtx is still open. It is read back after the
                    ' inner Finally has closed the attachment and input-list contexts.
                    objCtx.SimpanInduk(SESSION_SPT.IdSpt, Idk)

                Finally
                    objCtx1.Close()
                    objCtx1.Dispose()
                    objCtx2.Close()
                    objCtx2.Dispose()
                End Try
            End If

            Idk = objCtx.GetInduk(SESSION_SPT.IdSpt)

            ' Only the exact text "0" clears the box. Any other value checks it.
            If Idk.FgPph = "0" Then
                ChFgPph.Checked = False
            Else
                ChFgPph.Checked = True
            End If


            I1.Text = FormatNpwp(Idk.Attribute1)
            I2.Text = Idk.Attribute2
            I3.Text = Idk.Attribute3
            I4.Text = Idk.Attribute4
            I5.Text = Idk.Attribute5
            I6.Text = Idk.Attribute6

            ' The IIf pattern used throughout checks a box for any nonzero value and clears it for
            ' 0.
            I7.Checked = IIf(Idk.Attribute7 = 0, False, True)
            I8.Checked = IIf(Idk.Attribute8 = 0, False, True)
            I9.Checked = IIf(Idk.Attribute9 = 0, False, True)
            I10.Checked = IIf(Idk.Attribute10 = 0, False, True)

            I11.Text = Idk.Attribute11

            I12.Text = FormatRupiah(Idk.Attribute12, False)
            I13.Text = FormatRupiah(Idk.Attribute13, False)
            I14.Text = FormatRupiah(Idk.Attribute14, False)
            I15.Text = FormatRupiah(Idk.Attribute15, False)
            I16.Text = FormatRupiah(Idk.Attribute16, False)
            I17.Text = FormatRupiah(Idk.Attribute17, False)
            I18.Text = FormatRupiah(Idk.Attribute18, False)
            I19.Text = FormatRupiah(Idk.Attribute19, False)
            I20.Text = FormatRupiah(Idk.Attribute20, False)

            I21.Checked = IIf(Idk.Attribute21 = 0, False, True)
            I22.Text = Idk.Attribute22
            I23.Checked = IIf(Idk.Attribute23 = 0, False, True)
            I24.Text = Idk.Attribute24
            I25.Checked = IIf(Idk.Attribute25 = 0, False, True)
            I26.Text = Idk.Attribute26

            I27.Text = FormatRupiah(Idk.Attribute27, False)
            I28.Text = FormatRupiah(Idk.Attribute28, False)
            I29.Text = FormatRupiah(Idk.Attribute29, False)
            I30.Text = FormatRupiah(Idk.Attribute30, False)
            I31.Text = FormatRupiah(Idk.Attribute31, False)
            I32.Text = FormatRupiah(Idk.Attribute32, False)

            I33.Checked = IIf(Idk.Attribute33 = 0, False, True)
            I34.Checked = IIf(Idk.Attribute34 = 0, False, True)

            I35.Text = FormatRupiah(Idk.Attribute35, False)
            I36.Text = FormatRupiah(Idk.Attribute36, False)
            I37.Text = FormatRupiah(Idk.Attribute37, False)
            I38.Text = FormatRupiah(Idk.Attribute38, False)

            I39.Checked = IIf(Idk.Attribute39 = 0, False, True)
            I40.Checked = IIf(Idk.Attribute40 = 0, False, True)

            ' I43, I45 and I46 can only be edited when I40 is checked. The enabled state is set
            ' here from the loaded value, before I43 to I46 get their own values.
            If I40.Checked Then
                I43.Enabled = True
                I45.Enabled = True
                I46.Enabled = True
            Else
                I43.Enabled = False
                I45.Enabled = False
                I46.Enabled = False
            End If

            I41.Text = Idk.Attribute41
            I42.Text = FormatRupiah(Idk.Attribute42, False)

            I43.Checked = IIf(Idk.Attribute43 = 0, False, True)
            I44.Checked = IIf(Idk.Attribute44 = 0, False, True)
            I45.Checked = IIf(Idk.Attribute45 = 0, False, True)
            I46.Checked = IIf(Idk.Attribute46 = 0, False, True)

            I48.Checked = IIf(Idk.Attribute48 = 0, False, True)
            I49.Checked = IIf(Idk.Attribute49 = 0, False, True)
            I50.Checked = IIf(Idk.Attribute50 = 0, False, True)

            ' Loaded after I48 to I50, whose handlers set I47.
            I47.Text = FormatRupiah(Idk.Attribute47, False)

            I52.Checked = IIf(Idk.Attribute52 = 0, False, True)
            I53.Checked = IIf(Idk.Attribute53 = 0, False, True)
            I54.Checked = IIf(Idk.Attribute54 = 0, False, True)
            I55.Checked = IIf(Idk.Attribute55 = 0, False, True)
            I56.Checked = IIf(Idk.Attribute56 = 0, False, True)

            I57.Text = Idk.Attribute57
            I58.Checked = IIf(Idk.Attribute58 = 0, False, True)
            I59.Checked = IIf(Idk.Attribute59 = 0, False, True)
            I60.Text = Idk.Attribute60
            I61.Checked = IIf(Idk.Attribute61 = 0, False, True)
            I62.Checked = IIf(Idk.Attribute62 = 0, False, True)
            I63.Checked = IIf(Idk.Attribute63 = 0, False, True)
            I64.Checked = IIf(Idk.Attribute64 = 0, False, True)
            I65.Text = Idk.Attribute65

            I66.Checked = IIf(Idk.Attribute66 = 0, False, True)
            I67.Checked = IIf(Idk.Attribute67 = 0, False, True)
            ' Loaded after I66 and I67, whose handlers set I51.
            I51.Checked = IIf(Idk.Attribute51 = 0, False, True)
            I68.Text = Idk.Attribute68
            I69.Text = Idk.Attribute69
            I70.Text = Idk.Attribute70

        Finally
            objCtx.Close()
            objCtx.Dispose()
        End Try
    End Sub

End Class
End Namespace
