''' <summary>
''' Dialog that creates a new tax return (SPT) record for a tax year and revision, with the radio
''' buttons choosing between two return types. The load and field-change handlers keep the
''' book-period months and years in step with the tax year and the taxpayer profile. Clicking the
''' button validates the inputs and writes the header. Revision 0 is filled from the profile right
''' away, while a higher revision copies the previous revision's data on a worker thread. That
''' thread reports back through OnProcessDone or OnProcessError, whose handlers switch to the UI
''' thread to re-enable the button, report the result and, on success, close the form.
''' </summary>
Public Class BuatSpt

    ''' <summary>
    ''' Worker that copies data into a revision. It stays Nothing for revision 0, and Button1_Click
    ''' uses that to decide whether it may close the form at once.
    ''' </summary>
    Private ThreadNewSpt As Threading.Thread
    Private FgDoneCreateNewSpt As Boolean
    Private FgResultCreateNewSpt As Boolean
    ''' <summary>
    ''' Exception caught on the worker thread, held here so doProcessError can show it on the UI
    ''' thread.
    ''' </summary>
    Private ExCreateNewSpt As Exception

    Private Sub BuatSPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the previous calendar year (2023 when run in 2024) and to revision 0.
        thPjk.Text = (Now.Year - 1).ToString
        revNo.Text = "0"
        Label4.Text = ""

        EnableDisablePembukuan()
    End Sub

    ''' <summary>
    ''' The book years are copied from thPjk when this runs: on load, on a type change and when
    ''' the tax year box is left.
    ''' </summary>
    Private Sub EnableDisablePembukuan()
        Try
            ' Book period fields are editable only for the first return type when the profile
            ' keeps books; otherwise they are fixed to January through December of the tax year.
            If RadioButton1.Checked And PROFILE_WP.metode = "Pembukuan" Then
                msAwal.Enabled = True
                msAkhir.Enabled = True
                thAwal.Enabled = True
                thAkhir.Enabled = True

                ' Profile months are 1-based and combo indexes are 0-based, so month 7 selects
                ' index 6.
                msAwal.SelectedIndex = PROFILE_WP.buku1 - 1
                msAkhir.SelectedIndex = PROFILE_WP.buku2 - 1

                If PROFILE_WP.buku1 = 1 And PROFILE_WP.buku2 = 12 Then
                    thAwal.Text = thPjk.Text
                    thAkhir.Text = thPjk.Text
                Else
                    ' A period that does not run January to December is treated as crossing into
                    ' the next year: tax year 2023 with months 7 to 6 gives start year 2023 and
                    ' end year 2024.
                    thAwal.Text = thPjk.Text
                    thAkhir.Text = thPjk.Text + 1
                End If
            Else
                msAwal.SelectedIndex = 0
                msAkhir.SelectedIndex = 11

                thAwal.Text = thPjk.Text
                thAkhir.Text = thPjk.Text

                msAwal.Enabled = False
                msAkhir.Enabled = False
                thAwal.Enabled = False
                thAkhir.Enabled = False
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' For a revision above 0 this returns True after starting the worker, so the form
            ' stays open until doProcessDone closes it; only the path with no worker closes here.
            If CreateNewSPT() Then
                If ThreadNewSpt Is Nothing Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Function CreateNewSPT() As Boolean
        ' Both connections are closed in the Finally, including on the early Return False paths;
        ' the worker opens its own connections, so closing these does not cut it off.
        Dim oHds As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Dim oInDb As New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Dim oHdrAwal As DataTemplate.HeaderSpt

        Try
            oHds.Open()
            oInDb.Open()

            Dim oHdrTujuan As DataTemplate.HeaderSpt
            Dim varTahunPajak, varRevisi, varBulanAwal, varTahunAwal, varBulanAkhir, varTahunAkhir As Integer
            ' Text is converted implicitly; non-numeric text throws, and Button1_Click reports the
            ' exception.
            varTahunPajak = thPjk.Text
            varRevisi = revNo.Text
            varBulanAwal = msAwal.SelectedIndex + 1
            varTahunAwal = thAwal.Text
            varBulanAkhir = msAkhir.SelectedIndex + 1
            varTahunAkhir = thAkhir.Text

            ' Compared as text, so the tax year must equal the book start year exactly.
            If thPjk.Text <> thAwal.Text Then
                ShowWarning("Tahun Pajak tidak sesuai dengan Awal Tahun Buku")
                Return False
            End If

            If CInt(thAkhir.Text) < CInt(thAwal.Text) Then
                ShowWarning("Tahun Awal Buku tidak boleh lebih rendah dari Tahun Akhir Buku")
                Return False
            End If

            'cek existing SPT
            If oHds.IsSptExists( _
                   If(RadioButton1.Checked, 0, 1), _
                   varTahunPajak, varRevisi, _
                   varBulanAwal, varTahunAwal, _
                   varBulanAkhir, varTahunAkhir) Then
                ' The lookup key is the type code (0 when the first radio button is checked, 1
                ' otherwise), tax year, revision and the four period values; any match blocks
                ' creation.
                ShowWarning("SPT untuk tahun pajak tersebut sudah pernah dibuat !")
                Return False
            End If

            'cek SPT pembetulan
            If varRevisi > 0 Then
                ' Revision n needs revision n-1 with the same key, e.g. revision 2 needs revision
                ' 1, and that header becomes the copy source.
                If Not oHds.IsSptExists( _
                           If(RadioButton1.Checked, 0, 1), _
                           varTahunPajak, varRevisi - 1, _
                           varBulanAwal, varTahunAwal, _
                           varBulanAkhir, varTahunAkhir) Then
                    ShowWarning("SPT pembetulan ke-" & revNo.Text - 1 & " belum pernah dibuat !")
                    Return False
                Else
                    oHdrAwal = oHds.GetHeaderSpt( _
                        If(RadioButton1.Checked, 0, 1), _
                        varTahunPajak, varRevisi - 1, _
                        varBulanAwal, varTahunAwal, _
                        varBulanAkhir, varTahunAkhir)

                    ' Only a switch from the first type to the second is refused; the reverse
                    ' passes this check.
                    If oHdrAwal.JnsSpt = JenisSPT.SPT17700115 And RadioButton2.Checked Then
                        ShowWarning("Jenis SPT pada SPT pembetulan ke-" & revNo.Text - 1 & " berbeda dengan pembetulan saat ini !")
                        Return False
                    End If
                End If
            End If

            'buat SPT baru
            oHds.CreateSpt( _
                    If(RadioButton1.Checked, 0, 1), _
                    varTahunPajak, varRevisi, _
                    varBulanAwal, varTahunAwal, _
                    varBulanAkhir, varTahunAkhir)
            ' Re-read after creation to get the new header's Id, which every later write and the
            ' session use.
            oHdrTujuan = oHds.GetHeaderSpt( _
                    If(RadioButton1.Checked, 0, 1), _
                    varTahunPajak, varRevisi, _
                    varBulanAwal, varTahunAwal, _
                    varBulanAkhir, varTahunAkhir)

            If varRevisi > 0 Then
                '---------------------------------------------------
                Label4.Text = "Membuat data SPT..."
                ' The button stays disabled until the worker reports, which prevents a second
                ' start.
                Button1.Enabled = False
                FgDoneCreateNewSpt = False

                ' Thread.Start passes a single object, so both headers travel together in
                ' ObjParam.
                Dim objParam As New ObjParam
                objParam.hdrTujuan = oHdrTujuan
                objParam.hdrAwal = oHdrAwal

                ThreadNewSpt = New Threading.Thread(AddressOf ThreadCreateNewSpt)
                ThreadNewSpt.Name = "CreateNewSpt"
                ThreadNewSpt.Start(objParam)
                '---------------------------------------------------
            Else
                Dim oInDt As New DataTemplate.IndukSpt
                oInDt.Attribute1 = PROFILE_WP.npwp
                oInDt.Attribute2 = PROFILE_WP.nama
                oInDt.Attribute3 = PROFILE_WP.usaha
                oInDt.Attribute4 = PROFILE_WP.klu
                oInDt.Attribute5 = PROFILE_WP.telp
                oInDt.Attribute6 = PROFILE_WP.fax
                ' Values 1 to 4 set exactly one of Attribute7 to Attribute10 to 1; any other value
                ' leaves all four unset.
                If PROFILE_WP.kewajibanPasangan = 1 Then
                    oInDt.Attribute7 = 1
                ElseIf PROFILE_WP.kewajibanPasangan = 2 Then
                    oInDt.Attribute8 = 1
                ElseIf PROFILE_WP.kewajibanPasangan = 3 Then
                    oInDt.Attribute9 = 1
                ElseIf PROFILE_WP.kewajibanPasangan = 4 Then
                    oInDt.Attribute10 = 1
                End If
                oInDt.Attribute11 = PROFILE_WP.npwpPasangan
                oInDb.SimpanInduk(oHdrTujuan.Id, oInDt)

                ShowInfo("SPT berhasil dibuat !")
            End If

            ' The session is replaced on both paths; for a revision it is set while the worker may
            ' still be copying.
            Utility.SESSION_SPT = New ClassSessionSPT
            SESSION_SPT.IdSpt = oHdrTujuan.Id
            SESSION_SPT.JenisSPT = If(RadioButton1.Checked, JenisSPT.SPT17700115, JenisSPT.SPT1770S0115)
            SESSION_SPT.ThPjk = thPjk.Text
            SESSION_SPT.RevNo = revNo.Text
            SESSION_SPT.Ms1 = varBulanAwal
            SESSION_SPT.Th1 = varTahunAwal
            SESSION_SPT.Ms2 = varBulanAkhir
            SESSION_SPT.Th2 = varTahunAkhir

            Return True
        Finally
            oHds.Close()
            oHds.Dispose()
            oInDb.Close()
            oInDb.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs on the worker thread. Order matters: attachments are copied first because the loop
    ''' finds each new attachment by the old row's IdFormulir, and each header list is copied before
    ''' its headers are looked up by KdForm and their detail rows copied from the old idheader.
    ''' </summary>
    Private Sub ThreadCreateNewSpt(ByVal Param As ObjParam)
        Dim oInDb As New DataAccess.IndukSpt(ACCESS_FILE_PATH)
        Dim oKkDb As New DataAccess.LampiranKkp(ACCESS_FILE_PATH)
        Dim oLsDb As New DataAccess.LampiranSpt(ACCESS_FILE_PATH)
        Dim oInpt As New DataAccess.InputList(ACCESS_FILE_PATH)

        Try
            oInDb.Open()
            oInDb.CopyDataInduk(Param.hdrTujuan.Id, _
                                Param.hdrAwal.Id)

            oKkDb.Open()
            oKkDb.CopyDataKkp(Param.hdrTujuan.Id, _
                              Param.hdrAwal.Id)

            oLsDb.Open()
            oLsDb.CopyDataLampiran(Param.hdrTujuan.Id, _
                                   Param.hdrAwal.Id)

            Dim dtLs As DataTable = oLsDb.GetLampiranSpt(Param.hdrAwal.Id)
            Dim dtFrm As DataTable

            oInpt.Open()
            For Each drLs In dtLs.Rows
                Dim oLs As DataTemplate.LampiranSpt = oLsDb.GetLampiranSpt( _
                    Param.hdrTujuan.Id, _
                    drLs("IdFormulir"))

                oInpt.CopyDataHeaderList(oLs.Id, drLs("IdLamp"))
                dtFrm = oInpt.GetListOfHeader(Param.hdrAwal.Id, drLs("IdLamp"))

                For Each dr In dtFrm.Rows
                    Dim hdr As DataTemplate.HeaderList
                    hdr = oInpt.GetHeader(Param.hdrTujuan.Id, drLs("IdFormulir"), _
                        dr("KdForm"))

                    oInpt.CopyDataDetilList(hdr.Id, dr("idheader"))
                Next
            Next

            ' Both events are raised on this worker thread; their handlers switch to the UI thread
            ' before touching controls.
            RaiseEvent OnProcessDone(Me, New EventArgs)
        Catch ex As Exception
            ' Stored before the event is raised so the error handler can read it.
            ExCreateNewSpt = ex
            RaiseEvent OnProcessError(Me, New EventArgs)
        Finally
            oInDb.Close()
            oInDb.Dispose()

            oKkDb.Close()
            oKkDb.Dispose()

            oLsDb.Close()
            oLsDb.Dispose()

            oInpt.Close()
            oInpt.Dispose()
        End Try
    End Sub

    Private Class ObjParam
        Public hdrTujuan As DataTemplate.HeaderSpt
        Public hdrAwal As DataTemplate.HeaderSpt
    End Class

    Public Event OnProcessDone As EventHandler
    Private Sub ProcessDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnProcessDone
        doProcessDone()
    End Sub
    Delegate Sub MyDelegate()
    Private Sub doProcessDone()
        ' Invoke re-enters this method on the UI thread, where control access is allowed, and the
        ' worker waits until that work, including the message box, finishes.
        If Me.InvokeRequired Then
            Dim del As New MyDelegate(AddressOf doProcessDone)
            Me.Invoke(del)
        Else
            FgResultCreateNewSpt = True
            FgDoneCreateNewSpt = True

            Button1.Enabled = True
            Label4.Text = ""

            ShowInfo("SPT berhasil dibuat !")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Public Event OnProcessError As EventHandler
    Private Sub ProcessError(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnProcessError
        doProcessError()
    End Sub
    Private Sub doProcessError()
        If Me.InvokeRequired Then
            Dim del As New MyDelegate(AddressOf doProcessError)
            Me.Invoke(del)
        Else
            FgResultCreateNewSpt = False
            FgDoneCreateNewSpt = True
            ' Clearing the worker and re-enabling the button lets the user correct the input and
            ' try again.
            ThreadNewSpt = Nothing

            Button1.Enabled = True
            Label4.Text = ""

            ShowError(ExCreateNewSpt)
        End If
    End Sub

    Private Sub thPjk_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles thPjk.KeyPress
        NumberOnly(e)

        ' Enter moves focus to the next control like Tab and is marked handled so the key goes no
        ' further.
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub revNo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles revNo.KeyPress
        NumberOnly(e)

        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub thPjk_Leave(sender As Object, e As System.EventArgs) Handles thPjk.Leave
        Try
            ' Non-numeric text makes CInt throw and lands in the Catch; both that case and years
            ' before 2014 become 2014, and the book years are then refreshed from the new value.
            If CInt(sender.Text) < 2014 Then
                sender.Text = "2014"
            End If
        Catch ex As Exception
            sender.Text = "2014"
        End Try
        EnableDisablePembukuan()
    End Sub

    Private Sub revNo_Leave(sender As Object, e As System.EventArgs) Handles revNo.Leave
        Try
            ' A negative or non-numeric revision becomes 0.
            If CInt(sender.Text) < 0 Then
                sender.Text = "0"
            End If
        Catch ex As Exception
            sender.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Each radio change re-applies the book period rules, because those rules depend on which type
    ''' is checked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        EnableDisablePembukuan()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        EnableDisablePembukuan()
    End Sub
End Class
