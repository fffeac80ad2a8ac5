' Recomputes the form's derived amounts whenever an input changes, and writes the whole form to
' the database. Leave and CheckedChanged handlers reformat the edited box, call HitungPtkp when
' the dependant count or option changed, then call HitungOtomatis. HitungOtomatis reads every
' amount from the text boxes and writes its results back as formatted text, so the controls
' themselves are the only shared state. HitungPtkp must run before HitungOtomatis because its
' result, I27, feeds I28. KeyPress handlers move focus along the entry order on Enter, and
' Button4_Click copies every control into Idk through PopulateData before passing it to EditInduk.
Imports DataAccess

Namespace SPT_1770
Partial Public Class Induk
    Inherits Form

#Region "Perhitungan"
    ''' <summary>
    ''' Runs as one chain: income I16, I18 and I20; taxable I28; tax I29 and I31; the I31-minus-I32
    ''' balance; then I38 and the I42 balance. Each step reads the box the previous step just wrote,
    ''' so the order of the lines matters. An exception is passed to ShowError and stops the chain
    ''' midway, leaving the later boxes unchanged.
    ''' </summary>
    Private Sub HitungOtomatis()
        Try
            'HITUNG PENGHASILAN
            I16.Text = FormatRupiah(FormatPlainNumber(I12.Text, False) + FormatPlainNumber(I13.Text, False) + FormatPlainNumber(I14.Text, False) + FormatPlainNumber(I15.Text, False), False)
            ' For example, I16 = 10,000,000, I17 = 500,000 and I19 = 1,000,000 give I18 =
            ' 9,500,000 and I20 = 8,500,000. Neither subtraction is clamped, so I20 can go
            ' negative.
            I18.Text = FormatRupiah(FormatPlainNumber(I16.Text, False) - FormatPlainNumber(I17.Text, False), False)
            I20.Text = FormatRupiah(FormatPlainNumber(I18.Text, False) - FormatPlainNumber(I19.Text, False), False)
            'HITUNG PPH PASAL 21
            If (FormatPlainNumber(I20.Text, False) - FormatPlainNumber(I27.Text, False)) > 0 Then
                ' I28 is I20 minus I27, kept at zero or above. With I20 = 8,500,000 and I27 =
                ' 9,000,000 the Else branch writes the literal "0" rather than a FormatRupiah
                ' result.
                I28.Text = FormatRupiah(FormatPlainNumber(I20.Text, False) - FormatPlainNumber(I27.Text, False), False)
            Else
                I28.Text = "0"
            End If
            ' When I9 or I10 is checked, or ChFgPph is checked, I29 keeps whatever it already
            ' holds, and that value still flows into I31 below.
            If I9.Checked Or I10.Checked Then
                ' FG_PPH = 2 (NIHIL) TIDAK PERLU HITUNG PPH PSL 21
            ElseIf ChFgPph.Checked = False Then
                ' This is the only place I29 is derived: from I28 and the LapisanTarif layers,
                ' through HitungPPh29.
                I29.Text = FormatRupiah(HitungPPh29(FormatPlainNumber(I28.Text, False), LapisanTarif), False)
            End If

            I31.Text = FormatRupiah(FormatPlainNumber(I29.Text, False) + FormatPlainNumber(I30.Text, False), False)
            ' pajakTerhutang keeps the sign of the balance. I35 holds only its size, and I33/I34
            ' record the direction: both unchecked at zero, I33 when positive, I34 when negative.
            Dim pajakTerhutang As Double = FormatPlainNumber(I31.Text, False) - FormatPlainNumber(I32.Text, False)
            I35.Text = FormatRupiah(Math.Abs(FormatPlainNumber(I31.Text, False) - FormatPlainNumber(I32.Text, False)), False)
            If FormatPlainNumber(I31.Text, False) - FormatPlainNumber(I32.Text, False) = 0 Then
                I33.Checked = False
                I34.Checked = False
            ElseIf FormatPlainNumber(I31.Text, False) - FormatPlainNumber(I32.Text, False) > 0 Then
                I33.Checked = True
                I34.Checked = False
            Else
                I33.Checked = False
                I34.Checked = True
            End If
            I38.Text = FormatRupiah(FormatPlainNumber(I36.Text, False) + FormatPlainNumber(I37.Text, False), False)
            ' statusI39I40 encodes the current state of I39/I40: 0 when neither is checked, 1 for
            ' I39, 2 for I40.
            Dim statusI39I40 As Integer
            If (I39.Checked = False And I40.Checked = False) Then
                statusI39I40 = 0
            ElseIf I39.Checked Then
                statusI39I40 = 1
            Else
                statusI39I40 = 2
            End If
            ' I42 is the size of the balance left after I38 is taken from pajakTerhutang. For
            ' example, pajakTerhutang = 500,000 and I38 = 700,000 give I42 = 200,000, with a
            ' negative sign.
            I42.Text = FormatRupiah(Math.Abs(pajakTerhutang - FormatPlainNumber(I38.Text, False)), False)
            ' The flags are rewritten only when statusI39I40 disagrees with the sign of that
            ' balance. While the sign stays the same, the user's choices in I43/I45/I46 are kept.
            If Not ((statusI39I40 = 1 And ((pajakTerhutang - FormatPlainNumber(I38.Text, False)) > 0)) Or (statusI39I40 = 0 And ((pajakTerhutang - FormatPlainNumber(I38.Text, False)) = 0)) Or (statusI39I40 = 2 And ((pajakTerhutang - FormatPlainNumber(I38.Text, False)) < 0))) Then
                ' Zero and positive balances both set I39/I40 to match, then disable and uncheck
                ' I43, I45 and I46. Only a negative balance opens them.
                If (pajakTerhutang - FormatPlainNumber(I38.Text, False)) = 0 Then
                    I39.Checked = False
                    I40.Checked = False
                    I43.Enabled = False
                    I45.Enabled = False
                    I46.Enabled = False
                    I43.Checked = False
                    I45.Checked = False
                    I46.Checked = False

                ElseIf (pajakTerhutang - FormatPlainNumber(I38.Text, False)) > 0 Then
                    I39.Checked = True
                    I40.Checked = False
                    I43.Enabled = False
                    I45.Enabled = False
                    I46.Enabled = False
                    I43.Checked = False
                    I45.Checked = False
                    I46.Checked = False
                Else
                    I39.Checked = False
                    I40.Checked = True
                    I43.Enabled = True
                    I45.Enabled = True
                    I46.Enabled = True
                    ' On a switch to a negative balance, I43 starts checked and I45/I46 unchecked
                    ' as the default. Later recomputes keep the user's choice while the sign stays
                    ' negative.
                    I43.Checked = True
                    I45.Checked = False
                    I46.Checked = False
                End If
            End If

            ' While I48 is checked, I47 follows I35 on every recompute, not only when I48 is first
            ' checked. For example, I35 = 1,200,000 gives I47 = 100,000.
            If I48.Checked Then
                I47.Text = FormatRupiah(FormatPlainNumber(I35.Text, False) / 12, False) ''RATA2 
            End If


        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes I27 from two things: the LapisanPtkp layer whose TglAwal to TglAkhir range contains 1
    ''' January of DataHeader.ThnPjk, and which of I23, I25 or neither is checked, together with the
    ''' matching count box.
    ''' </summary>
    Private Sub HitungPtkp()
        Dim idptkp As Integer
        Dim ptkp As Double
        Dim qty As Integer
        Dim tgl As Date
        ' The Boolean result of TryParseExact is ignored. If ThnPjk does not parse, tgl holds
        ' Date.MinValue and the search below runs with that date.
        Date.TryParseExact("01/01/" & DataHeader.ThnPjk, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, tgl)
        ' The first layer whose range includes tgl wins. If none does, idptkp stays 0 and
        ' LapisanPtkp(0) is used.
        For idx As Integer = 0 To LapisanPtkp.Count - 1
            If tgl >= LapisanPtkp(idx).TglAwal And tgl <= LapisanPtkp(idx).TglAkhir Then
                idptkp = idx
                Exit For
            End If
        Next

        ' I23 takes priority over I25, and the last branch covers I21 as well as the case where no
        ' option is checked. Each branch reads its own count box and blanks the other two, so only
        ' one count reaches PopulateData.
        If I23.Checked Then
            ' Counts above 3 are capped, so entering 5 gives qty = 3.
            If CInt(FormatPlainNumber(I24.Text, False)) > 3 Then
                qty = 3
            Else
                qty = CInt(FormatPlainNumber(I24.Text, False))
            End If
            ' For example, with Ptkp = B, PtkpTambahan = T and 2 dependants, this gives B + 3T. The
            ' I25 branch gives 2B + 3T, and the last branch gives B + 2T.
            ptkp = LapisanPtkp(idptkp).Ptkp + LapisanPtkp(idptkp).PtkpTambahan + LapisanPtkp(idptkp).PtkpTambahan * qty
            I22.Text = ""
            I26.Text = ""
        ElseIf I25.Checked Then
            If CInt(FormatPlainNumber(I26.Text, False)) > 3 Then
                qty = 3
            Else
                qty = CInt(FormatPlainNumber(I26.Text, False))
            End If
            ptkp = LapisanPtkp(idptkp).Ptkp + LapisanPtkp(idptkp).Ptkp + LapisanPtkp(idptkp).PtkpTambahan + LapisanPtkp(idptkp).PtkpTambahan * qty
            I22.Text = ""
            I24.Text = ""
        Else
            If CInt(FormatPlainNumber(I22.Text, False)) > 3 Then
                qty = 3
            Else
                qty = CInt(FormatPlainNumber(I22.Text, False))
            End If
            ptkp = LapisanPtkp(idptkp).Ptkp + LapisanPtkp(idptkp).PtkpTambahan * qty
            I24.Text = ""
            I26.Text = ""
        End If
        I27.Text = FormatRupiah(ptkp, False)
    End Sub
#End Region
    ''' <summary>
    ''' When wp is True, fills the signer name and NPWP boxes from DataProfil.nama/npwp and clears
    ''' I51. Otherwise it uses namak/npwpk and checks I51. With no DataProfil loaded, nothing
    ''' changes.
    ''' </summary>
    Private Sub UbahWajibPajakOrKuasa(wp As Boolean)
        If DataProfil IsNot Nothing Then
            If wp Then
                I51.Checked = False
                I69.Text = DataProfil.nama
                I70.Text = DataProfil.npwp
            Else
                I51.Checked = True
                I69.Text = DataProfil.namak
                I70.Text = DataProfil.npwpk
            End If
        End If

    End Sub
    ''' <summary>
    ''' PopulateData copies the controls into Idk after the connection opens, then EditInduk writes
    ''' Idk under SESSION_SPT.IdSpt. The success message appears only when EditInduk returns more
    ''' than zero; a zero result shows nothing. Close and Dispose run in Finally whether Open,
    ''' PopulateData or EditInduk fails.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim access = New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Try
            access.Open()

            PopulateData()
            Dim hasil = access.EditInduk(SESSION_SPT.IdSpt, Idk)
            If hasil > 0 Then
                ShowInfo("Data berhasil disimpan")
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            access.Close()
            access.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies each control In into slot n of Idk, so slot numbers match control numbers. Money
    ''' boxes go in as plain numbers, NPWP boxes 1, 11 and 70 pass through RemoveFormatNpwp, and
    ''' other text is stored as typed.
    ''' </summary>
    Private Sub PopulateData()
        Idk.setData(1) = RemoveFormatNpwp(I1.Text)
        Idk.setData(2) = I2.Text
        Idk.setData(3) = I3.Text
        Idk.setData(4) = I4.Text
        Idk.setData(5) = I5.Text
        Idk.setData(6) = I6.Text
        ' CInt(True) is -1 in Visual Basic, so Math.Abs stores each checkbox as 1 or 0.
        Idk.setData(7) = Math.Abs(CInt(I7.Checked))
        Idk.setData(8) = Math.Abs(CInt(I8.Checked))
        Idk.setData(9) = Math.Abs(CInt(I9.Checked))
        Idk.setData(10) = Math.Abs(CInt(I10.Checked))
        Idk.setData(11) = RemoveFormatNpwp(I11.Text)
        Idk.setData(12) = FormatPlainNumber(I12.Text, False)
        Idk.setData(13) = FormatPlainNumber(I13.Text, False)
        Idk.setData(14) = FormatPlainNumber(I14.Text, False)
        Idk.setData(15) = FormatPlainNumber(I15.Text, False)
        Idk.setData(16) = FormatPlainNumber(I16.Text, False)
        Idk.setData(17) = FormatPlainNumber(I17.Text, False)
        Idk.setData(18) = FormatPlainNumber(I18.Text, False)
        Idk.setData(19) = FormatPlainNumber(I19.Text, False)
        Idk.setData(20) = FormatPlainNumber(I20.Text, False)
        Idk.setData(21) = Math.Abs(CInt(I21.Checked))
        Idk.setData(22) = FormatPlainNumber(I22.Text, False)
        Idk.setData(23) = Math.Abs(CInt(I23.Checked))
        Idk.setData(24) = FormatPlainNumber(I24.Text, False)
        Idk.setData(25) = Math.Abs(CInt(I25.Checked))
        Idk.setData(26) = FormatPlainNumber(I26.Text, False)
        Idk.setData(27) = FormatPlainNumber(I27.Text, False)
        Idk.setData(28) = FormatPlainNumber(I28.Text, False)
        Idk.setData(29) = FormatPlainNumber(I29.Text, False)
        Idk.setData(30) = FormatPlainNumber(I30.Text, False)
        Idk.setData(31) = FormatPlainNumber(I31.Text, False)
        Idk.setData(32) = FormatPlainNumber(I32.Text, False)
        Idk.setData(33) = Math.Abs(CInt(I33.Checked))
        Idk.setData(34) = Math.Abs(CInt(I34.Checked))
        Idk.setData(35) = FormatPlainNumber(I35.Text, False)
        Idk.setData(36) = FormatPlainNumber(I36.Text, False)
        Idk.setData(37) = FormatPlainNumber(I37.Text, False)
        Idk.setData(38) = FormatPlainNumber(I38.Text, False)
        Idk.setData(39) = Math.Abs(CInt(I39.Checked))
        Idk.setData(40) = Math.Abs(CInt(I40.Checked))
        Idk.setData(41) = I41.Text
        Idk.setData(42) = FormatPlainNumber(I42.Text, False)
        Idk.setData(43) = Math.Abs(CInt(I43.Checked))
        Idk.setData(44) = Math.Abs(CInt(I44.Checked))
        Idk.setData(45) = Math.Abs(CInt(I45.Checked))
        Idk.setData(46) = Math.Abs(CInt(I46.Checked))
        Idk.setData(47) = FormatPlainNumber(I47.Text, False)
        Idk.setData(48) = Math.Abs(CInt(I48.Checked))
        Idk.setData(49) = Math.Abs(CInt(I49.Checked))
        Idk.setData(50) = Math.Abs(CInt(I50.Checked))
        Idk.setData(51) = Math.Abs(CInt(I51.Checked))
        Idk.setData(52) = Math.Abs(CInt(I52.Checked))
        Idk.setData(53) = Math.Abs(CInt(I53.Checked))
        Idk.setData(54) = Math.Abs(CInt(I54.Checked))
        Idk.setData(55) = Math.Abs(CInt(I55.Checked))
        Idk.setData(56) = Math.Abs(CInt(I56.Checked))
        Idk.setData(57) = I57.Text
        Idk.setData(58) = Math.Abs(CInt(I58.Checked))
        Idk.setData(59) = Math.Abs(CInt(I59.Checked))
        Idk.setData(60) = I60.Text
        Idk.setData(61) = Math.Abs(CInt(I61.Checked))
        Idk.setData(62) = Math.Abs(CInt(I62.Checked))
        Idk.setData(63) = Math.Abs(CInt(I63.Checked))
        Idk.setData(64) = Math.Abs(CInt(I64.Checked))
        Idk.setData(65) = I65.Text
        Idk.setData(66) = Math.Abs(CInt(I66.Checked))
        Idk.setData(67) = Math.Abs(CInt(I67.Checked))
        Idk.setData(68) = I68.Text
        Idk.setData(69) = I69.Text
        Idk.setData(70) = RemoveFormatNpwp(I70.Text)
        ' FgPph records ChFgPph as the char '1' or '0', alongside the I29 figure that it governed.
        If ChFgPph.Checked Then
            Idk.FgPph = "1"c
        Else
            Idk.FgPph = "0"c
        End If

    End Sub

#Region "KeyPress Handler"

    ''' <summary>
    ''' Each KeyPress handler passes the key to NumberOnly first. On Enter it moves focus to the
    ''' next entry box, changing the TabControl1 page when that box is on another page. Handled =
    ''' True keeps the Enter key from reaching the box.
    ''' </summary>
    Private Sub I11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I11.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 1
            I15.SelectAll()
            I15.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I15.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            I17.SelectAll()
            I17.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I17.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 2
            I19.SelectAll()
            I19.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I19.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            I22.SelectAll()
            I22.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I22.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            I24.SelectAll()
            I24.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I24.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            I26.SelectAll()
            I26.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I26.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 3
            I30.SelectAll()
            I30.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I29.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then

            ' SendKeys moves on by the form's tab order instead of focusing a named control.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    Private Sub I30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I30.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 4
            I36.SelectAll()
            I36.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I36_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I36.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then

            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    Private Sub I37_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I37.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 5
            I41.SelectAll()
            I41.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I41_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I41.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 6
            I47.SelectAll()
            I47.Focus()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' I47 skips NumberOnly, so any key reaches it; Enter goes to page 7 and I51.
    ''' </summary>
    Private Sub I47_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I47.KeyPress
        If e.KeyChar = Chr(13) Then
            TabControl1.SelectedIndex = 7
            I51.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub I68_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I68.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then

            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    Private Sub I69_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I69.KeyPress
        If e.KeyChar = Chr(13) Then

            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    Private Sub I70_KeyPress(sender As Object, e As KeyPressEventArgs) Handles I70.KeyPress
        NumberOnly(e, False, False)
        If e.KeyChar = Chr(13) Then
            ' Enter on the last box moves focus to the save button instead of to another field.
            Button4.Focus()
            e.Handled = True
        End If
    End Sub
#End Region

#Region "LeaveEventHandler"
    ''' <summary>
    ''' Each Leave handler reformats its box with FormatRupiah and then recomputes, so the totals
    ''' update as soon as focus leaves an amount.
    ''' </summary>
    Private Sub I15_Leave(sender As Object, e As EventArgs) Handles I15.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        HitungOtomatis()
    End Sub

    Private Sub I17_Leave(sender As Object, e As EventArgs) Handles I17.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        HitungOtomatis()
    End Sub

    Private Sub I19_Leave(sender As Object, e As EventArgs) Handles I19.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        ' The test compares formatted text, so I54 is checked whenever I19 holds any amount other
        ' than zero.
        If sender.Text <> "0" Then
            I54.Checked = True
        Else
            I54.Checked = False
        End If
        HitungOtomatis()
    End Sub

    ''' <summary>
    ''' Needed when ChFgPph lets I29 be typed in: the new amount then flows into I31 and the
    ''' balances.
    ''' </summary>
    Private Sub I29_Leave(sender As Object, e As EventArgs) Handles I29.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        HitungOtomatis()
    End Sub

    Private Sub I30_Leave(sender As Object, e As EventArgs) Handles I30.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        ' The same pattern as I19: I55 tracks whether I30 holds a non-zero amount.
        If sender.Text <> "0" Then
            I55.Checked = True
        Else
            I55.Checked = False
        End If
        HitungOtomatis()
    End Sub

    Private Sub I36_Leave(sender As Object, e As EventArgs) Handles I36.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        HitungOtomatis()
    End Sub

    Private Sub I37_Leave(sender As Object, e As EventArgs) Handles I37.Leave
        sender.Text = FormatRupiah(sender.Text, False)
        HitungOtomatis()
    End Sub

    Private Sub I47_Leave(sender As Object, e As EventArgs) Handles I47.Leave
        ' I47 feeds no calculation, so it is only reformatted.
        sender.Text = FormatRupiah(sender.Text, False)
    End Sub

#End Region

#Region "CheckedChanged Handler"
    ''' <summary>
    ''' I48, I49 and I50 act only when checked. I48 makes I47 a read-only twelfth of I35 and clears
    ''' I58, while I49 and I50 reset I47 to an editable "0" and check I58.
    ''' </summary>
    Private Sub I48_CheckedChanged(sender As Object, e As EventArgs) Handles I48.CheckedChanged
        If sender.Checked Then
            I47.Text = FormatRupiah((FormatPlainNumber(I35.Text, False) / 12), False) ''RATA2 
            I47.ReadOnly = True
            I47.BackColor = Color.Yellow
            I58.Checked = False
        End If
    End Sub

    Private Sub I49_CheckedChanged(sender As Object, e As EventArgs) Handles I49.CheckedChanged
        If sender.Checked Then
            I47.Text = "0"
            I47.ReadOnly = False
            I47.BackColor = SystemColors.Window
            I58.Checked = True
        End If
    End Sub

    Private Sub I50_CheckedChanged(sender As Object, e As EventArgs) Handles I50.CheckedChanged
        If sender.Checked Then
            I47.Text = "0"
            I47.ReadOnly = False
            I47.BackColor = SystemColors.Window
            I58.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' With own calculation, I29 is opened for entry and HitungOtomatis leaves it alone; without,
    ''' it is locked and computed again.
    ''' </summary>
    Private Sub ChFgPph_CheckedChanged(sender As Object, e As EventArgs) Handles ChFgPph.CheckedChanged
        If sender.Checked Then
            I29.ReadOnly = False
            I29.BackColor = SystemColors.Window
        Else
            I29.ReadOnly = True
            I29.BackColor = Color.Yellow
            ' Unchecking recomputes at once so that a hand-typed I29 is replaced. Checking leaves
            ' the current figure in place as the starting point for editing.
            Me.HitungOtomatis()
        End If
    End Sub

    ''' <summary>
    ''' Only the newly checked option acts: I66 loads nama/npwp and I67 loads namak/npwpk through
    ''' UbahWajibPajakOrKuasa.
    ''' </summary>
    Private Sub I66_CheckedChanged(sender As Object, e As EventArgs) Handles I66.CheckedChanged
        If sender.Checked Then
            UbahWajibPajakOrKuasa(True)
        End If
    End Sub

    Private Sub I67_CheckedChanged(sender As Object, e As EventArgs) Handles I67.CheckedChanged
        If sender.Checked Then
            UbahWajibPajakOrKuasa(False)
        End If
    End Sub

#End Region

#Region "Perhitungan"
    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so every status change runs HitungPtkp
    ''' and then HitungOtomatis. Reversing the order would compute I28 from the old I27.
    ''' </summary>
    Private Sub I21_CheckedChanged(sender As Object, e As EventArgs) Handles I21.CheckedChanged
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub
    Private Sub I23_CheckedChanged(sender As Object, e As EventArgs) Handles I23.CheckedChanged
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub

    Private Sub I25_CheckedChanged(sender As Object, e As EventArgs) Handles I25.CheckedChanged
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub

    ''' <summary>
    ''' PH and MT leave I29 to the PH/MT sheet, so choosing or leaving either recomputes the rest.
    ''' </summary>
    Private Sub I9_CheckedChanged(sender As Object, e As EventArgs) Handles I9.CheckedChanged
        Me.HitungOtomatis()
    End Sub

    Private Sub I10_CheckedChanged(sender As Object, e As EventArgs) Handles I10.CheckedChanged
        Me.HitungOtomatis()
    End Sub

    ''' <summary>
    ''' Unlike the amount boxes, the count boxes are not reformatted on Leave; HitungPtkp reads them
    ''' as typed.
    ''' </summary>
    Private Sub I22_Leave(sender As Object, e As EventArgs) Handles I22.Leave
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub

    Private Sub I24_Leave(sender As Object, e As EventArgs) Handles I24.Leave
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub

    Private Sub I26_Leave(sender As Object, e As EventArgs) Handles I26.Leave
        HitungPtkp()
        Me.HitungOtomatis()
    End Sub
#End Region

End Class
End Namespace
