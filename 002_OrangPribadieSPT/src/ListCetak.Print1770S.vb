' Draws one full page of the 1770 S annual income tax return for an individual taxpayer onto the
' print graphics, as a PrintPage handler on the ListCetak form. The handler opens a
' DataAccess.IndukSpt store at ACCESS_FILE_PATH and checks that a record exists for tplHdr.Id. It
' loads that record, then paints fixed labels, rules and character boxes at hard-coded coordinates
' in hundredths of an inch. Values come from tplHdr (tax year and revision number), tplPrf
' (taxpayer identifier and name), and the loaded record's Data array and numbered Attribute
' properties (everything else). The vertical section titles are drawn last under a rotated
' transform, and the store is closed in a Finally block on every exit path.
Imports DataAccess
Imports DataTemplate
Imports System.Drawing.Printing

Partial Public Class ListCetak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one PrintPage event and lays out the whole form in one pass. It reads tplHdr and
    ''' tplPrf from the enclosing form, so those must be set before printing starts.
    ''' </summary>
    Private Sub PrintInduk1770S(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' The store is created outside the Try so the Finally block can close and dispose it on
        ' every exit, including the early return below and any exception.
        Dim dba As New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Try
            dba.Open()
            ' Without a record there is nothing to print. Exit Sub inside the Try still runs the
            ' Finally block, so the store is closed, and HasMorePages keeps its default of False.
            If Not dba.IsIndukExist(tplHdr.Id) Then
                ShowWarning("Data Induk Belum Direkam !")
                Exit Sub
            End If
            ' Apart from the year, revision number, taxpayer identifier and name, every printed
            ' value comes from this record: either from its Data array by fixed index or from its
            ' numbered Attribute properties.
            Dim tplInd As DataTemplate.IndukSpt = dba.GetInduk(tplHdr.Id)

            ' The number in each font name does not match its point size; for example fntTextForm6
            ' is 5 point and fntContent4 is 6 point. Check the constructor before picking one for
            ' new text.
            Dim fntTextForm6 As New Font("Arial", 5, FontStyle.Bold)
            Dim fntTextForm8 As New Font("Arial", 6, FontStyle.Bold)
            Dim fntTextForm10 As New Font("Arial", 7, FontStyle.Bold)
            Dim fntTextForm12 As New Font("Arial", 8, FontStyle.Bold)
            Dim fntTextForm14 As New Font("Arial", 9, FontStyle.Bold)
            Dim fntTextForm16 As New Font("Arial", 10, FontStyle.Bold)
            Dim fntTextForm20 As New Font("Arial", 14, FontStyle.Bold)
            Dim fntTextForm40 As New Font("Arial", 28, FontStyle.Bold)
            Dim fntContent As New Font("Arial", 4)
            Dim fntContent8 As New Font("Arial", 5)
            Dim fntContent4 As New Font("Arial", 6)
            Dim fntContent14 As New Font("Arial", 7)
            Dim fntContent12 As New Font("Arial", 8)
            Dim fntContent16 As New Font("Arial", 10)
            ' Light gray penLg outlines the boxes that hold entered characters and amounts. Black
            ' penGaris and the heavier penBold draw the form's own rules, frames and tick boxes.
            Dim penBold As New Pen(System.Drawing.Brushes.Black, 2)
            Dim penGaris As New Pen(System.Drawing.Brushes.Black, 1)
            Dim penLg As New Pen(System.Drawing.Brushes.LightGray, 1)
            Dim penLine As New Pen(System.Drawing.Brushes.Black, 0)
            Dim sfRight As New System.Drawing.StringFormat, sfCenter As New System.Drawing.StringFormat
            Dim rectBox As Rectangle
            ' The variables i, w and a are reused by every box loop: w is the box width or row
            ' height for the current section, and a is a separate character index for loops that
            ' skip boxes. The variables str, unit, ratusan and rp are reused as scratch holders
            ' for tick marks, box contents and label text. Each section assigns the ones it draws
            ' before drawing them.
            Dim i As Integer, w As Integer, a As Integer, str As String
            Dim arrStr() As String, unit As String, ratusan As String, rp As String

            ' With right-to-left direction and the default near alignment, text starts from the
            ' right edge of its rectangle, so amounts end flush against the right side of their
            ' boxes. LineAlignment centres them vertically.
            sfRight.FormatFlags = StringFormatFlags.DirectionRightToLeft
            sfRight.LineAlignment = StringAlignment.Center

            sfCenter.Alignment = StringAlignment.Center
            sfCenter.LineAlignment = StringAlignment.Center

            ' Page units are hundredths of an inch, so 850 by 1300 is an 8.5 by 13 inch sheet. All
            ' drawing below uses absolute coordinates that assume these numbers: the right edge
            ' 795 is 850 minus the 55 margin, and the bottom 1280 is 1300 minus the 20 margin.
            e.PageSettings.PaperSize = New System.Drawing.Printing.PaperSize("F4", 850, 1300)
            e.PageSettings.Margins = New System.Drawing.Printing.Margins(55, 55, 20, 20)

            ' ---------------------------------------------------------------------------
            ' --- Cetak Kotak Sudut
            ' ---------------------------------------------------------------------------

            rectBox = New Rectangle(55, 20, 20, 10) '--- Kiri Atas
            ' Four solid 20 by 10 blocks mark the corners of the drawing area. The top pair starts
            ' at y 20 and the bottom pair ends at 1280; the left pair starts at x 55 and the right
            ' pair ends at 795.
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, rectBox)
            rectBox = New Rectangle(775, 20, 20, 10) '--- Kanan Atas
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, rectBox)
            rectBox = New Rectangle(55, 1270, 20, 10) '--- Kiri Bawah
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, rectBox)
            rectBox = New Rectangle(775, 1270, 20, 10) '--- Kanan Bawah
            e.Graphics.FillRectangle(System.Drawing.Brushes.Black, rectBox)

            ' ---------------------------------------------------------------------------
            ' --- Cetak Header
            ' ---------------------------------------------------------------------------

            e.Graphics.DrawString("1770 S", fntTextForm40, System.Drawing.Brushes.Black, New PointF(110, 50))
            e.Graphics.DrawString("KEMENTERIAN KEUANGAN RI", fntTextForm10, System.Drawing.Brushes.Black, New PointF(100, 95))
            e.Graphics.DrawString("DIREKTORAT JENDERAL PAJAK", fntTextForm10, System.Drawing.Brushes.Black, New PointF(95, 105))
            ' The bold verticals at x 265 and x 640 split the header into the form-number panel,
            ' the title panel and the tax-year panel. Both run from y 30 down to the full-width
            ' rule at y 130.
            e.Graphics.DrawLine(penBold, 265, 30, 265, 130)
            e.Graphics.DrawString("SPT TAHUNAN ", fntTextForm20, System.Drawing.Brushes.Black, New PointF(375, 37))
            e.Graphics.DrawString("PAJAK PENGHASILAN WAJIB PAJAK ORANG PRIBADI", fntTextForm14, System.Drawing.Brushes.Black, New PointF(280, 60))
            e.Graphics.DrawLine(penBold, 265, 75, 640, 75)
            e.Graphics.DrawString("BAGI WAJIB PAJAK YANG MEMPUNYAI PENGHASILAN : ", fntTextForm10, System.Drawing.Brushes.Black, New PointF(268, 80))
            e.Graphics.DrawString("• DARI SATU ATAU LEBIH PEMBERI KERJA;", fntTextForm10, System.Drawing.Brushes.Black, New PointF(270, 95))
            e.Graphics.DrawString("• DALAM NEGERI LAINNYA; DAN/ATAU", fntTextForm10, System.Drawing.Brushes.Black, New PointF(270, 108))
            e.Graphics.DrawString("• YANG DIKANAKAN PPh FINAL DAN/ATAU BERSIFAT FINAL.", fntTextForm10, System.Drawing.Brushes.Black, New PointF(270, 120))
            e.Graphics.DrawLine(penBold, 640, 30, 640, 130)

            '--- Kotak Tahun Pajak
            w = 35
            ' The tax year is left-padded with zeros to four characters, and Mid, which is
            ' 1-based, takes character i + 1 for box i. A year value of 7 prints as 0, 0, 0, 7,
            ' and a value longer than four digits shows only its first four.
            For i = 0 To 3
                rectBox = New Rectangle(655 + (i * w), 35, w, 40)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(CStr(tplHdr.ThnPjk).PadLeft(4, "0"), i + 1, 1), fntTextForm20, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- SPT Pembetulan ke-
            e.Graphics.DrawRectangle(penGaris, 655, 90, 20, 15)
            ' The tick box is marked for any revision number above zero, but the label prints the
            ' number itself. An unrevised return therefore reads SPT PEMBETULAN KE-0 with an empty
            ' box.
            If tplHdr.RevNo > 0 Then e.Graphics.DrawString("x", fntTextForm12, System.Drawing.Brushes.Black, New PointF(660, 92))
            e.Graphics.DrawString("SPT PEMBETULAN KE-" & tplHdr.RevNo, fntTextForm8, System.Drawing.Brushes.Black, New PointF(677, 94))

            '--- Kotak NPWP
            e.Graphics.DrawLine(penBold, 55, 130, 795, 130)
            e.Graphics.DrawString("NPWP", fntContent14, System.Drawing.Brushes.Black, New PointF(110, 170))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 170))

            '--- NPWP
            w = 17 : a = 0
            ' Twenty box positions hold a 15-character identifier. After drawing at i = 1, 5, 9,
            ' 11 and 15 the loop adds one to i, so Next skips positions 2, 6, 10, 12 and 16 and
            ' leaves gaps there. Boxes appear at 0, 1, 3, 4, 5, 7, 8, 9, 11, 13, 14, 15, 17, 18
            ' and 19, in groups of 2, 3, 3, 1, 3 and 3, while a counts 0 to 14 through the padded
            ' string. The first gap falls at x 250 + 2 * 17 = 284.
            For i = 0 To 19
                rectBox = New Rectangle(250 + (i * w), 165, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplPrf.npwp.PadRight(15, " "), a + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
                If (i = 1 Or i = 5 Or i = 9 Or i = 11 Or i = 15) Then i += 1
                a += 1
            Next

            '--- Nama Wajib Pajak
            e.Graphics.DrawString("NAMA WAJIB PAJAK", fntContent14, System.Drawing.Brushes.Black, New PointF(110, 193))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 193))

            '--- Nama
            For i = 0 To 30
                ' The name gets 31 boxes, using the width of 17 left from the identifier. Padding
                ' to 31 blanks any unused boxes, and characters beyond the 31st are not printed.
                rectBox = New Rectangle(250 + (i * w), 188, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplPrf.nama.PadRight(31, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- Pekerjaan
            e.Graphics.DrawString("PEKERJAAN", fntContent14, System.Drawing.Brushes.Black, New PointF(110, 216))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 216))
            ' Attribute3 fills 22 boxes ending at x 250 + 22 * 17 = 624, just before the KLU label
            ' at 640. Longer text is cut at 22 characters.
            For i = 0 To 21
                rectBox = New Rectangle(250 + (i * w), 211, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplInd.Attribute3.PadRight(22, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- KLU
            e.Graphics.DrawString("KLU :", fntContent14, System.Drawing.Brushes.Black, New PointF(640, 216))
            ' Attribute4 fills six boxes starting at x 675, padded with spaces on the right.
            For i = 0 To 5
                rectBox = New Rectangle(675 + (i * w), 211, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplInd.Attribute4.PadRight(6, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- No. Telepon
            e.Graphics.DrawString("NO. TELEPON", fntContent14, System.Drawing.Brushes.Black, New PointF(110, 239))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 239))

            ' The value is split on hyphens into an area part and a number part. With no hyphen,
            ' the single part is moved into the second slot and the first becomes empty, so
            ' 5550123 prints only in the eight number boxes. An empty value gives two empty parts,
            ' and any parts after the second are not printed.
            arrStr = tplInd.Attribute5.Split("-")
            If arrStr.Count = 1 Then ReDim Preserve arrStr(1) : arrStr(1) = arrStr(0) : arrStr(0) = ""
            For i = 0 To 3
                rectBox = New Rectangle(250 + (i * w), 234, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(arrStr(0).PadRight(4, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next
            ' The hyphen sits at the fifth box position, x 250 + 4 * 17 = 318. The number boxes
            ' start at 335, one box width further on.
            e.Graphics.DrawString("-", fntContent14, System.Drawing.Brushes.Black, New PointF(250 + (4 * w), 239))
            For i = 0 To 7
                rectBox = New Rectangle(335 + (i * w), 234, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(arrStr(1).PadRight(8, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- No. Faks
            arrStr = tplInd.Attribute6.Split("-")
            ' The fax value follows the same split rule as the telephone. Its label sits at x 250
            ' + 14 * 17 = 488, its boxes start at 556, the hyphen falls at 556 + 68 = 624, and the
            ' number boxes start at 641.
            If arrStr.Count = 1 Then ReDim Preserve arrStr(1) : arrStr(1) = arrStr(0) : arrStr(0) = ""
            e.Graphics.DrawString("NO. FAKS :", fntContent14, System.Drawing.Brushes.Black, New PointF(250 + (14 * w), 239))
            For i = 0 To 3
                rectBox = New Rectangle(556 + (i * w), 234, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(arrStr(0).PadRight(4, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next
            e.Graphics.DrawString("-", fntContent14, System.Drawing.Brushes.Black, New PointF(556 + (4 * w), 239))
            For i = 0 To 7
                rectBox = New Rectangle(641 + (i * w), 234, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(arrStr(1).PadRight(8, " "), i + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            '--- Status Kewajiban
            e.Graphics.DrawString("STATUS KEWAJIBAN", fntContent4, System.Drawing.Brushes.Black, New PointF(110, 259))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 264))
            e.Graphics.DrawString("PERPAJAKAN SUAMI-ISTERI", fntContent4, System.Drawing.Brushes.Black, New PointF(110, 269))
            ' The four status boxes are 51 apart starting at x 250, and each two-letter label sits
            ' 22 to the right of its box.
            rectBox = New Rectangle(250, 259, w, (w + 2)) : e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("KK", fntContent12, System.Drawing.Brushes.Black, New PointF(272, 264))
            ' Each status box is ticked from its own flag, Attribute7 through Attribute10. Nothing
            ' checks the flags against each other, so several boxes can be ticked at once.
            If tplInd.Attribute7 <> False Then
                e.Graphics.DrawString("x", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            End If
            rectBox = New Rectangle(301, 259, w, (w + 2)) : e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("HB", fntContent12, System.Drawing.Brushes.Black, New PointF(323, 264))
            If tplInd.Attribute8 <> False Then
                e.Graphics.DrawString("x", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            End If
            rectBox = New Rectangle(352, 259, w, (w + 2)) : e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("PH", fntContent12, System.Drawing.Brushes.Black, New PointF(374, 264))
            If tplInd.Attribute9 <> False Then
                e.Graphics.DrawString("x", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            End If
            rectBox = New Rectangle(403, 259, w, (w + 2)) : e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("MT", fntContent12, System.Drawing.Brushes.Black, New PointF(425, 264))
            If tplInd.Attribute10 <> False Then
                e.Graphics.DrawString("x", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            End If

            '--- NPWP Istri/Suami
            e.Graphics.DrawString("NPWP ISTERI/SUAMI", fntContent14, System.Drawing.Brushes.Black, New PointF(110, 289))
            e.Graphics.DrawString(":", fntContent14, System.Drawing.Brushes.Black, New PointF(245, 289))
            ' a is reset because the spouse identifier reuses the gap-skipping layout of the
            ' taxpayer identifier, this time from Attribute11 at y 284.
            a = 0
            For i = 0 To 19
                rectBox = New Rectangle(250 + (i * w), 284, w, (w + 2))
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplInd.Attribute11.PadRight(15, " "), a + 1, 1), fntContent16, System.Drawing.Brushes.Black, rectBox, sfCenter)
                If (i = 1 Or i = 5 Or i = 9 Or i = 11 Or i = 15) Then i += 1
                a += 1
            Next

            '--- Line Identitas WP ----------------------------------------
            e.Graphics.DrawRectangle(penBold, 55, 155, 740, 190)
            ' The bold frame spans y 155 to 345 around the identity block. The vertical at x 95
            ' marks off the left column where the rotated IDENTITAS title is drawn later, and the
            ' rule at y 310 separates off the note below it.
            e.Graphics.DrawLine(penBold, 95, 155, 95, 345)
            e.Graphics.DrawLine(penBold, 95, 310, 795, 310)

            '--- Keterangan ----------------------------------------
            e.Graphics.DrawString("Permohonan perubahan data disampaikan terpisah dari pelaporan SPT Tahunan PPh Orang Pribadi ini, dengan menggunakan", fntTextForm12, System.Drawing.Brushes.Black, New PointF(98, 315))
            e.Graphics.DrawString("Formulir Perubahan Data Wajib Pajak dan dilengkapi dokumen yang disyaratkan", fntTextForm12, System.Drawing.Brushes.Black, New PointF(220, 330))

            '--- Rupiah sesen
            e.Graphics.DrawLine(penGaris, 105, 360, 105, 1120)
            ' The vertical at x 105 just drawn runs from y 360 to 1120. It bounds the left column
            ' that later holds the rotated section titles A to G.
            e.Graphics.DrawString("*) Pengisian kolom yang berisi nilai rupiah harus tanpa nilai desimal (contoh penulisan lihat petunjuk pengisian halaman 3)", fntContent4, System.Drawing.Brushes.Black, New Point(65, 351))
            e.Graphics.DrawString("RUPIAH *)", fntTextForm8, System.Drawing.Brushes.Black, New Point(670, 351))
            e.Graphics.DrawLine(penGaris, 55, 360, 795, 360)

            '--- Cetak Bagian A
            w = 25
            ' Rows 1 to 6 show Data(13) to Data(18). Each row is 25 high, and row i starts at 361
            ' + 25i + 2(i + 1), which gives 363 for the first row and 498 for the sixth. The
            ' amount box is 190 wide from x 605, and the 18-wide box at 587 holds the row number.
            For i = 0 To 5
                '--- Angka 14 - 19
                rectBox = New Rectangle(605, 361 + (i * w) + ((i + 1) * 2), 190, w)
                e.Graphics.DrawRectangle(penLg, rectBox)
                ' FormatRupiah is called with False for every amount on this page, and its result
                ' is drawn right-aligned through sfRight.
                e.Graphics.DrawString(FormatRupiah(tplInd.Data(i + 13), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
                '--- Urutan A
                rectBox = New Rectangle(587, 361 + (i * w) + ((i + 1) * 2), 18, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                e.Graphics.DrawString(CStr(i + 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next
            ' The row labels use fixed y values that line up with the box tops computed in the
            ' loop. Changing w or the gap there means moving these labels too.
            e.Graphics.DrawString("1", fntContent4, System.Drawing.Brushes.Black, New Point(110, 365))
            e.Graphics.DrawString("PENGHASILAN NETO DALAM NEGERI SEHUBUNGAN DENGAN PEKERJAAN", fntContent4, System.Drawing.Brushes.Black, New Point(125, 365))
            e.Graphics.DrawString("[Diisi akumulasi jumlah penghasilan neto pada setiap Formulir 1721-A1 dan/atau 1721-A2 angka 14 yang dilampirkan atau Bukti Potong Lain]", fntContent8, System.Drawing.Brushes.Black, New Point(125, 375))

            e.Graphics.DrawString("2", fntContent4, System.Drawing.Brushes.Black, New Point(110, 392))
            e.Graphics.DrawString("PENGHASILAN NETO DALAM NEGERI LAINNYA", fntContent4, System.Drawing.Brushes.Black, New Point(125, 392))
            e.Graphics.DrawString("[Diisi sesuai dengan Formulir 1770 S-I Jumlah Bagian A]", fntContent8, System.Drawing.Brushes.Black, New Point(125, 402))

            e.Graphics.DrawString("3", fntContent4, System.Drawing.Brushes.Black, New Point(110, 419))
            e.Graphics.DrawString("PENGHASILAN NETO LUAR NEGERI", fntContent4, System.Drawing.Brushes.Black, New Point(125, 419))
            e.Graphics.DrawString("[Apabila memiliki penghasilan dari luar negeri agar diisi dari Lampiran Tersendiri, lihat petunjuk pengisian]", fntContent8, System.Drawing.Brushes.Black, New Point(125, 429))

            e.Graphics.DrawString("4", fntContent4, System.Drawing.Brushes.Black, New Point(110, 446))
            e.Graphics.DrawString("JUMLAH PENGHASILAN NETO (1+2+3)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 446))

            e.Graphics.DrawString("5", fntContent4, System.Drawing.Brushes.Black, New Point(110, 473))
            e.Graphics.DrawString("ZAKAT / SUMBANGAN KEAGAMAAN YANG BERSIFAT WAJIB", fntContent4, System.Drawing.Brushes.Black, New Point(125, 473))

            e.Graphics.DrawString("6", fntContent4, System.Drawing.Brushes.Black, New Point(110, 500))
            e.Graphics.DrawString("JUMLAH PENGHASILAN NETO SETELAH PENGURANGAN ZAKAT / SUMBANGAN KEAGAMAAN", fntContent4, System.Drawing.Brushes.Black, New Point(125, 500))
            e.Graphics.DrawString("YANG BERSIFAT WAJIB (4-5)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 510))

            e.Graphics.DrawLine(penGaris, 55, 531, 795, 531)
            ' Rows 7 and 8 use a gap of 3 instead of 2, giving box tops of 543 and 571. They read
            ' Data(27) and Data(28), and their row numbers are i + 7.
            For i = 0 To 1
                '--- Angka 20 - 21
                rectBox = New Rectangle(605, 540 + (i * w) + ((i + 1) * 3), 190, w)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(FormatRupiah(tplInd.Data(i + 27), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
                '--- Urutan A
                rectBox = New Rectangle(587, 540 + (i * w) + ((i + 1) * 3), 18, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                e.Graphics.DrawString(CStr(i + 7), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            e.Graphics.DrawString("7", fntContent4, System.Drawing.Brushes.Black, New Point(110, 545))
            e.Graphics.DrawString("PENGHASILAN TIDAK KENA PAJAK", fntContent4, System.Drawing.Brushes.Black, New Point(125, 545))
            ' Only one allowance status value is shown. Attribute21 wins over Attribute23, which
            ' wins over Attribute25, and the matching Attribute22, Attribute24 or Attribute26 goes
            ' into the first, second or third box. With none of the three set, all boxes stay
            ' empty.
            If (tplInd.Attribute21 <> False) Then
                str = tplInd.Attribute22 : unit = "" : ratusan = ""
            ElseIf (tplInd.Attribute23 <> False) Then
                str = "" : unit = tplInd.Attribute24 : ratusan = ""
            ElseIf (tplInd.Attribute25 <> False) Then
                str = "" : unit = "" : ratusan = tplInd.Attribute26
            Else
                str = "" : unit = "" : ratusan = ""
            End If
            e.Graphics.DrawString("TK / ", fntContent8, System.Drawing.Brushes.Black, New Point(280, 545))
            rectBox = New Rectangle(300, 540, 20, 20)
            e.Graphics.DrawRectangle(penLg, rectBox)
            e.Graphics.DrawString(str, fntContent4, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("K / ", fntContent8, System.Drawing.Brushes.Black, New Point(335, 545))
            rectBox = New Rectangle(350, 540, 20, 20)
            e.Graphics.DrawRectangle(penLg, rectBox)
            e.Graphics.DrawString(unit, fntContent4, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("K / I /", fntContent8, System.Drawing.Brushes.Black, New Point(380, 545))
            rectBox = New Rectangle(400, 540, 20, 20)
            e.Graphics.DrawRectangle(penLg, rectBox)
            e.Graphics.DrawString(ratusan, fntContent4, System.Drawing.Brushes.Black, rectBox, sfCenter)

            e.Graphics.DrawString("8", fntContent4, System.Drawing.Brushes.Black, New Point(110, 572))
            e.Graphics.DrawString("PENGHASILAN KENA PAJAK (6-7)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 572))

            e.Graphics.DrawLine(penGaris, 55, 600, 795, 600)
            '--- Angka 22
            rectBox = New Rectangle(605, 603, 190, 32)
            ' Row 9 takes its amount from Attribute29 rather than the Data array. Its box is 32
            ' high at y 603 to leave room for the two-line note under its label.
            e.Graphics.DrawRectangle(penLg, rectBox)
            e.Graphics.DrawString(FormatRupiah(tplInd.Attribute29, False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
            rectBox = New Rectangle(587, 603, 18, 32)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("9", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)

            '--- Angka 23 - 25
            For i = 0 To 1
                ' Rows 10 and 11 use a gap of 4: 635 + 25i + 4(i + 1) gives box tops of 639 and
                ' 668. Their amounts come from Data(30) and Data(31).
                rectBox = New Rectangle(605, 635 + (i * w) + ((i + 1) * 4), 190, w)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(FormatRupiah(tplInd.Data(i + 30), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
                rectBox = New Rectangle(587, 635 + (i * w) + ((i + 1) * 4), 18, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                e.Graphics.DrawString(CStr(i + 10), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next

            e.Graphics.DrawString("9", fntContent4, System.Drawing.Brushes.Black, New Point(110, 608))
            e.Graphics.DrawString("PPh TERUTANG (TARIF PASAL 17 UU PPh X ANGKA 8)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 608))
            e.Graphics.DrawString("[Bagi Wajib Pajak dengan status PH / MT diisi dari Lampiran Perhitungan PPh Terutang sebagaimana dimaksud dalam bagian G:", fntContent8, System.Drawing.Brushes.Black, New Point(125, 618))
            e.Graphics.DrawString("Lampiran huruf d]", fntContent8, System.Drawing.Brushes.Black, New Point(125, 628))

            e.Graphics.DrawString("10", fntContent4, System.Drawing.Brushes.Black, New Point(110, 645))
            e.Graphics.DrawString("PENGEMBALIAN/PENGURANGAN PPh PASAL 24 YANG TELAH DIKREDITKAN", fntContent4, System.Drawing.Brushes.Black, New Point(125, 645))

            e.Graphics.DrawString("11", fntContent4, System.Drawing.Brushes.Black, New Point(110, 674))
            e.Graphics.DrawString("JUMLAH PPh TERUTANG (9+10)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 674))

            e.Graphics.DrawLine(penGaris, 55, 700, 795, 700)
            '--- Angka 26
            rectBox = New Rectangle(605, 710, 190, 25)
            e.Graphics.DrawRectangle(penLg, rectBox)
            ' Row 12 reads Data(32) and row 13 reads Data(35). Data(33) and Data(34) are used
            ' further down as the flags for the 13a and 13b tick boxes, not as amounts.
            e.Graphics.DrawString(FormatRupiah(tplInd.Data(32), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
            rectBox = New Rectangle(587, 710, 18, 25)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("12", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)

            '--- Angka 31
            rectBox = New Rectangle(605, 743, 190, 30)
            e.Graphics.DrawRectangle(penLg, rectBox)
            e.Graphics.DrawString(FormatRupiah(tplInd.Data(35), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
            rectBox = New Rectangle(587, 743, 18, 30)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("13", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)

            '--- Angka 32 - 34
            For i = 0 To 2
                ' Rows 14a, 14b and 15 read Data(36) to Data(38), with box tops at 779, 808 and
                ' 837. The two three-character labels use the smaller fntContent4 so they fit in
                ' the 18-wide number box.
                rectBox = New Rectangle(605, 775 + (i * w) + ((i + 1) * 4), 190, w)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(FormatRupiah(tplInd.Data(i + 36), False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
                rectBox = New Rectangle(587, 775 + (i * w) + ((i + 1) * 4), 18, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                If i = 0 Then
                    e.Graphics.DrawString("14a", fntContent4, System.Drawing.Brushes.Black, rectBox, sfCenter)
                ElseIf i = 1 Then
                    e.Graphics.DrawString("14b", fntContent4, System.Drawing.Brushes.Black, rectBox, sfCenter)
                ElseIf i = 2 Then
                    e.Graphics.DrawString("15", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                End If
            Next

            e.Graphics.DrawString("12", fntContent4, System.Drawing.Brushes.Black, New Point(110, 710))
            e.Graphics.DrawString("PPh YANG DIPOTONG / DIPUNGUT OLEH PIHAK LAIN, PPh YANG DIBAYAR / DIPOTONG DI LUAR NEGERI", fntContent4, System.Drawing.Brushes.Black, New Point(125, 710))
            e.Graphics.DrawString("DAN PPh DITANGGUNG PEMERINDAH", fntContent4, System.Drawing.Brushes.Black, New Point(125, 720))
            e.Graphics.DrawString("[Diisi dari formulir 1770 S-I Jumlah Bagian C Kolom (7)]", fntContent8, System.Drawing.Brushes.Black, New Point(290, 721))

            e.Graphics.DrawString("13", fntContent4, System.Drawing.Brushes.Black, New Point(110, 745))
            ' CBool turns the stored Data value into a flag, and Data(33) takes priority, so if
            ' both are set only box a is ticked. A value CBool cannot convert raises an exception,
            ' and the page then ends in the Catch block.
            If CBool(tplInd.Data(33)) = True Then
                str = "x" : rp = ""
            ElseIf CBool(tplInd.Data(34)) = True Then
                str = "" : rp = "x"
            Else
                str = "" : rp = ""
            End If
            e.Graphics.DrawString("a.", fntContent4, System.Drawing.Brushes.Black, New Point(125, 745))
            rectBox = New Rectangle(140, 743, 20, 13)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(str, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("PPh YANG HARUS DIBAYAR SENDIRI", fntContent4, System.Drawing.Brushes.Black, New Point(180, 745))
            e.Graphics.DrawLine(penGaris, 180, 757, 350, 757)
            e.Graphics.DrawString("(11-12)", fntContent4, System.Drawing.Brushes.Black, New Point(353, 752))

            e.Graphics.DrawString("b.", fntContent4, System.Drawing.Brushes.Black, New Point(125, 760))
            rectBox = New Rectangle(140, 759, 20, 13)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(rp, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("PPh YANG LEBIH DIPOTONG/DIPUNGUT", fntContent4, System.Drawing.Brushes.Black, New Point(180, 760))

            e.Graphics.DrawString("14", fntContent4, System.Drawing.Brushes.Black, New Point(110, 780))
            e.Graphics.DrawString("PPh YANG DIBAYAR SENDIRI", fntContent4, System.Drawing.Brushes.Black, New Point(125, 780))
            e.Graphics.DrawString("a.   PPh PASAL 25 BULANAN", fntContent4, System.Drawing.Brushes.Black, New Point(265, 780))
            e.Graphics.DrawString("b.   STP PPh PASAL 25 (HANYA POKOK PAJAK)", fntContent4, System.Drawing.Brushes.Black, New Point(265, 814))

            e.Graphics.DrawString("15", fntContent4, System.Drawing.Brushes.Black, New Point(110, 844))
            e.Graphics.DrawString("JUMLAH KREDIT PAJAK (14a + 14b)", fntContent4, System.Drawing.Brushes.Black, New Point(125, 844))

            e.Graphics.DrawLine(penGaris, 55, 865, 795, 865)

            ' When Data(39) is set, box 16a is ticked and the payment date in Attribute41 is
            ' rebuilt for six boxes. The slashes are removed, the result is padded to eight
            ' characters, and characters 1 to 4 plus 7 to 8 are kept; 12/34/5678 becomes 12345678
            ' and then 123478. Data(40) ticks box 16b and leaves the date empty.
            If CBool(tplInd.Data(39)) = True Then
                str = "x" : rp = "" : unit = tplInd.Attribute41.Replace("/", "").PadRight(8, " ")
                unit = Mid(unit, 1, 4) & Mid(unit, 7, 2)
            ElseIf CBool(tplInd.Data(40)) = True Then
                str = "" : rp = "x" : unit = ""
            Else
                str = "" : rp = "" : unit = ""
            End If
            e.Graphics.DrawString("16", fntContent4, System.Drawing.Brushes.Black, New Point(110, 890))

            rectBox = New Rectangle(125, 885, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(str, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("a. PPh YANG KURANG DIBAYAR (PPh PASAL 29)", fntContent4, System.Drawing.Brushes.Black, New Point(160, 890))
            e.Graphics.DrawLine(penGaris, 160, 900, 365, 900)

            rectBox = New Rectangle(125, 902, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(rp, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("b. PPh YANG LEBIH DIBAYAR (PPh PASAL 28 A)", fntContent4, System.Drawing.Brushes.Black, New Point(160, 907))
            e.Graphics.DrawString("(11-15)", fntContent4, System.Drawing.Brushes.Black, New Point(375, 898))

            e.Graphics.DrawString("TGL LUNAS", fntContent4, System.Drawing.Brushes.Black, New Point(480, 873))
            ' Eight positions are walked, but i = 2 and i = 5 are skipped to leave gaps where
            ' separators would go. Boxes sit at x 435, 453, 489, 507, 543 and 561, and a steps
            ' through the six date characters. An empty unit pads to six spaces, so the boxes
            ' print blank.
            w = 18 : a = 0
            For i = 0 To 7
                If Not (i = 2 Or i = 5) Then '--- Exlude '/'
                    rectBox = New Rectangle(435 + (i * w), 888, w, 15)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                    e.Graphics.DrawString(Mid(unit.PadLeft(6, " "), a + 1, 1), fntContent14, System.Drawing.Brushes.Black, rectBox, sfCenter)
                    a += 1
                End If
            Next

            rectBox = New Rectangle(605, 885, 190, 35)
            e.Graphics.DrawRectangle(penLg, rectBox)
            ' The row 16 amount comes from Attribute42 whichever of 16a or 16b is ticked.
            e.Graphics.DrawString(FormatRupiah(tplInd.Attribute42, False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
            rectBox = New Rectangle(587, 885, 18, 35)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("16", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)

            ' The refund request in row 17 is marked only when Data(40) is set. Then Attribute43
            ' ticks a, otherwise Attribute45 ticks c, and if neither is set box d is ticked.
            If CBool(tplInd.Data(40)) = True Then
                If tplInd.Attribute43 <> False Then
                    str = "x" : rp = "" : unit = ""
                ElseIf tplInd.Attribute45 <> False Then
                    str = "" : rp = "x" : unit = ""
                Else
                    str = "" : rp = "" : unit = "x"
                End If
            Else
                str = "" : rp = "" : unit = ""
            End If
            e.Graphics.DrawString("17.", fntContent4, System.Drawing.Brushes.Black, New Point(110, 933))
            e.Graphics.DrawString("PERMOHONAN : PPh Lebih Bayar pada 16.b mohon", fntContent4, System.Drawing.Brushes.Black, New Point(125, 933))

            e.Graphics.DrawString("a.", fntContent4, System.Drawing.Brushes.Black, New Point(130, 949))
            rectBox = New Rectangle(140, 945, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(str, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("DIRESTITUSIKAN", fntContent8, System.Drawing.Brushes.Black, New Point(162, 949))

            e.Graphics.DrawString("b.", fntContent4, System.Drawing.Brushes.Black, New Point(130, 966))
            rectBox = New Rectangle(140, 963, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            ' Box b is filled solid black over its outline, so it shows no mark whatever the
            ' record holds.
            e.Graphics.FillRectangle(New SolidBrush(Color.Black), rectBox)
            e.Graphics.DrawString("DIPERHITUNGKAN DENGAN", fntContent8, System.Drawing.Brushes.Black, New Point(162, 966))
            e.Graphics.DrawString("UTANG PAJAK", fntContent8, System.Drawing.Brushes.Black, New Point(162, 976))

            e.Graphics.DrawString("c.", fntContent4, System.Drawing.Brushes.Black, New Point(288, 949))
            rectBox = New Rectangle(298, 945, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(rp, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("DIKEMBALIKAN DENGAN SKPPKP PASAL 17C (WP dengan Kriteria Tertentu)", fntContent8, System.Drawing.Brushes.Black, New Point(320, 949))

            e.Graphics.DrawString("d.", fntContent4, System.Drawing.Brushes.Black, New Point(288, 966))
            rectBox = New Rectangle(298, 963, 20, 15)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(unit, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("DIKEMBALIKAN DENGAN SKPPKP PASAL 17D (WP yang Memenuhi Persyaratan Tertentu)", fntContent8, System.Drawing.Brushes.Black, New Point(320, 966))
            e.Graphics.DrawLine(penGaris, 55, 990, 795, 990)

            e.Graphics.DrawString("18", fntContent4, System.Drawing.Brushes.Black, New Point(110, 1002))
            e.Graphics.DrawString("ANGSURAN PPh PASAL 25 TAHUN PAJAK BERIKUTNYA DIHITUNG SEBESAR", fntContent4, System.Drawing.Brushes.Black, New Point(125, 1002))
            rectBox = New Rectangle(605, 998, 190, 25)
            e.Graphics.DrawRectangle(penLg, rectBox)
            ' The row 18 amount comes from Attribute47.
            e.Graphics.DrawString(FormatRupiah(tplInd.Attribute47, False), fntContent12, System.Drawing.Brushes.Black, rectBox, sfRight)
            rectBox = New Rectangle(587, 998, 18, 25)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString("18", fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("DIHITUNG BERDASARKAN :", fntContent4, System.Drawing.Brushes.Black, New Point(125, 1012))
            ' Box a is ticked when Attribute48 is set. Box b is ticked only when neither
            ' Attribute48 nor Attribute49 is set, so when Attribute49 alone is set both boxes stay
            ' empty.
            If tplInd.Attribute48 <> False Then
                str = "x" : rp = "" : unit = ""
            ElseIf tplInd.Attribute49 <> False Then
                str = "" : rp = "x" : unit = ""
            Else
                str = "" : rp = "" : unit = "x"
            End If
            e.Graphics.DrawString("a.", fntContent4, System.Drawing.Brushes.Black, New Point(129, 1031))
            rectBox = New Rectangle(140, 1030, 20, 12)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(str, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("1/12 X JUMLAH PADA ANGKA 16", fntContent4, System.Drawing.Brushes.Black, New Point(161, 1031))

            e.Graphics.DrawString("b.", fntContent4, System.Drawing.Brushes.Black, New Point(129, 1045))
            rectBox = New Rectangle(140, 1044, 20, 12)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(unit, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("PERHITUNGAN DALAM LAMPIRAN TERSENDIRI", fntContent4, System.Drawing.Brushes.Black, New Point(161, 1045))
            e.Graphics.DrawLine(penGaris, 55, 1060, 795, 1060)
            w = 15
            ' The first attachment column has three rows 15 high with a gap of 3, at box tops
            ' 1065, 1083 and 1101; each letter and description sits 3 lower than its box top. In
            ' each case unit holds the flag attribute and ratusan holds the description.
            For i = 0 To 2
                rectBox = New Rectangle(122, 1062 + (i * w) + ((i + 1) * 3), 20, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                Select Case i
                    Case 0
                        str = "a." : unit = tplInd.Attribute56 : ratusan = "Fotocopi Formulir 1721-A1 atau 1721-A2 atau Bukti Potong PPh Pasal 21"
                    Case 1
                        str = "b." : unit = tplInd.Attribute51 : ratusan = "Surat Setoran Pajak Lembar Ke-3 PPh Pasal 29"
                    Case Else
                        str = "c." : unit = tplInd.Attribute52 : ratusan = "Surat Kuasa Khusus (Bila Dikuasakan)"
                End Select
                e.Graphics.DrawString(str, fntContent4, System.Drawing.Brushes.Black, New Point(110, 1065 + (i * w) + ((i + 1) * 3)))
                ' IIf takes a Boolean, so the value held in the String variable unit is converted
                ' here. Text that is neither a Boolean word nor a number cannot convert, and the
                ' page then ends in the Catch block.
                e.Graphics.DrawString(IIf(unit, "x", " "), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                e.Graphics.DrawString(ratusan, fntContent8, System.Drawing.Brushes.Black, New Point(144, 1065 + (i * w) + ((i + 1) * 3)))
            Next

            ' The second column at x 466 holds rows d and e. Row e takes both its flag
            ' (Attribute64) and its description text (Attribute65) from the record.
            For i = 0 To 1
                rectBox = New Rectangle(466, 1062 + (i * w) + ((i + 1) * 3), 20, w)
                e.Graphics.DrawRectangle(penGaris, rectBox)
                Select Case i
                    Case 0
                        str = "d." : unit = tplInd.Attribute61 : ratusan = "Perhitungan PPh Terutang bagi Wajib Pajak dengan status perpajakan PH atau MT"
                    Case Else
                        str = "e." : unit = tplInd.Attribute64 : ratusan = tplInd.Attribute65
                End Select
                e.Graphics.DrawString(str, fntContent4, System.Drawing.Brushes.Black, New Point(456, 1065 + (i * w) + ((i + 1) * 3)))
                e.Graphics.DrawString(IIf(unit, "x", " "), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                e.Graphics.DrawString(ratusan, fntContent8, System.Drawing.Brushes.Black, New Point(488, 1065 + (i * w) + ((i + 1) * 3)))
            Next
            e.Graphics.DrawLine(penGaris, 55, 1120, 795, 1120)

            ' ---------------------------------------------------------------------------
            ' --- Bagian Pernyataan
            ' ---------------------------------------------------------------------------

            rectBox = New Rectangle(55, 1120, 740, 12)
            e.Graphics.FillRectangle(System.Drawing.Brushes.LightGray, rectBox)

            ' The gray fill just painted over the rule at y 1120, so the rule is drawn again on
            ' top of it.
            e.Graphics.DrawLine(penGaris, 55, 1120, 795, 1120)
            e.Graphics.DrawString("PERNYATAAN", fntTextForm6, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("Dengan menyadari sepenuhnya akan segala akibat termasuk sanksi-sanksi sesuai dengan ketentuan peraturan", fntTextForm6, System.Drawing.Brushes.Black, New Point(57, 1134))
            e.Graphics.DrawString("perundang-undangan yang berlaku, saya menyatakanbahwa yang telah saya beritahukan di atas beserta lampiran-", fntTextForm6, System.Drawing.Brushes.Black, New Point(57, 1142))
            e.Graphics.DrawString("lampirannya adalah benar, lengkap dan jelas.", fntTextForm6, System.Drawing.Brushes.Black, New Point(57, 1150))

            ' Exactly one of the two signer boxes is ticked: WAJIB PAJAK when Attribute66 is set,
            ' otherwise KUASA.
            If tplInd.Attribute66 <> False Then
                str = "x" : unit = " "
            Else
                str = " " : unit = "x"
            End If

            rectBox = New Rectangle(75, 1170, 20, 20)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(str, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("WAJIB PAJAK", fntContent4, System.Drawing.Brushes.Black, New Point(98, 1175))
            rectBox = New Rectangle(175, 1170, 20, 20)
            e.Graphics.DrawRectangle(penGaris, rectBox)
            e.Graphics.DrawString(unit, fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            e.Graphics.DrawString("KUASA", fntContent4, System.Drawing.Brushes.Black, New Point(200, 1175))

            '--- Tanggal
            arrStr = tplInd.Attribute68.Split("/")
            e.Graphics.DrawString("TANGGAL", fntContent4, System.Drawing.Brushes.Black, New Point(265, 1175))
            w = 17
            ' The date in Attribute68 is printed only when it splits on slashes into exactly three
            ' parts, shown in 2 day, 2 month and 4 year boxes. Each part is padded on the left
            ' with spaces, so a part of 5 prints as a blank then 5, and longer parts are cut on
            ' the right. Any other shape prints the same boxes empty.
            If arrStr.Length = 3 Then
                For i = 0 To 1
                    rectBox = New Rectangle(330 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                    e.Graphics.DrawString(Mid(arrStr(0).PadLeft(2, " "), i + 1, 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                Next
                For i = 0 To 1
                    rectBox = New Rectangle(381 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                    e.Graphics.DrawString(Mid(arrStr(1).PadLeft(2, " "), i + 1, 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                Next
                For i = 0 To 3
                    rectBox = New Rectangle(432 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                    e.Graphics.DrawString(Mid(arrStr(2).PadLeft(4, " "), i + 1, 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                Next
            Else
                For i = 0 To 1
                    rectBox = New Rectangle(330 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                Next
                For i = 0 To 1
                    rectBox = New Rectangle(381 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                Next
                For i = 0 To 3
                    rectBox = New Rectangle(432 + (i * w), 1170, w, 20)
                    e.Graphics.DrawRectangle(penLg, rectBox)
                Next
            End If

            '--- Nama Lengkap
            e.Graphics.DrawString("NAMA LENGKAP", fntContent4, System.Drawing.Brushes.Black, New Point(57, 1210))
            ' Only 20 boxes are drawn, so padding Attribute69 to 23 characters leaves the last
            ' three unused. Names longer than 20 characters are cut.
            For i = 0 To 19
                rectBox = New Rectangle(160 + (i * w), 1205, w, 20)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplInd.Attribute69.PadRight(23, " "), i + 1, 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
            Next
            ' a is reset for the signer's identifier, which uses the same 20-position, 15-box
            ' layout with gaps as the identifiers above, starting at x 160.
            a = 0
            e.Graphics.DrawString("NPWP", fntContent4, System.Drawing.Brushes.Black, New Point(57, 1235))
            For i = 0 To 19
                rectBox = New Rectangle(160 + (i * w), 1230, w, 20)
                e.Graphics.DrawRectangle(penLg, rectBox)
                e.Graphics.DrawString(Mid(tplInd.Attribute70.PadRight(15, " "), a + 1, 1), fntContent12, System.Drawing.Brushes.Black, rectBox, sfCenter)
                If (i = 1 Or i = 5 Or i = 9 Or i = 11 Or i = 15) Then i += 1
                a += 1
            Next

            e.Graphics.DrawString("TANDA TANGAN", fntContent4, System.Drawing.Brushes.Black, New Point(620, 1145))
            rectBox = New Rectangle(535, 1160, 250, 95)
            e.Graphics.DrawRectangle(penLg, rectBox)
            ' The outer frame runs from y 350 to 1260 and encloses sections A to G and the
            ' statement, stopping just above the form code.
            e.Graphics.DrawRectangle(penGaris, 55, 350, 740, 910)

            '--- kode formulir ----
            e.Graphics.DrawString("F.1.1.32.18", fntTextForm6, System.Drawing.Brushes.Black, New Point(58, 1262))

            ' After translating by the page height and rotating by 270 degrees, a point (x, y)
            ' lands on the page at (y, 1300 - x), and text runs upward. FORMULIR at (1200, 70)
            ' therefore appears at page x 70, y 100 in the header. A. PENGHASILAN NETO at (785,
            ' 75) appears at page y 515, beside section A.
            e.Graphics.TranslateTransform(0, 1300)
            e.Graphics.RotateTransform(270)

            e.Graphics.DrawString("FORMULIR", fntTextForm12, System.Drawing.Brushes.Black, New PointF(1200, 70))
            e.Graphics.DrawString("TAHUN PAJAK", fntTextForm12, System.Drawing.Brushes.Black, New PointF(1173, 641))
            e.Graphics.DrawString("IDENTITAS", fntTextForm14, System.Drawing.Brushes.Black, New PointF(1020, 70))

            ' In this rotated space a title's x value is its distance up from the page bottom.
            ' When rows move, the matching title must be moved in x, not y, to stay beside its
            ' section.
            e.Graphics.DrawString("A. PENGHASILAN NETO", fntTextForm12, System.Drawing.Brushes.Black, New PointF(785, 75))
            e.Graphics.DrawString("B. PENGHASILAN", fntTextForm6, System.Drawing.Brushes.Black, New PointF(702, 70))
            e.Graphics.DrawString("KENA PAJAK", fntTextForm6, System.Drawing.Brushes.Black, New PointF(708, 80))

            e.Graphics.DrawString("C. PPh TERUTANG", fntTextForm10, System.Drawing.Brushes.Black, New PointF(602, 77))
            e.Graphics.DrawString("D. KREDIT PAJAK", fntTextForm12, System.Drawing.Brushes.Black, New PointF(465, 75))
            e.Graphics.DrawString("E. PPh KURANG/LEBIH BAYAR", fntTextForm6, System.Drawing.Brushes.Black, New PointF(315, 78))

            ' These three lines build a 4 point bold font inline so the three-line F title fits in
            ' the narrow left column.
            e.Graphics.DrawString("F. ANGSURAN PPh", New Font("Arial", 4, FontStyle.Bold), System.Drawing.Brushes.Black, New PointF(244, 68))
            e.Graphics.DrawString("PASAL 25 TAHUN", New Font("Arial", 4, FontStyle.Bold), System.Drawing.Brushes.Black, New PointF(247, 78))
            e.Graphics.DrawString("PAJAK BERIKUTNYA", New Font("Arial", 4, FontStyle.Bold), System.Drawing.Brushes.Black, New PointF(245, 88))

            e.Graphics.DrawString("G. LAMPIRAN", fntTextForm8, System.Drawing.Brushes.Black, New PointF(180, 78))

            ' The added 90 degrees brings the total rotation to a full turn; the translation by
            ' the page height stays on the Graphics.
            e.Graphics.RotateTransform(90)
            ' Ends the print document after this single page.
            e.HasMorePages = False
        Catch ex As Exception
            ' Any exception, from the store or from a value conversion while drawing, goes to
            ' ShowError, and the page stays drawn only as far as it got.
            ShowError(ex)
        Finally
            ' This runs after the early return, a normal finish or an exception, so the store is
            ' closed and disposed once the page handler exits.
            dba.Close() : dba.Dispose()
        End Try

    End Sub

End Class
