' Draws the main page of the annual individual income tax return, form 1770, as a PrintPage
' handler of the ListCetak form. It opens a DataAccess.IndukSpt on the configured Access file. If
' no main record exists for tplHdr.Id it shows a warning and stops; otherwise it loads that record
' into a DataTemplate.IndukSpt. The tax year, period, revision and identity fields come from
' tplHdr and tplPrf, which the class holds outside this method, while the amounts and check marks
' of the form body come from the loaded record's Data array and Attribute fields. Everything is
' drawn at fixed coordinates on an 850 by 1300 page, and a rotated transform at the end prints the
' vertical section captions. The Finally block closes and disposes the data access object on every
' path through the Try.
Imports System.Drawing.Printing

Partial Public Class ListCetak
    Inherits System.Windows.Forms.Form

#Region "Print"

    ''' <summary>
    ''' Handles one PrintPage event and draws the whole form on that one page. It reads only tplHdr,
    ''' tplPrf and the record loaded below. It returns without drawing when the record is missing.
    ''' Any exception raised while loading or drawing is caught and shown to the user rather than
    ''' passed back to the print pipeline.
    ''' </summary>
    Private Sub PrintInduk1770(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Created before the Try so that the Finally block can reach it; it points at the Access
        ' database path held in Utility.ACCESS_FILE_PATH.
        Dim da As New DataAccess.IndukSpt(Utility.ACCESS_FILE_PATH)
        Try
            ' Because the open happens inside the Try, a failed open is reported through
            ' Utility.ShowError, and Close and Dispose still run in the Finally.
            da.Open()
            ' CHECK EXIST
            If Not da.IsIndukExist(tplHdr.Id) Then
                ' Returning here still passes through the Finally block, so the connection is
                ' released. The page stays blank, and HasMorePages keeps its default of False, so
                ' printing ends after this empty page.
                Utility.ShowWarning("Data Induk Belum Direkam !")
                Return
            End If

            ' Fetched with the same Id used in the existence check. Every value read from tpl
            ' below comes from this object, while the year, period, revision and identity data
            ' come from tplHdr and tplPrf.
            Dim tpl As DataTemplate.IndukSpt = da.GetInduk(tplHdr.Id)

            ' All fonts are Arial and differ only in size and weight, from 4 to 28 points. fntTiny
            ' and the names ending in B are bold, and the names ending in S or S1 are regular.
            Dim fntTiny As New Font("Arial", 5.0F, FontStyle.Bold)
            Dim fntSmallB1 As New Font("Arial", 6.0F, FontStyle.Bold)
            Dim fntSmallB As New Font("Arial", 7.0F, FontStyle.Bold)
            Dim fntMediumB As New Font("Arial", 8.0F, FontStyle.Bold)
            Dim fntLargeB As New Font("Arial", 9.0F, FontStyle.Bold)
            Dim fntVeryLargeB As New Font("Arial", 10.0F, FontStyle.Bold)
            Dim fntSaksiB As New Font("Arial", 14.0F, FontStyle.Bold)
            Dim fntNomorB As New Font("Arial", 28.0F, FontStyle.Bold)

            Dim fntNano As New Font("Arial", 4.0F)
            Dim fntMiniS1 As New Font("Arial", 5.0F)
            Dim fntSmallS1 As New Font("Arial", 6.0F)
            Dim fntMediumS As New Font("Arial", 7.0F)
            Dim fntLargeS As New Font("Arial", 8.0F)
            Dim fntVeryLargeS As New Font("Arial", 10.0F)

            ' penL1 draws the thick frames and title rules, penM1 the thin boxes and section
            ' rules, and penM1L the light gray character cells. penS1 has width 0, which GDI+
            ' draws as the thinnest line the device supports.
            Dim penL1 As New Pen(Brushes.Black, 2)
            Dim penM1 As New Pen(Brushes.Black, 1)
            Dim penM1L As New Pen(Brushes.LightGray, 1)
            Dim penS1 As New Pen(Brushes.Black, 0.0F)

            ' DirectionRightToLeft with Alignment left at Near starts the text from the right edge
            ' of its rectangle, which right-aligns the rupiah amounts in their boxes;
            ' LineAlignment centers them vertically.
            Dim sfRight As New StringFormat
            sfRight.FormatFlags = StringFormatFlags.DirectionRightToLeft
            sfRight.LineAlignment = StringAlignment.Center

            ' Centers a string both ways inside its rectangle; used for the single-character
            ' cells, check boxes and row numbers.
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center

            ' PaperSize and Margins are given in hundredths of an inch, so this is an 8.5 by 13
            ' inch F4 sheet. The drawing below never reads MarginBounds and places everything at
            ' absolute coordinates in the same units.
            e.PageSettings.PaperSize = New PaperSize("F4", 850, 1300)
            e.PageSettings.Margins = New Margins(40, 40, 25, 20)

            ' Print sudut
            Dim rect As New Rectangle(40, 25, 20, 10)
            ' Four solid corner marks frame the printable area. The left marks start at the left
            ' margin, x 40, and the top ones at the top margin, y 25. The bottom ones end at y
            ' 1280, which is the page height 1300 less the bottom margin 20.
            e.Graphics.FillRectangle(Brushes.Black, rect)

            rect = New Rectangle(785, 25, 20, 10)
            e.Graphics.FillRectangle(Brushes.Black, rect)

            rect = New Rectangle(40, 1270, 20, 10)
            e.Graphics.FillRectangle(Brushes.Black, rect)

            rect = New Rectangle(785, 1270, 20, 10)
            e.Graphics.FillRectangle(Brushes.Black, rect)

            ' Logo DJP
            e.Graphics.DrawString("1770", fntSaksiB, Brushes.Black, New PointF(90, 45))
            e.Graphics.DrawString("KEMENTERIAN KEUANGAN RI", fntSmallB1, Brushes.Black, New PointF(66, 105))
            e.Graphics.DrawString("DIREKTORAT JENDERAL PAJAK", fntSmallB1, Brushes.Black, New PointF(63, 115))

            ' Thick rules form the title box: one under the title at y 60, and verticals at x 200
            ' and x 575 running from y 35 to 145. They separate the form number, the title block
            ' and the tax year block.
            e.Graphics.DrawLine(penL1, 200, 60, 575, 60)
            e.Graphics.DrawString("SPT TAHUNAN PPh WAJIB PAJAK ORANG PRIBADI", fntVeryLargeB, Brushes.Black, New PointF(210, +37))

            e.Graphics.DrawLine(penL1, 200, 35, 200, 145)
            e.Graphics.DrawString("BAGI WAJIB PAJAK YANG MEMPUNYAI PENGHASILAN : ", fntSmallB, Brushes.Black, New PointF(205, 65))
            e.Graphics.DrawString("• DARI USAHA/PEKERJAAN BEBAS;", fntSmallB, Brushes.Black, New PointF(205, 85))
            e.Graphics.DrawString("• DARI SATU ATAU LEBIH PEMBERI KERJA;", fntSmallB, Brushes.Black, New PointF(205, 95))
            e.Graphics.DrawString("• YANG DIKANAKAN PPh FINAL DAN/ATAU BERSIFAT FINAL; DAN ATAU", fntSmallB, Brushes.Black, New PointF(205, 105))
            e.Graphics.DrawString("• DALAM NEGERI LAINNYA/LUAR NEGERI", fntSmallB, Brushes.Black, New PointF(205, 115))

            e.Graphics.DrawLine(penL1, 575, 35, 575, 145)

            ' Tax year: four cells, each 40 wide, starting at x 595, with one digit per cell.
            Dim tb As Integer = 40
            Dim i As Integer = 0
            For i = 0 To 3
                rect = New Rectangle(595 + i * tb, 35, 40, 25)
                e.Graphics.DrawRectangle(penM1L, rect)
                ' ThnPjk is padded on the left with zeros to four characters, and each cell then
                ' takes one character with Mid. A value of 15 prints as 0, 0, 1, 5; a value longer
                ' than four digits shows only its first four characters.
                e.Graphics.DrawString(Mid(CStr(tplHdr.ThnPjk).PadLeft(4, "0"), i + 1, 1), fntLargeB, Brushes.Black, rect, sf)
            Next

            ' The period cells are narrower, 20 wide, so tb is reset before the two groups of four
            ' cells.
            tb = 20
            Dim thn1, thn2 As String
            ' Each period string is the month from MsBk1 or MsBk2, zero padded to two digits,
            ' followed by characters 3 and 4 of the year. For example, MsBk1 = 1 and ThBk1 = 2015
            ' give 0115, which the loop spreads over the BL, BL, TH, TH cells labeled below.
            thn1 = CStr(tplHdr.MsBk1).PadLeft(2, "0") & Mid(tplHdr.ThBk1.ToString, 3, 2)
            thn2 = CStr(tplHdr.MsBk2).PadLeft(2, "0") & Mid(tplHdr.ThBk2.ToString, 3, 2)
            For i = 0 To 3
                rect = New Rectangle(595 + i * tb, 75, 20, 20)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(thn1, i + 1, 1), fntVeryLargeB, Brushes.Black, rect, sf)
            Next
            e.Graphics.DrawString("s.d", fntLargeB, Brushes.Black, New PointF(674, 77))
            ' The end period starts at x 695, leaving the gap after x 675 for the s.d text drawn
            ' just above.
            For i = 0 To 3
                rect = New Rectangle(695 + i * tb, 75, 20, 20)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(thn2, i + 1, 1), fntVeryLargeB, Brushes.Black, rect, sf)
            Next

            ' The BL and TH captions sit under the month pair and the year pair of each period.
            e.Graphics.DrawString("BL", fntSmallB1, Brushes.Black, New PointF(610, 97))
            e.Graphics.DrawString("TH", fntSmallB1, Brushes.Black, New PointF(650, 97))
            e.Graphics.DrawString("BL", fntSmallB1, Brushes.Black, New PointF(710, 97))
            e.Graphics.DrawString("TH", fntSmallB1, Brushes.Black, New PointF(750, 97))

            ''kolom isian
            e.Graphics.DrawRectangle(penM1, 595, 110, 20, 15)
            e.Graphics.DrawString("PEMBUKUAN", fntSmallB1, Brushes.Black, New PointF(615, 112))
            e.Graphics.DrawRectangle(penM1, 695, 110, 20, 15)
            e.Graphics.DrawString("PENCATATAN", fntSmallB1, Brushes.Black, New PointF(715, 112))
            ''
            If tplPrf.metode = "Pembukuan" Then
                ' Only an exact match of tplPrf.metode with Pembukuan marks the first box. Any
                ' other value, including an empty one, marks PENCATATAN, so one of the two boxes
                ' is marked on every print.
                e.Graphics.DrawString("x", fntMediumB, Brushes.Black, New PointF(600, 111))
            Else
                e.Graphics.DrawString("x", fntMediumB, Brushes.Black, New PointF(700, 111))
            End If

            ''kolom isian
            e.Graphics.DrawRectangle(penM1, 595, 128, 20, 15)
            ' The revision box is marked only for a positive RevNo. The caption appends the number
            ' in every case, so an original return prints SPT PEMBETULAN KE-0 next to an empty
            ' box.
            If tplHdr.RevNo > 0 Then
                e.Graphics.DrawString("x", fntMediumB, Brushes.Black, New PointF(600, 129))
            End If
            e.Graphics.DrawString("SPT PEMBETULAN KE-" & tplHdr.RevNo, fntSmallB1, Brushes.Black, New PointF(615, 130))

            ' Closes the header; the identity block below gets its own frame, drawn after its
            ' fields.
            e.Graphics.DrawLine(penL1, 60, 145, 785, 145)

            ' IDENTITAS                
            e.Graphics.DrawString("NPWP", fntLargeS, Brushes.Black, New PointF(95, 178))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 178))

            ' Identity fields use cells 20 wide starting at x 295, one character per cell.
            tb = 20
            Dim j, b As Integer
            i = 0
            j = 0
            ' The NPWP row spans 20 cell positions but shows 15 characters. i is the position and
            ' j the character index; the positions left without cells act as separators.
            For i = 0 To 19
                rect = New Rectangle(295 + i * tb, 175, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tplPrf.npwp.PadRight(15, " "), j + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)

                ' Bumping i at positions 1, 5, 9, 11 and 15 makes the following Next skip
                ' positions 2, 6, 10, 12 and 16, so no cell is drawn there. The remaining 15
                ' positions get characters 1 to 15: characters 1 and 2 go to positions 0 and 1,
                ' and character 3 goes to position 3. Changing the loop bounds or this list shifts
                ' every digit after the change.
                If i = 1 Or _
                    i = 5 Or _
                    i = 9 Or _
                    i = 11 Or _
                    i = 15 Then
                    i += 1
                End If
                ' j advances once per drawn cell, whatever positions were skipped, so it ends at
                ' 15 after the last cell.
                j += 1
            Next

            e.Graphics.DrawString("NAMA WAJIB PAJAK", fntLargeS, Brushes.Black, New PointF(95, 198))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 198))
            ' 23 cells for the taxpayer name. PadRight fills the unused cells with spaces, and
            ' characters after the 23rd are not printed.
            For i = 0 To 22
                rect = New Rectangle(295 + i * tb, 195, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tplPrf.nama.PadRight(23, " "), i + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)
            Next

            e.Graphics.DrawString("JENIS USAHA/PEKERJAAN BEBAS", fntLargeS, Brushes.Black, New PointF(95, 220))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 220))
            ' The business type fills positions 0 to 14 from Attribute3. Position 15 holds the KLU
            ' caption and position 16 stays empty.
            For i = 0 To 14
                rect = New Rectangle(295 + i * tb, 217, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute3.PadRight(15, " "), i + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)
            Next
            e.Graphics.DrawString("KLU :", fntLargeS, Brushes.Black, New PointF(298 + 15 * tb, 220))
            ' The KLU cells occupy positions 17 to 22, so i - 17 turns the position back into
            ' character index 0 to 5 of Attribute4.
            For i = 17 To 22
                rect = New Rectangle(295 + i * tb, 217, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute4.PadRight(6, " "), i - 17 + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)
            Next

            e.Graphics.DrawString("NO. TELEPON/FAKSIMILI", fntLargeS, Brushes.Black, New PointF(95, 242))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 242))
            ' Phone number: positions 0 to 12 hold 13 characters of Attribute5, and position 13
            ' holds the slash drawn next.
            For i = 0 To 12
                rect = New Rectangle(295 + i * tb, 239, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute5.PadRight(13, " "), i + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)
            Next
            e.Graphics.DrawString("/", fntLargeS, Brushes.Black, New PointF(298 + 13 * tb, 242))
            ' The fax number from Attribute6 fills positions 14 to 22, with i - 14 as its
            ' character index, so 9 characters fit.
            For i = 14 To 22
                rect = New Rectangle(295 + i * tb, 239, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute6.PadRight(9, " "), i - 14 + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)
                If i = 12 Then ''''mereservasi kolom pemisah supaya tidak ada kotak kosongnya
                    i = i + 1
                End If
            Next

            ' The status caption runs over two lines, and its colon sits between them at y 264.
            e.Graphics.DrawString("STATUS KEWAJIBAN PERPAJAKAN", fntLargeS, Brushes.Black, New PointF(95, 260))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 264))
            e.Graphics.DrawString("SUAMI-ISTERI", fntLargeS, Brushes.Black, New PointF(95, 272))

            ''status PH / MT
            e.Graphics.DrawRectangle(penM1, 295, 261, tb, 19)
            ' Four status boxes sit at x 295, 355, 415 and 475, 60 apart, each followed by its
            ' code. The mark for the chosen box is drawn 3 units inside it.
            e.Graphics.DrawString("KK", fntLargeS, Brushes.Black, New PointF(318, 264))
            e.Graphics.DrawRectangle(penM1, 355, 261, tb, 19)
            e.Graphics.DrawString("HB", fntLargeS, Brushes.Black, New PointF(378, 264))
            e.Graphics.DrawRectangle(penM1, 415, 261, tb, 19)
            e.Graphics.DrawString("PH", fntLargeS, Brushes.Black, New PointF(438, 264))
            e.Graphics.DrawRectangle(penM1, 475, 261, tb, 19)
            e.Graphics.DrawString("MT", fntLargeS, Brushes.Black, New PointF(498, 264))

            ' Attribute7 to Attribute10 are tested in order, and the first true one gets the x. At
            ' most one box is marked even when several flags are set, and all four stay empty when
            ' none is set. The calls that pass an empty string draw nothing.
            If tpl.Attribute7 Then
                e.Graphics.DrawString("x", fntVeryLargeS, Brushes.Black, New PointF(298, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(358, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(418, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(478, 264))
            ElseIf tpl.Attribute8 Then
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(298, 264))
                e.Graphics.DrawString("x", fntVeryLargeS, Brushes.Black, New PointF(358, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(418, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(478, 264))
            ElseIf tpl.Attribute9 Then
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(298, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(358, 264))
                e.Graphics.DrawString("x", fntVeryLargeS, Brushes.Black, New PointF(418, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(478, 264))
            ElseIf tpl.Attribute10 Then
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(298, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(358, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(418, 264))
                e.Graphics.DrawString("x", fntVeryLargeS, Brushes.Black, New PointF(478, 264))
            Else
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(298, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(358, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(418, 264))
                e.Graphics.DrawString("", fntVeryLargeS, Brushes.Black, New PointF(478, 264))
            End If

            ' The spouse NPWP from Attribute11 uses the same 20-position, 15-character layout as
            ' the taxpayer NPWP above, with b as its character index.
            e.Graphics.DrawString("NPWP ISTERI/SUAMI", fntLargeS, Brushes.Black, New PointF(95, 286))
            e.Graphics.DrawString(":", fntLargeS, Brushes.Black, New PointF(288, 286))
            b = 0
            For i = 0 To 19
                rect = New Rectangle(295 + i * tb, 283, tb, 19)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute11.PadRight(15, " "), b + 1, 1), fntVeryLargeS, Brushes.Black, rect, sf)

                If i = 1 Or _
                    i = 5 Or _
                    i = 9 Or _
                    i = 11 Or _
                    i = 15 Then
                    i += 1
                End If
                b += 1
            Next

            ' =========================================================================================================
            ' CENTANG
            e.Graphics.DrawRectangle(penL1, 60, 165, 725, 170)

            ' The identity frame drawn just above spans x 60 to 785 and y 165 to 335. This
            ' vertical at x 90 marks off the narrow left column, where the rotated IDENTITAS
            ' caption is printed at the end.
            e.Graphics.DrawLine(penL1, 90, 165, 90, 335)
            ' Separates the identity fields from the two-line note about data changes below them.
            e.Graphics.DrawLine(penL1, 90, 305, 785, 305)
            e.Graphics.DrawString("Permohonan perubahan data disampaikan terpisah dari pelaporan SPT Tahunan PPh Orang Pribadi ini, dengan menggunakan formulir", fntSmallB, Brushes.Black, New PointF(120, 310))
            e.Graphics.DrawString("Perubahan Data Wajib Pajak dan dilengkapi dokumen yang disyaratkan", fntSmallB, Brushes.Black, New PointF(280, 320))

            ' This vertical at x 115 runs through the whole body, from y 355 to 1155, separating
            ' the caption column on the left from the numbered rows.
            e.Graphics.DrawLine(penM1, 115, 355, 115, 1155)
            e.Graphics.DrawString("*) Pengisian kolom yang berisi nilai rupiah harus tanpa nilai desimal (contoh penulisan lihat petunjuk pengisian halaman 3)", fntMiniS1, Brushes.Black, New Point(65, 345))
            e.Graphics.DrawString("RUPIAH *)", fntLargeB, Brushes.Black, New Point(675, 345))
            e.Graphics.DrawLine(penM1, 60, 355, 785, 355)


            ' Rows 1 to 7 share one loop. Each row is 23 high with a 2-unit gap, so row i starts
            ' at 356 + 23i + 2(i+1): row 1 at 358 and row 2 at 383, in line with the captions
            ' drawn at 360 and 385.
            tb = 23
            i = 0
            For i = 0 To 6
                rect = New Rectangle(610, 356 + i * tb + ((i + 1) * 2), 175, tb)
                e.Graphics.DrawRectangle(penM1L, rect)
                ' The amounts for rows 1 to 7 come from Data(12) to Data(18). They are formatted
                ' by Utility.FormatRupiah with False as its second argument and right-aligned
                ' through sfRight.
                e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(i + 12), False), fntLargeS, Brushes.Black, rect, sfRight)

                ' The narrow box at x 590 holds the row number, i + 1.
                rect = New Rectangle(590, 356 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penS1, rect)
                e.Graphics.DrawString(CStr(i + 1), fntLargeS, Brushes.Black, rect, sf)
            Next

            ' ==================================== 1
            e.Graphics.DrawString("1.", fntSmallB1, Brushes.Black, New Point(125, 360))
            e.Graphics.DrawString("PENGHASILAN NETO DALAM NEGERI DARI USAHA DAN/ATAU PEKERJAAN BEBAS", fntMediumS, Brushes.Black, New Point(140, 360))
            e.Graphics.DrawString("[Diisi dari Formulir 1770 - I Halaman 1 Jumlah Bagian A atau Formulir 1770 - I Halaman 2 Jumlah Bagian B Kolom 5]", fntMiniS1, Brushes.Black, New Point(140, 370))
            '' ==================================== 2
            e.Graphics.DrawString("2.", fntSmallB1, Brushes.Black, New Point(125, 385))
            e.Graphics.DrawString("PENGHASILAN NETO DALAM NEGERI SEHUBUNGAN DENGAN PEKERJAAN", fntMediumS, Brushes.Black, New Point(140, 385))
            e.Graphics.DrawString("[Diisi dari Formulir 1770 - I Halaman 2 Jumlah Bagian C Kolom 8]", fntMiniS1, Brushes.Black, New Point(140, 395))
            ' ==================================== 3
            e.Graphics.DrawString("3.", fntSmallB1, Brushes.Black, New Point(125, 410))
            e.Graphics.DrawString("PENGHASILAN NETO DALAM NEGERI LAINNYA", fntMediumS, Brushes.Black, New Point(140, 410))
            e.Graphics.DrawString("[Diisi dari Formulir 1770 - I Halaman 2 Jumlah Bagian D Kolom 3]", fntMiniS1, Brushes.Black, New Point(140, 420))
            ' ==================================== 4
            e.Graphics.DrawString("4.", fntSmallB1, Brushes.Black, New Point(125, 435))
            e.Graphics.DrawString("PENGHASILAN NETO LUAR NEGERI", fntMediumS, Brushes.Black, New Point(140, 435))
            e.Graphics.DrawString("[Apabila memiliki penghasilan dari luar negeri agar diisi danri Lampiran Tersendiri, lihat petunjuk pengisian]", fntMiniS1, Brushes.Black, New Point(140, 445))
            ' ==================================== 5
            e.Graphics.DrawString("5.", fntSmallB1, Brushes.Black, New Point(125, 460))
            e.Graphics.DrawString("JUMLAH PENGHASILAN NETO", fntMediumS, Brushes.Black, New Point(140, 460))
            e.Graphics.DrawString("(1 + 2 + 3 + 4)", fntSmallB1, Brushes.Black, New Point(272, 460))
            ' ==================================== 6
            e.Graphics.DrawString("6.", fntSmallB1, Brushes.Black, New Point(125, 485))
            e.Graphics.DrawString("ZAKAT / SUMBANGAN KEAGAMAAN YANG BERSIFAT WAJIB", fntMediumS, Brushes.Black, New Point(140, 485))
            ' ==================================== 7
            e.Graphics.DrawString("7.", fntSmallB1, Brushes.Black, New Point(125, 510))
            e.Graphics.DrawString("JUMLAH PENGHASILAN NETO SETELAH PENGURANGAN ZAKAT / SUMBANGAN KEAGAMAAN YANG", fntMediumS, Brushes.Black, New Point(140, 510))
            e.Graphics.DrawString("BERSIFAT WAJIB", fntMediumS, Brushes.Black, New Point(140, 520))
            e.Graphics.DrawString("(5 - 6)", fntSmallB1, Brushes.Black, New Point(220, 520))

            e.Graphics.DrawLine(penM1, 60, 535, 785, 535)

            ' 8 - 11
            Dim awal As Integer
            ' Rows 8 to 11 start at y 536 with the same spacing, and their labels are i + 8.
            tb = 23
            i = 0
            For i = 0 To 3
                ' The Data index jumps after row 9. awal is 19 for i = 0 and 1, and 25 for i = 2
                ' and 3, so rows 8, 9, 10 and 11 read Data(19), Data(20), Data(27) and Data(28).
                If i = 0 Or i = 1 Then
                    awal = 19
                Else
                    awal = 25
                End If

                rect = New Rectangle(610, 536 + i * tb + ((i + 1) * 2), 175, tb)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(i + awal), False), fntLargeS, Brushes.Black, rect, sfRight)

                rect = New Rectangle(590, 536 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penS1, rect)
                e.Graphics.DrawString(CStr(i + 8), fntLargeS, Brushes.Black, rect, sf)
            Next

            ' ==================================== 8
            e.Graphics.DrawString("8.", fntSmallB1, Brushes.Black, New Point(125, 540))
            e.Graphics.DrawString("KOMPENSASI KERUGIAN", fntMediumS, Brushes.Black, New Point(140, 540))
            ' ==================================== 9
            e.Graphics.DrawString("9.", fntSmallB1, Brushes.Black, New Point(125, 565))
            e.Graphics.DrawString("JUMLAH PENGHASILAN NETO SETELAH KOMPENSASI KERUGIAN", fntMediumS, Brushes.Black, New Point(140, 565))
            e.Graphics.DrawString("(7 - 8)", fntSmallB1, Brushes.Black, New Point(425, 565))
            ' ==================================== 10
            e.Graphics.DrawString("10.", fntSmallB1, Brushes.Black, New Point(125, 590))
            e.Graphics.DrawString("PENGHASILAN TIDAK KENA PAJAK", fntMediumS, Brushes.Black, New Point(140, 590))
            ' tk, k and ki serve as scratch strings for the rest of the method. Here they hold the
            ' contents of the three PTKP boxes, and later they hold check marks or the payment
            ' date.
            Dim tk, k, ki As String
            ' Only the first true flag among Attribute21, Attribute23 and Attribute25 copies its
            ' value (Attribute22, Attribute24 or Attribute26) into its box. The other boxes stay
            ' empty, and all three are empty when no flag is set.
            If tpl.Attribute21 Then
                tk = tpl.Attribute22
                k = ""
                ki = ""
            ElseIf tpl.Attribute23 Then
                tk = ""
                k = tpl.Attribute24
                ki = ""
            ElseIf tpl.Attribute25 Then
                tk = ""
                k = ""
                ki = tpl.Attribute26
            Else
                tk = ""
                k = ""
                ki = ""
            End If
            ' Each PTKP value is centered in a 20 by 20 box placed after its TK, K or K/I caption.
            e.Graphics.DrawString("TK / ", fntSmallS1, Brushes.Black, New Point(300, 595))
            rect = New Rectangle(318, 590, 20, 20)
            e.Graphics.DrawRectangle(penM1L, rect)
            e.Graphics.DrawString(tk, fntMediumS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("K / ", fntSmallS1, Brushes.Black, New Point(365, 595))
            rect = New Rectangle(378, 590, 20, 20)
            e.Graphics.DrawRectangle(penM1L, rect)
            e.Graphics.DrawString(k, fntMediumS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("K / I /", fntSmallS1, Brushes.Black, New Point(415, 595))
            rect = New Rectangle(436, 590, 20, 20)
            e.Graphics.DrawRectangle(penM1L, rect)
            e.Graphics.DrawString(ki, fntMediumS, Brushes.Black, rect, sf)
            ' ==================================== 11
            e.Graphics.DrawString("11.", fntSmallB1, Brushes.Black, New Point(125, 615))
            e.Graphics.DrawString("PENGHASILAN KENA PAJAK", fntMediumS, Brushes.Black, New Point(140, 615))
            e.Graphics.DrawString("(9 - 10)", fntSmallB1, Brushes.Black, New Point(265, 615))
            '================================================================================================================================

            e.Graphics.DrawLine(penM1, 60, 640, 785, 640)

            ' 12 - 14
            tb = 23
            i = 0
            ' Rows 12 to 14 read Data(29) to Data(31) and start at y 642.
            For i = 0 To 2
                rect = New Rectangle(610, 642 + i * tb + ((i + 1) * 2), 175, tb)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(i + 29), False), fntLargeS, Brushes.Black, rect, sfRight)

                rect = New Rectangle(590, 642 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penS1, rect)
                e.Graphics.DrawString(CStr(i + 12), fntLargeS, Brushes.Black, rect, sf)
            Next

            ' ==================================== 12
            e.Graphics.DrawString("12.", fntSmallB1, Brushes.Black, New Point(125, 645))
            e.Graphics.DrawString("PPh TERUTANG (TARIF PASAL 17 UU PPh X ANGKA 11)", fntMediumS, Brushes.Black, New Point(140, 645))
            e.Graphics.DrawString("[Bagi Wajib Pajak dengan status PH / MT diisi dari Lampiran Perhitungan PPh Terutang sebagaimana dimaksud dalam bagian G: Lampiran huruf i]", fntMiniS1, Brushes.Black, New Point(125, 655))
            ' ==================================== 13
            e.Graphics.DrawString("13.", fntSmallB1, Brushes.Black, New Point(125, 670))
            e.Graphics.DrawString("PENGEMBALIAN/PENGURANGAN PPh PASAL 24 YANG TELAH DIKREDITKAN", fntMediumS, Brushes.Black, New Point(140, 670))
            ' ==================================== 14
            e.Graphics.DrawString("14.", fntSmallB1, Brushes.Black, New Point(125, 695))
            e.Graphics.DrawString("JUMLAH PPh TERUTANG", fntMediumS, Brushes.Black, New Point(140, 695))
            e.Graphics.DrawString("(12 + 13)", fntSmallB1, Brushes.Black, New Point(250, 695))

            e.Graphics.DrawLine(penM1, 60, 725, 785, 725)

            ' ==================================== 15
            rect = New Rectangle(610, 727, 175, 23)
            e.Graphics.DrawRectangle(penM1L, rect)
            ' Row 15 shows Data(32) in a single box 23 high.
            e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(32), False), fntLargeS, Brushes.Black, rect, sfRight)
            rect = New Rectangle(590, 727, 20, 23)
            e.Graphics.DrawRectangle(penS1, rect)
            e.Graphics.DrawString("15", fntLargeS, Brushes.Black, rect, sf)
            ' ==================================== 16
            rect = New Rectangle(610, 755, 175, 30)
            e.Graphics.DrawRectangle(penM1L, rect)
            ' Row 16 reads Data(35). Its box is 30 high to span the a and b options on the left,
            ' whose flags are Data(33) and Data(34).
            e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(35), False), fntLargeS, Brushes.Black, rect, sfRight)
            rect = New Rectangle(590, 755, 20, 30)
            e.Graphics.DrawRectangle(penS1, rect)
            e.Graphics.DrawString("16", fntLargeS, Brushes.Black, rect, sf)
            ' ==================================== 17a-17b
            tb = 23
            i = 0
            ' Rows 17a, 17b and 18 read Data(36), Data(37) and Data(38). The 17a and 17b labels
            ' are longer than the others, so they use the smaller bold font.
            For i = 0 To 2
                rect = New Rectangle(610, 787 + i * tb + ((i + 1) * 2), 175, tb)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Utility.FormatRupiah(tpl.Data(i + 36), False), fntLargeS, Brushes.Black, rect, sfRight)

                rect = New Rectangle(590, 787 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penS1, rect)
                If i = 0 Then
                    e.Graphics.DrawString("17a", fntSmallB, Brushes.Black, rect, sf)
                ElseIf i = 1 Then
                    e.Graphics.DrawString("17b", fntSmallB, Brushes.Black, rect, sf)
                ElseIf i = 2 Then
                    e.Graphics.DrawString("18", fntLargeS, Brushes.Black, rect, sf)
                End If
            Next

            ' ==================================== 15
            e.Graphics.DrawString("15.", fntSmallB1, Brushes.Black, New Point(125, 730))
            e.Graphics.DrawString("PPh YANG DIPOTONG / DIPUNGUT OLEH PIHAK LAIN, PPh YANG DIBAYAR / DIPOTONG DI LUAR NEGERI", fntMediumS, Brushes.Black, New Point(140, 730))
            e.Graphics.DrawString("DAN PPh DITANGGUNG PEMERINDAH", fntMediumS, Brushes.Black, New Point(140, 740))
            e.Graphics.DrawString("[Diisi dari formulir 1770 - II Jumlah Bagian A Kolom 7]", fntMiniS1, Brushes.Black, New Point(300, 740))
            ' ==================================== 16
            e.Graphics.DrawString("16.", fntSmallB1, Brushes.Black, New Point(125, 755))
            ' Data(33) marks option a and Data(34) marks option b. Option a is tested first, so if
            ' both flags are set only a is marked.
            If tpl.Data(33) Then
                tk = "x"
                k = ""
            ElseIf tpl.Data(34) Then
                tk = ""
                k = "x"
            Else
                tk = ""
                k = ""
            End If
            rect = New Rectangle(150, 750, 20, 13)
            e.Graphics.DrawRectangle(penS1, rect)
            e.Graphics.DrawString(tk, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("a.", fntSmallB1, Brushes.Black, New Point(180, 752))
            e.Graphics.DrawString("PPh YANG HARUS DIBAYAR SENDIRI", fntMiniS1, Brushes.Black, New Point(200, 752))
            e.Graphics.DrawLine(penS1, 200, 762, 375, 762)
            rect = New Rectangle(150, 765, 20, 13)
            e.Graphics.DrawRectangle(penS1, rect)
            e.Graphics.DrawString(k, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("b.", fntSmallB1, Brushes.Black, New Point(180, 767))
            e.Graphics.DrawString("PPh YANG LEBIH DIPOTONG/DIPUNGUT", fntMiniS1, Brushes.Black, New Point(200, 767))
            e.Graphics.DrawString("(14-15)", fntSmallB1, Brushes.Black, New Point(380, 757))
            ' ==================================== 17
            e.Graphics.DrawString("17.", fntSmallB1, Brushes.Black, New Point(125, 790))
            e.Graphics.DrawString("PPh YANG DIBAYAR SENDIRI", fntMediumS, Brushes.Black, New Point(140, 790))
            e.Graphics.DrawString("a.", fntSmallB1, Brushes.Black, New Point(280, 790))
            e.Graphics.DrawString("PPh PASAL 25 BULANAN", fntMediumS, Brushes.Black, New Point(300, 790))
            e.Graphics.DrawString("b.", fntSmallB1, Brushes.Black, New Point(280, 815))
            e.Graphics.DrawString("STP PPh PASAL 25 (HANYA POKOK PAJAK)", fntMediumS, Brushes.Black, New Point(300, 815))
            ' ==================================== 18
            e.Graphics.DrawString("18.", fntSmallB1, Brushes.Black, New Point(125, 840))
            e.Graphics.DrawString("JUMLAH KREDIT PAJAK", fntMediumS, Brushes.Black, New Point(140, 840))
            e.Graphics.DrawString("(17a+17b)", fntSmallB1, Brushes.Black, New Point(245, 840))

            e.Graphics.DrawLine(penM1, 60, 865, 785, 865)

            ' Row 19 options: Data(39) marks a and also prepares the payment date, and Data(40)
            ' marks b. In every other case ki is emptied, so the date cells stay blank.
            If tpl.Data(39) Then
                tk = "x"
                k = ""
                ' The slashes are removed from Attribute41 and the result is padded to 8
                ' characters; then characters 1 to 4 and 7 to 8 are kept. For example, 12/05/2015
                ' becomes 12052015 and then 120515, six characters for the six cells.
                ki = tpl.Attribute41.Replace("/", "").PadRight(8, " ")
                ki = Mid(ki, 1, 4) & Mid(ki, 7, 2)
            ElseIf tpl.Data(40) Then
                tk = ""
                k = "x"
                ki = ""
            Else
                tk = ""
                k = ""
                ki = ""
            End If

            ' ====================================
            e.Graphics.DrawString("19.", fntSmallB1, Brushes.Black, New Point(125, 868))
            e.Graphics.DrawString("a.", fntSmallB1, Brushes.Black, New Point(145, 872))
            rect = New Rectangle(160, 868, 20, 13)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(tk, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("PPh YANG KURANG DIBAYAR (PPh PASAL 29)", fntMiniS1, Brushes.Black, New Point(185, 872))
            e.Graphics.DrawLine(penM1, 160, 885, 375, 885)
            ' ====================================
            e.Graphics.DrawString("b.", fntSmallB1, Brushes.Black, New Point(145, 892))
            rect = New Rectangle(160, 888, 20, 13)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(k, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("PPh YANG LEBIH DIBAYAR (PPh PASAL 28 A)", fntMiniS1, Brushes.Black, New Point(185, 892))
            e.Graphics.DrawString("(16-18)", fntSmallB1, Brushes.Black, New Point(385, 880))
            e.Graphics.DrawString("TGL", fntSmallB1, Brushes.Black, New Point(430, 873))
            e.Graphics.DrawString("LUNAS", fntSmallB1, Brushes.Black, New Point(422, 883))

            ' PadLeft right-aligns ki in the six date cells, so a shorter value leaves the leading
            ' cells empty; ki never exceeds six characters because it was cut to six above.
            tb = 20
            For i = 0 To 5
                rect = New Rectangle(455 + i * tb, 875, tb, 13)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(ki.PadLeft(6, " "), i + 1, 1), fntSmallS1, Brushes.Black, rect, sf)
            Next

            ' The refund request in row 20 is filled only when option b of row 19, Data(40), is
            ' set; otherwise all of its boxes stay empty.
            If tpl.Data(40) Then
                ' Attribute43 marks a and Attribute45 marks c. When neither is set, d is marked,
                ' so with Data(40) set exactly one of the three is marked.
                If tpl.Attribute43 Then
                    tk = "x"
                    k = ""
                    ki = ""
                ElseIf tpl.Attribute45 Then
                    tk = ""
                    k = "x"
                    ki = ""
                Else
                    tk = ""
                    k = ""
                    ki = "x"
                End If
            Else
                tk = ""
                k = ""
                ki = ""
            End If

            ' ====================================
            e.Graphics.DrawString("20.", fntSmallB1, Brushes.Black, New Point(125, 905))
            e.Graphics.DrawString("PERMOHONAN : PPh Lebih Bayar pada 19.b mohon", fntMiniS1, Brushes.Black, New Point(140, 905))
            e.Graphics.DrawString("a.", fntSmallB1, Brushes.Black, New Point(403, 910))
            ' The row 20 options form a 2 by 2 grid, with a and b at x 415 and c and d at x 555.
            rect = New Rectangle(415, 905, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(tk, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("DIRESTITUSIKAN", fntNano, Brushes.Black, New Point(438, 910))

            e.Graphics.DrawString("b.", fntSmallB1, Brushes.Black, New Point(403, 933))
            rect = New Rectangle(415, 928, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            ' Box b is filled solid black, so no mark can show in it; no scratch string is drawn
            ' there.
            e.Graphics.FillRectangle(New SolidBrush(Color.Black), rect)

            e.Graphics.DrawString("DIPERHITUNGKAN DENGAN", fntNano, Brushes.Black, New Point(438, 928))
            e.Graphics.DrawString("UTANG PAJAK", fntNano, Brushes.Black, New Point(438, 938))
            e.Graphics.DrawString("c.", fntSmallB1, Brushes.Black, New Point(540, 910))
            rect = New Rectangle(555, 905, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(k, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("DIKEMBALIKAN DENGAN SKPPKP PASAL 17C (WP", fntNano, Brushes.Black, New Point(595, 905))
            e.Graphics.DrawString("dengan Kriteria Tertentu)", fntNano, Brushes.Black, New Point(595, 915))
            e.Graphics.DrawString("d.", fntSmallB1, Brushes.Black, New Point(540, 933))
            rect = New Rectangle(555, 928, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(ki, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("DIKEMBALIKAN DENGAN SKPPKP PASAL 17D (WP", fntNano, Brushes.Black, New Point(595, 928))
            e.Graphics.DrawString("yang Memenuhi Persyaratan Tertentu)", fntNano, Brushes.Black, New Point(595, 938))

            ' ==================================== 19
            rect = New Rectangle(610, 868, 175, 30)
            e.Graphics.DrawRectangle(penM1L, rect)
            e.Graphics.DrawString(Utility.FormatRupiah(tpl.Attribute42, False), fntLargeS, Brushes.Black, rect, sfRight)
            rect = New Rectangle(590, 868, 20, 30)
            e.Graphics.DrawRectangle(penS1, rect)
            e.Graphics.DrawString("19", fntLargeS, Brushes.Black, rect, sf)

            e.Graphics.DrawLine(penM1, 60, 955, 785, 955)

            ' ==================================== 21
            e.Graphics.DrawString("21.", fntSmallB1, Brushes.Black, New Point(125, 960))
            e.Graphics.DrawString("ANGSURAN PPh PASAL 25 TAHUN PAJAK BERIKUTNYA DIHITUNG SEBESAR", fntMediumS, Brushes.Black, New Point(140, 960))
            rect = New Rectangle(610, 957, 175, 23)
            e.Graphics.DrawRectangle(penM1L, rect)
            ' The row 21 amount comes from Attribute47.
            e.Graphics.DrawString(Utility.FormatRupiah(tpl.Attribute47, False), fntLargeS, Brushes.Black, rect, sfRight)
            rect = New Rectangle(590, 957, 20, 23)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString("21", fntLargeS, Brushes.Black, rect, sf)

            e.Graphics.DrawString("DIHITUNG BERDASARKAN :", fntMediumS, Brushes.Black, New Point(140, 975))

            ' Attribute48 marks a and Attribute49 marks b. Otherwise c is marked, so one basis box
            ' is marked on every print, even when no flag is set.
            If tpl.Attribute48 Then
                tk = "x"
                k = ""
                ki = ""
            ElseIf tpl.Attribute49 Then
                tk = ""
                k = "x"
                ki = ""
            Else
                tk = ""
                k = ""
                ki = "x"
            End If
            e.Graphics.DrawString("a.", fntSmallB1, Brushes.Black, New Point(145, 993))
            rect = New Rectangle(160, 988, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(tk, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("1/12 X JUMLAH PADA ANGKA 16", fntMediumS, Brushes.Black, New Point(185, 993))
            e.Graphics.DrawString("b.", fntSmallB1, Brushes.Black, New Point(145, 1017))
            rect = New Rectangle(160, 1012, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(k, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("PERHITUNGAN WAJIB PAJAK ORANG PRIBADI PENGUSAHA TERTENTU", fntMediumS, Brushes.Black, New Point(185, 1017))

            e.Graphics.DrawString("c.", fntSmallB1, Brushes.Black, New Point(483, 993))
            rect = New Rectangle(495, 988, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(ki, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("PERHITUNGAN DALAM LAMPIRAN TERSENDIRI", fntMediumS, Brushes.Black, New Point(523, 993))

            e.Graphics.DrawLine(penM1, 60, 1035, 785, 1035)

            e.Graphics.DrawString("SELAIN FORMULIR 1770 - I SAMPAI DENGAN 1770 - IV (BAIK YANG DIISI MAUPUN YANG TIDAK DIISI) HARUS DILAMPIRKAN PULA :", fntMediumS, Brushes.Black, New Point(118, 1038))

            tb = 15
            i = 0
            ' The attachment rows are 15 high with 2-unit gaps, so row i starts at 1050 + 15i +
            ' 2(i+1): 1052 for the first row and 1069 for the second.
            For i = 0 To 5
                rect = New Rectangle(140, 1050 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penM1, rect)
                ' Attachments a to f take their flags in order from Data(51) to Data(56). IIf
                ' returns x for a true flag and a space otherwise.
                e.Graphics.DrawString(IIf(tpl.Data(51 + i), "x", " "), fntLargeS, Brushes.Black, rect, sf)
                ' Each case sets the letter in ki and draws the caption. Two-line captions start
                ' at the row top plus 0 and plus 8, and single-line captions at plus 3.
                Select Case i
                    Case 0
                        ki = "a."
                        e.Graphics.DrawString("SURAT KUASA KHUSUS (BILA DIKUASAKAN)", fntNano, Brushes.Black, New Point(163, 1053 + i * tb + ((i + 1) * 2)))
                    Case 1
                        ki = "b."
                        e.Graphics.DrawString("SSP LEMBAR KE-3", fntNano, Brushes.Black, New Point(163, 1053 + i * tb + ((i + 1) * 2)))
                    Case 2
                        ki = "c."
                        e.Graphics.DrawString("NERACA DAN LAP. LABA RUGI/REKAPITULASI BULANAN PEREDARAN BRUTO DAN/ATAU PENGHASILAN", fntNano, Brushes.Black, New Point(163, 1050 + i * tb + ((i + 1) * 2)))
                        e.Graphics.DrawString("LAIN DAN BIAYA", fntNano, Brushes.Black, New Point(163, 1058 + i * tb + ((i + 1) * 2)))
                    Case 3
                        ki = "d."
                        e.Graphics.DrawString("PERHITUNGAN KOMPENSASI KERUGIAN FISKAL", fntNano, Brushes.Black, New Point(163, 1053 + i * tb + ((i + 1) * 2)))
                    Case 4
                        ki = "e."
                        e.Graphics.DrawString("BUKTI PEMOTONGAN/PEMUNGUTAN OLEH PIHAK LAIN/DITANGGUNG PEMERINTAH DAN YANG", fntNano, Brushes.Black, New Point(163, 1050 + i * tb + ((i + 1) * 2)))
                        e.Graphics.DrawString("DIBAYAR/DIPOTONG DI LUAR NEGERI", fntNano, Brushes.Black, New Point(163, 1058 + i * tb + ((i + 1) * 2)))
                    Case Else
                        ki = "f."
                        ' The number of copies from Attribute57 is inserted into the caption text
                        ' as it is.
                        e.Graphics.DrawString("FOTOCOPI FORMULIR 1721-A1 DAN/ATAU 1721-A2 (" & tpl.Attribute57 & " LEMBAR)", fntNano, Brushes.Black, New Point(163, 1053 + i * tb + ((i + 1) * 2)))
                End Select
                ' The letter chosen by the case above is drawn in the left column at x 123.
                e.Graphics.DrawString(ki, fntSmallB1, Brushes.Black, New Point(123, 1053 + i * tb + ((i + 1) * 2)))
            Next

            i = 0
            ' The second column, at x 515, lists g to l. Its flags are not contiguous, so each
            ' case sets awal to its Data index: 58, 59, 61, 62, 63 and 64.
            For i = 0 To 5
                rect = New Rectangle(515, 1050 + i * tb + ((i + 1) * 2), 20, tb)
                e.Graphics.DrawRectangle(penM1, rect)
                Select Case i
                    Case 0
                        awal = 58
                        ki = "g."
                        e.Graphics.DrawString("PERHITUNGAN ANGSURAN PPh PASAL 25 TAHUN PAJAK BERIKUTNYA", fntNano, Brushes.Black, New Point(538, 1053 + i * tb + ((i + 1) * 2)))
                    Case 1
                        awal = 59
                        ki = "h."
                        ' Captions h and l are free text taken from Attribute60 and Attribute65.
                        e.Graphics.DrawString(tpl.Attribute60, fntNano, Brushes.Black, New Point(538, 1053 + i * tb + ((i + 1) * 2)))
                    Case 2
                        awal = 61
                        ki = "i."
                        e.Graphics.DrawString("PERHITUNGAN PPh TERUTANG BAGI WAJIB PAJAK DENGAN STATUS PERPAJAKAN", fntNano, Brushes.Black, New Point(538, 1050 + i * tb + ((i + 1) * 2)))
                        e.Graphics.DrawString("PH ATAU MT", fntNano, Brushes.Black, New Point(538, 1058 + i * tb + ((i + 1) * 2)))
                    Case 3
                        awal = 62
                        ki = "j."
                        e.Graphics.DrawString("DAFTAR JUMLAH PENGHASILAN DAN PEMBAYARAN PPh PASAL 25 (KHUSUS UNTUK", fntNano, Brushes.Black, New Point(538, 1050 + i * tb + ((i + 1) * 2)))
                        e.Graphics.DrawString("ORANG PRIBADI PENGUSAHA TERTENTU)", fntNano, Brushes.Black, New Point(538, 1058 + i * tb + ((i + 1) * 2)))
                    Case 4
                        awal = 63
                        ki = "k."
                        e.Graphics.DrawString("DAFTAR JUMLAH PENGHASILAN BRUTO DAN PEMBAYARAN PPh FINAL", fntNano, Brushes.Black, New Point(538, 1050 + i * tb + ((i + 1) * 2)))
                        e.Graphics.DrawString("BERDASARKAN PP 46 TAHUN 2013 PER MASA PAJAK DAN PER TEMPAT USAHA", fntNano, Brushes.Black, New Point(538, 1058 + i * tb + ((i + 1) * 2)))
                    Case Else
                        awal = 64
                        ki = "l."
                        e.Graphics.DrawString(tpl.Attribute65, fntNano, Brushes.Black, New Point(538, 1053 + i * tb + ((i + 1) * 2)))
                End Select
                ' The mark is drawn after the Select Case because it depends on the awal set
                ' inside it.
                e.Graphics.DrawString(IIf(tpl.Data(awal), "x", " "), fntLargeS, Brushes.Black, rect, sf)
                e.Graphics.DrawString(ki, fntSmallB1, Brushes.Black, New Point(505, 1053 + i * tb + ((i + 1) * 2)))
            Next

            e.Graphics.DrawLine(penM1, 60, 1155, 785, 1155)

            ' A light gray band across the full body width carries the statement heading, centered
            ' with sf.
            rect = New Rectangle(60, 1156, 725, 12)
            e.Graphics.FillRectangle(Brushes.LightGray, rect)
            e.Graphics.DrawString("PERNYATAAN", fntMiniS1, Brushes.Black, rect, sf)

            e.Graphics.DrawString("Dengan menyadari sepenuhnya akan segala akibat termasuk sanksi-sanksi sesuai dengan ketentuan perundang-undangan yang berlaku, saya menyatakan", fntMiniS1, Brushes.Black, New Point(60, 1170))
            e.Graphics.DrawString("bahwa apa yang telah saya beritahukan di atas beserta lampiran-lampirannya adalah benar, lengkap dan jelas.", fntMiniS1, Brushes.Black, New Point(60, 1180))

            ' Attribute66 true marks WAJIB PAJAK, and any other value marks KUASA, so exactly one
            ' of the two boxes is marked.
            If tpl.Attribute66 Then
                tk = "x"
                k = " "
            Else
                tk = " "
                k = "x"
            End If
            rect = New Rectangle(140, 1190, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(tk, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("WAJIB PAJAK", fntSmallB1, Brushes.Black, New Point(163, 1195))

            rect = New Rectangle(255, 1190, 20, 20)
            e.Graphics.DrawRectangle(penM1, rect)
            e.Graphics.DrawString(k, fntLargeS, Brushes.Black, rect, sf)
            e.Graphics.DrawString("KUASA", fntSmallB1, Brushes.Black, New Point(275, 1195))

            ' The signing date in Attribute68 is split on slashes.
            Dim tgl() As String = tpl.Attribute68.Split("/"c)
            e.Graphics.DrawString("TANGGAL", fntSmallB1, Brushes.Black, New Point(335, 1195))
            tb = 20
            ' Only a value with exactly three parts is printed. For example, 5/3/2016 gives 5, 3
            ' and 2016, each right-aligned by PadLeft in 2, 2 and 4 cells.
            If tgl.Length = 3 Then
                For i = 0 To 1
                    rect = New Rectangle(380 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                    e.Graphics.DrawString(Mid(tgl(0).PadLeft(2, " "), i + 1, 1), fntLargeS, Brushes.Black, rect, sf)
                Next
                For i = 0 To 1
                    rect = New Rectangle(440 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                    e.Graphics.DrawString(Mid(tgl(1).PadLeft(2, " "), i + 1, 1), fntLargeS, Brushes.Black, rect, sf)
                Next
                For i = 0 To 3
                    rect = New Rectangle(500 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                    e.Graphics.DrawString(Mid(tgl(2).PadLeft(4, " "), i + 1, 1), fntLargeS, Brushes.Black, rect, sf)
                Next
            Else
                ' Any other form of date, including an empty string, leaves the same eight cells
                ' drawn but empty.
                For i = 0 To 1
                    rect = New Rectangle(380 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                Next
                For i = 0 To 1
                    rect = New Rectangle(440 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                Next
                For i = 0 To 3
                    rect = New Rectangle(500 + i * tb, 1190, tb, 20)
                    e.Graphics.DrawRectangle(penM1L, rect)
                Next
            End If

            e.Graphics.DrawString("NAMA LENGKAP", fntSmallB1, Brushes.Black, New Point(62, 1217))
            ' 22 cells for the signer name from Attribute69, so only its first 22 characters are
            ' printed.
            For i = 0 To 21
                rect = New Rectangle(140 + i * tb, 1212, tb, 20)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute69.PadRight(23, " "), i + 1, 1), fntLargeS, Brushes.Black, rect, sf)
            Next

            ' awal is reused here as the character index for the signer NPWP.
            awal = 0
            e.Graphics.DrawString("NPWP", fntSmallB1, Brushes.Black, New Point(62, 1240))
            ' The signer NPWP from Attribute70 uses the same skip pattern as the other NPWP rows.
            ' Positions 2, 6, 10, 12 and 16 get no cell, and the row starts at x 140.
            For i = 0 To 19
                rect = New Rectangle(140 + i * tb, 1235, tb, 20)
                e.Graphics.DrawRectangle(penM1L, rect)
                e.Graphics.DrawString(Mid(tpl.Attribute70.PadRight(15, " "), awal + 1, 1), fntLargeS, Brushes.Black, rect, sf)

                If i = 1 Or _
                    i = 5 Or _
                    i = 9 Or _
                    i = 11 Or _
                    i = 15 Then
                    i += 1
                End If
                awal += 1
            Next

            e.Graphics.DrawString("TANDA TANGAN", fntSmallB1, Brushes.Black, New Point(650, 1170))
            rect = New Rectangle(595, 1180, 180, 75)
            e.Graphics.DrawRectangle(penM1L, rect)
            ' The frame around the whole numbered body, from y 340 to 1260, is drawn over the
            ' earlier rules.
            e.Graphics.DrawRectangle(penS1, 60, 340, 725, 920)
            ' The form code is printed as given, in the bottom-left corner of the frame.
            e.Graphics.DrawString("F.1.1.32.16", fntTiny, Brushes.Black, New Point(63, 1262))

            ' putar
            e.Graphics.TranslateTransform(0, 1300)
            ' GDI+ applies this rotation before the translation, so a point (x, y) drawn after
            ' these two calls lands on the page at (y, 1300 - x), with text reading from bottom to
            ' top. For example, A. PENGHASILAN NETO at (785, 83) lands at (83, 515), inside the
            ' left column between x 60 and 115, beside rows 1 to 7.
            e.Graphics.RotateTransform(270)

            ' By the same mapping, FORMULIR lands near (70, 100) beside the form number, and
            ' IDENTITAS lands near (70, 280) inside the identity column between x 60 and 90.
            e.Graphics.DrawString("FORMULIR", fntLargeB, Brushes.Black, New PointF(1200, 70))
            e.Graphics.DrawString("TAHUN PAJAK", fntLargeB, Brushes.Black, New PointF(1173, 579))
            e.Graphics.DrawString("IDENTITAS", fntMediumB, Brushes.Black, New PointF(1020, 70))

            ' Each section caption's first coordinate sets how far up the page it sits, 1300 minus
            ' that value. Moving a caption along its section means changing that first number.
            e.Graphics.DrawString("A. PENGHASILAN NETO", fntLargeB, Brushes.Black, New PointF(785, 83))

            e.Graphics.DrawString("B. PENGHASILAN", fntLargeB, Brushes.Black, New PointF(662, 78))
            e.Graphics.DrawString("KENA PAJAK", fntLargeB, Brushes.Black, New PointF(672, 93))
            e.Graphics.DrawString("C. PPh", fntLargeB, Brushes.Black, New PointF(595, 78))
            e.Graphics.DrawString("TERUTANG", fntLargeB, Brushes.Black, New PointF(585, 93))

            e.Graphics.DrawString("D. KREDIT PAJAK", fntLargeB, Brushes.Black, New PointF(455, 83))

            e.Graphics.DrawString("E. PPh KURANG/LEBIH", fntVeryLargeS, Brushes.Black, New PointF(350, 78))
            e.Graphics.DrawString("BAYAR", fntVeryLargeS, Brushes.Black, New PointF(380, 88))

            e.Graphics.DrawString("F. ANGSURAN PPh", fntVeryLargeS, Brushes.Black, New PointF(271, 75))
            e.Graphics.DrawString("PASAL 25 TAHUN", fntVeryLargeS, Brushes.Black, New PointF(273, 85))
            e.Graphics.DrawString("PAJAK BERIKUTNYA", fntVeryLargeS, Brushes.Black, New PointF(267, 95))

            e.Graphics.DrawString("G. LAMPIRAN", fntLargeB, Brushes.Black, New PointF(160, 83))

            ' Adding 90 degrees brings the total rotation back to 360, but the translation stays
            ' in effect; nothing is drawn after this point.
            e.Graphics.RotateTransform(90)

            ' The whole form fits on one page, so the print job ends after this page.
            e.HasMorePages = False
        Catch ex As Exception
            ' Errors from the database or from drawing are reported through Utility.ShowError, and
            ' the page keeps whatever was already drawn.
            Utility.ShowError(ex)
        Finally
            ' Runs on the normal path, after the early Return and after an exception, so the
            ' connection opened above is closed and disposed on each of them.
            da.Close()
            da.Dispose()
        End Try
    End Sub

#End Region

End Class
