' Imports Harta records from a semicolon-separated file into the database in two background
' passes. Picking a file runs ParsingFile, which counts the lines, builds a valid and an invalid
' table and starts ThreadParsingFile; that worker checks each line against the SPT headers and the
' Harta reference list and files it into one of the two tables. Button4 then starts
' ThreadImporHarta on the valid grid's table, saving each row as a detail under its SPT
' attachment. Both workers report through shared fields and three events whose handlers marshal
' onto the UI thread, while Timer1 re-raises the status event during a run.
Imports System.IO
Imports DataAccess
Imports System.Threading
Public Class ImporHarta

    ''' <summary>
    ''' Parameterless signature used to re-run the do* methods through Me.Invoke on the UI thread.
    ''' </summary>
    Delegate Sub MyDelegate()

    Dim ThreadImport As Thread
    ''' <summary>
    ''' Line count set by ParsingFile, or grid row count set by Button4; used as the progress
    ''' maximum and in the status text.
    ''' </summary>
    Dim MaxPbValue As Integer
    ''' <summary>
    ''' Written by the worker threads and read by doUpdateStatus on the UI thread; reset to 0 before
    ''' each run.
    ''' </summary>
    Dim CurrPbValue As Integer
    ''' <summary>
    ''' Status text set by the workers and copied into LblStatus by doUpdateStatus.
    ''' </summary>
    Dim StatusThread As String
    Dim DtValid As DataTable
    Dim DtInvalid As DataTable
    ''' <summary>
    ''' Assigned the same DataTable object as DtValid, not a copy, so rows the worker adds here are
    ''' the rows later bound to the grid.
    ''' </summary>
    Dim DtValidTmp As DataTable
    Dim DtInvalidTmp As DataTable
    ''' <summary>
    ''' Exception caught by a worker, kept here so doProcessError can show it on the UI thread.
    ''' </summary>
    Dim ExThread As Exception

    ''' <summary>
    ''' Resets buttons, path and grid captions to their idle state.
    ''' </summary>
    Private Sub ImporHarta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Enabled = True
        Button4.Enabled = True
        TextBox1.Text = ""
        Label2.Text = "Data Harta (Valid)"
        Label3.Text = "Data Harta (Invalid)"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        Try
            OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
            OpenFileDialog1.Filter = "CSV files (*.csv)|*.csv|Text files (*.txt)|*.txt"
            OpenFileDialog1.RestoreDirectory = True

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = OpenFileDialog1.FileName
                ' Parsing starts as soon as a file is chosen; a cancelled dialog leaves the
                ' previous results in place.
                ParsingFile()
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The first loop reads to the end only to count lines, adding one more for the final read that
    ''' returns Nothing. A file with 5 lines (header plus 4 data lines) gives MaxPbValue 6 and a
    ''' progress maximum of 5.
    ''' </summary>
    Private Sub ParsingFile()
        Try
            Dim sr As New StreamReader(TextBox1.Text)
            Dim line As String

            MaxPbValue = 0
            Do
                line = sr.ReadLine
                MaxPbValue += 1
            Loop Until line Is Nothing
            sr.Close()
            sr.Dispose()

            ProgressBar1.Maximum = MaxPbValue - 1
            ProgressBar1.Value = 0
            CurrPbValue = 0

            ' Buttons stay disabled until doProcessDone or doProcessError re-enables them, so a
            ' second run cannot start from this form while the worker runs.
            Button1.Enabled = False
            Button4.Enabled = False
            Timer1.Enabled = True

            ' Both tables share the first eight columns in the same order. The valid table adds
            ' the looked-up idspt, idharta and jnsspt; the invalid table adds the error text in
            ' keterror.
            DtValid = New DataTable()
            DtValid.Columns.Add("nomor", GetType(String))
            DtValid.Columns.Add("thnpjk", GetType(String))
            DtValid.Columns.Add("rev", GetType(String))
            DtValid.Columns.Add("kdharta", GetType(String))
            DtValid.Columns.Add("namaharta", GetType(String))
            DtValid.Columns.Add("thn", GetType(String))
            DtValid.Columns.Add("harga", GetType(String))
            DtValid.Columns.Add("ket", GetType(String))
            DtValid.Columns.Add("idspt", GetType(String))
            DtValid.Columns.Add("idharta", GetType(String))
            DtValid.Columns.Add("jnsspt", GetType(String))
            DtValidTmp = DtValid

            DtInvalid = New DataTable()
            DtInvalid.Columns.Add("nomor", GetType(String))
            DtInvalid.Columns.Add("thnpjk", GetType(String))
            DtInvalid.Columns.Add("rev", GetType(String))
            DtInvalid.Columns.Add("kdharta", GetType(String))
            DtInvalid.Columns.Add("namaharta", GetType(String))
            DtInvalid.Columns.Add("thn", GetType(String))
            DtInvalid.Columns.Add("harga", GetType(String))
            DtInvalid.Columns.Add("ket", GetType(String))
            DtInvalid.Columns.Add("keterror", GetType(String))
            DtInvalidTmp = DtInvalid

            ThreadImport = New Thread(AddressOf ThreadParsingFile)
            ThreadImport.Name = "ParsingFile"
            ' The file path travels as the thread start argument rather than being read from
            ' TextBox1 on the worker thread.
            ThreadImport.Start(TextBox1.Text)

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ThreadParsingFile(ByVal FilePath As String)
        ' Both data access objects are opened inside the Try and are always closed and disposed in
        ' the Finally block.
        Dim hdr As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Dim rRef As New DataAccess.Referensi(ACCESS_FILE_PATH)

        Dim DtTmp As DataTable
        Dim sr As StreamReader
        Dim LineStr As String
        Dim HdrList As List(Of DataTemplate.HeaderSpt)
        Dim RefList As List(Of DataTemplate.DetilList)
        ' ValidHarta has 11 slots and InvalidHarta 9, matching the column counts of DtValid and
        ' DtInvalid. Both arrays are reused for every line; Rows.Add copies their values into a
        ' new row.
        Dim ValidHarta(10) As String
        Dim InvalidHarta(8) As String
        Try
            StatusThread = "Mengakses file"
            RaiseEvent OnUpdateStatus(Me, New EventArgs())

            sr = New StreamReader(FilePath)

            hdr.Open()
            DtTmp = hdr.GetListOfHeaderSpt()

            ' All SPT headers are loaded into memory once, so checking each line needs no further
            ' database query.
            HdrList = New List(Of DataTemplate.HeaderSpt)
            For Each DR As Object In DtTmp.Rows
                Dim obj As New DataTemplate.HeaderSpt
                obj.Id = DR("IdSpt")
                obj.ThnPjk = DR("ThnPjk")
                obj.RevNo = DR("RevNo")
                obj.JnsSpt = DR("JnsSpt")
                obj.FgCsv = DR("FgCsv")
                HdrList.Add(obj)
            Next

            rRef.Open()
            ' Reference list pairs each KdHarta code with its IdHarta; ValidasiKdHarta searches it
            ' by code.
            DtTmp = rRef.GetListOfRefHarta()
            RefList = New List(Of DataTemplate.DetilList)
            For Each DR As Object In DtTmp.Rows
                Dim obj As New DataTemplate.DetilList
                obj.IdList = DR("IdHarta")
                obj.JnsTrans = DR("KdHarta")
                RefList.Add(obj)
            Next

            'Baris pertama adalah header, jadi abaikan
            sr.ReadLine()
            ' CurrPbValue is raised before each read, so it counts data lines from 1 after the
            ' skipped header. It also counts the final read that returns Nothing, which makes it
            ' reach the progress maximum exactly.
            Do
                CurrPbValue += 1
                StatusThread = "Memproses baris ke-" & CurrPbValue & " dari " & MaxPbValue
                LineStr = sr.ReadLine
                If Not LineStr Is Nothing Then
                    ' Splits on every semicolon with no quote handling, so a field containing ';'
                    ' changes the field count and the line is rejected.
                    Dim spl As String() = LineStr.Split(";")

                    ' A line must have exactly 7 fields. Missing fields are stored as "" and
                    ' fields past the seventh are dropped; for example, a 5-field line fills
                    ' columns 2 to 6 and leaves the last two empty.
                    If spl.Count <> 7 Then
                        InvalidHarta(0) = CurrPbValue
                        For idx As Integer = 0 To 6
                            If idx < spl.Length Then
                                InvalidHarta(idx + 1) = spl(idx)
                            Else
                                InvalidHarta(idx + 1) = ""
                            End If
                        Next
                        InvalidHarta(8) = "Jumlah kolom tidak sesuai"
                        DtInvalidTmp.Rows.Add(InvalidHarta)
                        ' Skips the header and code checks for this line; the loop condition still
                        ' holds because LineStr is not Nothing.
                        Continue Do
                    End If


                    Dim HdrExist As Boolean = False
                    Dim StrHdr As String = ""
                    Dim HdrSpt As New DataTemplate.HeaderSpt
                    ' Field 0 is matched against ThnPjk and field 1 against RevNo; field 2 is then
                    ' looked up as a KdHarta code.
                    ValidasiHeaderSpt(HdrList, spl(0), spl(1), HdrExist, StrHdr, HdrSpt)
                    If HdrExist Then
                        Dim RefExist As Boolean = False
                        Dim IdHarta As String = "-1"
                        ValidasiKdHarta(RefList, spl(2), RefExist, IdHarta)
                        If RefExist Then
                            ' Column nomor holds the data-line number, so the first line after the
                            ' header is 1.
                            ValidHarta(0) = CurrPbValue
                            ValidHarta(1) = spl(0)
                            ValidHarta(2) = spl(1)
                            ValidHarta(3) = spl(2)
                            ValidHarta(4) = spl(3)
                            ValidHarta(5) = spl(4)
                            ValidHarta(6) = spl(5)
                            ValidHarta(7) = spl(6)
                            ' Appends the matched header's Id and JnsSpt and the reference
                            ' IdHarta, which the import pass needs to choose the attachment and
                            ' save the detail.
                            ValidHarta(8) = HdrSpt.Id
                            ValidHarta(9) = IdHarta
                            ValidHarta(10) = HdrSpt.JnsSpt
                            DtValidTmp.Rows.Add(ValidHarta)
                        Else
                            InvalidHarta(0) = CurrPbValue
                            InvalidHarta(1) = spl(0)
                            InvalidHarta(2) = spl(1)
                            InvalidHarta(3) = spl(2)
                            InvalidHarta(4) = spl(3)
                            InvalidHarta(5) = spl(4)
                            InvalidHarta(6) = spl(5)
                            InvalidHarta(7) = spl(6)
                            InvalidHarta(8) = "Kode Harta tidak terdaftar."
                            DtInvalidTmp.Rows.Add(InvalidHarta)
                        End If
                    Else
                        InvalidHarta(0) = CurrPbValue
                        InvalidHarta(1) = spl(0)
                        InvalidHarta(2) = spl(1)
                        InvalidHarta(3) = spl(2)
                        InvalidHarta(4) = spl(3)
                        InvalidHarta(5) = spl(4)
                        InvalidHarta(6) = spl(5)
                        InvalidHarta(7) = spl(6)
                        ' StrHdr holds the reason from ValidasiHeaderSpt: either the SPT was not
                        ' found or it was already reported.
                        InvalidHarta(8) = StrHdr
                        DtInvalidTmp.Rows.Add(InvalidHarta)
                    End If
                End If
            Loop Until LineStr Is Nothing

            ' Raised only after every line has been read; any exception skips it and goes to the
            ' error path instead.
            RaiseEvent OnProcessDone(Me, New EventArgs())
        Catch ex As Exception
            ' Parsing stops at the first exception. Rows already added stay in the tables but are
            ' not bound to the grids.
            ExThread = ex
            RaiseEvent OnProcessError(Me, New EventArgs())
        Finally
            ' sr is Nothing when the StreamReader constructor itself failed.
            If sr IsNot Nothing Then sr.Close()
            hdr.Close()
            hdr.Dispose()
            rRef.Close()
            rRef.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Only the first header with matching year and revision decides the result. FgCsv "1" rejects
    ''' it with the "already reported" message; any other value accepts it and returns that header.
    ''' With no match, RetValue stays False with the "not created" message.
    ''' </summary>
    Private Sub ValidasiHeaderSpt(ByVal LstHdr As List(Of DataTemplate.HeaderSpt), ByVal th As String, ByVal rev As String, ByRef RetValue As Boolean, ByRef MsgNotExist As String, ByRef HdrSpt As DataTemplate.HeaderSpt)
        RetValue = False
        MsgNotExist = "Data SPT belum dibentuk."
        HdrSpt = New DataTemplate.HeaderSpt
        For Each n As DataTemplate.HeaderSpt In LstHdr
            If (n.ThnPjk = th) And (n.RevNo = rev) Then
                If n.FgCsv = "1" Then
                    MsgNotExist = "SPT sudah pernah dilaporkan."
                Else
                    RetValue = True
                    MsgNotExist = ""
                    HdrSpt = n
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the IdHarta of the first entry whose JnsTrans equals the code. IdHarta is left
    ''' untouched when nothing matches, so the caller's "-1" remains.
    ''' </summary>
    Private Sub ValidasiKdHarta(ByVal LstHarta As List(Of DataTemplate.DetilList), ByVal kdHarta As String, ByRef RetValue As Boolean, ByRef IdHarta As String)
        RetValue = False
        For Each n As DataTemplate.DetilList In LstHarta
            If n.JnsTrans = kdHarta Then
                RetValue = True
                IdHarta = n.IdList
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps the label and progress bar refreshing while a worker runs, since the workers raise
    ''' OnUpdateStatus only once at the start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RaiseEvent OnUpdateStatus(Me, New EventArgs())
    End Sub

    ''' <summary>
    ''' These events are raised on worker threads, and their handlers run on that same thread, which
    ''' is why each do* method checks InvokeRequired.
    ''' </summary>
    Event OnUpdateStatus As EventHandler
    Event OnProcessDone As EventHandler
    Event OnProcessError As EventHandler

    Private Sub UpdateStatus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.OnUpdateStatus
        doUpdateStatus()
    End Sub
    Private Sub ProcessDone(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.OnProcessDone
        doProcessDone()
    End Sub
    Private Sub ProcessError(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.OnProcessError
        doProcessError()
    End Sub

    ''' <summary>
    ''' Me.Invoke runs this method again on the UI thread and blocks the caller until it finishes.
    ''' The clamp keeps Value within range, because ProgressBar rejects a value above Maximum.
    ''' </summary>
    Private Sub doUpdateStatus()
        If Me.InvokeRequired Then
            Dim Dlg As New MyDelegate(AddressOf doUpdateStatus)
            Me.Invoke(Dlg)
        Else
            LblStatus.Text = StatusThread
            If CurrPbValue > ProgressBar1.Maximum Then
                ProgressBar1.Value = ProgressBar1.Maximum
            Else
                ProgressBar1.Value = CurrPbValue
            End If
        End If
    End Sub

    Private Sub doProcessDone()
        If Me.InvokeRequired Then
            Dim Dlg As New MyDelegate(AddressOf doProcessDone)
            Me.Invoke(Dlg)
        Else
            LblStatus.Text = " [SELESAI]"
            ProgressBar1.Value = ProgressBar1.Maximum
            Button1.Enabled = True
            Button4.Enabled = True
            Timer1.Enabled = False

            ' After an import pass, this rebinds the same parsed tables; ThreadImporHarta only
            ' reads them.
            DataGridView1.DataSource = DtValidTmp
            DataGridView1.Refresh()
            DataGridView2.DataSource = DtInvalidTmp
            DataGridView2.Refresh()
            Label2.Text = "Data Harta (Valid) : " & DtValidTmp.Rows.Count & " record"
            Label3.Text = "Data Harta (Invalid) : " & DtInvalidTmp.Rows.Count & " record"
        End If
    End Sub

    Private Sub doProcessError()
        If Me.InvokeRequired Then
            Dim Dlg As New MyDelegate(AddressOf doProcessError)
            Me.Invoke(Dlg)
        Else
            ' Appends to whatever status was last shown, so the message ends up naming the step
            ' that failed.
            LblStatus.Text &= " ERROR"
            ProgressBar1.Value = ProgressBar1.Maximum
            Button1.Enabled = True
            Button4.Enabled = True
            Timer1.Enabled = False
            ShowError(ExThread)
        End If
    End Sub

    ''' <summary>
    ''' If no file has been parsed, DataSource is Nothing; the worker then fails inside its Try and
    ''' reports through doProcessError.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            MaxPbValue = DataGridView1.Rows.Count
            ProgressBar1.Maximum = MaxPbValue
            ProgressBar1.Value = 0
            CurrPbValue = 0

            Button1.Enabled = False
            Button4.Enabled = False
            Timer1.Enabled = True

            ThreadImport = New Thread(AddressOf ThreadImporHarta)
            ThreadImport.Name = "ImporHarta"
            ' Passes the table bound to the valid grid, which is DtValidTmp from the last parse.
            ThreadImport.Start(DataGridView1.DataSource)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ThreadImporHarta(ByVal DtHarta As DataTable)
        Dim InpList As New DataAccess.InputList(ACCESS_FILE_PATH)
        Dim LampSpt As New DataAccess.LampiranSpt(ACCESS_FILE_PATH)
        Try
            StatusThread = "Menyimpan Data Harta Valid ke database..."
            RaiseEvent OnUpdateStatus(Me, New EventArgs())
            InpList.Open()
            LampSpt.Open()
            ' Each valid row becomes one DetilList; JnsTrans receives the looked-up idharta, not
            ' the code from the file.
            For Each R As Object In DtHarta.Rows
                CurrPbValue += 1
                StatusThread = "Memproses record ke-" & CurrPbValue & " dari " & MaxPbValue
                Dim InpDet As New DataTemplate.DetilList
                InpDet.JnsTrans = R("idharta")
                InpDet.Nama = R("namaharta")
                InpDet.Ket1 = R("thn")
                InpDet.A1 = FormatPlainNumber(R("harga"), False)
                InpDet.Ket2 = R("ket")
                ' Only the two listed SPT types are saved. Rows of any other type are counted in
                ' the progress but written nowhere.
                If R("jnsspt") = JenisSPT.SPT17700115 Then
                    Dim n As Integer = 1
                    Do
                        Try
                            ' Makes sure attachment 5 exists, then saves the detail under it with
                            ' "D.4.A". Only the exact "Data Lampiran tidak ditemukan !" message is
                            ' retried: failing at n = 1 and n = 2 retries, failing at n = 3
                            ' throws, giving three attempts. Any other error is rethrown at once.
                            If Not LampSpt.IsLampiranExist(R("idspt"), 5) Then
                                LampSpt.SimpanLampiranSpt(New DataTemplate.LampiranSpt, R("idspt"), 5)
                            End If
                            InpList.SimpanDetil(InpDet, R("idspt"), 5, "D.4.A")
                            Exit Do

                        Catch ex As Exception
                            If ex.Message <> "Data Lampiran tidak ditemukan !" Then
                                Throw New Exception(ex.Message)
                            End If
                            If n = 3 Then
                                Throw New Exception(ex.Message)
                            End If
                        End Try
                        n += 1
                    Loop Until n = 4
                ElseIf R("jnsspt") = JenisSPT.SPT1770S0115 Then
                    Dim n As Integer = 1
                    Do
                        Try
                            ' Same three-attempt pattern as above, but with attachment 8 and
                            ' "D.2.Bs".
                            If Not LampSpt.IsLampiranExist(R("idspt"), 8) Then
                                LampSpt.SimpanLampiranSpt(New DataTemplate.LampiranSpt, R("idspt"), 8)
                            End If
                            InpList.SimpanDetil(InpDet, R("idspt"), 8, "D.2.Bs")
                            Exit Do
                        Catch ex As Exception
                            If ex.Message <> "Data Lampiran tidak ditemukan !" Then
                                Throw New Exception(ex.Message)
                            End If
                            If n = 3 Then
                                Throw New Exception(ex.Message)
                            End If
                        End Try
                        n += 1
                    Loop Until n = 4
                End If
            Next
            ' A failure on any row ends the loop; rows saved before it stay in the database.
            RaiseEvent OnProcessDone(Me, New EventArgs())
        Catch ex As Exception
            ExThread = ex
            RaiseEvent OnProcessError(Me, New EventArgs())
        Finally
            ' Both data access objects are released whether the loop completed or failed.
            InpList.Close()
            InpList.Dispose()
            LampSpt.Close()
            LampSpt.Dispose()
        End Try
    End Sub
End Class
