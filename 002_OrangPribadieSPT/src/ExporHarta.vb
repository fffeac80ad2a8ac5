''' <summary>
''' Lists saved SPT headers in one grid, loads the asset detail rows of the header row entered into
''' a second grid, and exports those rows to a semicolon-separated CSV file on a background thread.
''' Load numbers the header rows and turns the jnsspt code into a display label. Entering a cell in
''' the first grid calls AmbilDataHarta, which picks the list number and section code by SPT type.
''' Button4 starts the export thread with an ObjParam, and the thread updates StatusThread and
''' CurrPbValue, which Timer1 pushes to the label and progress bar through OnUpdateStatus. The done
''' and error events marshal to the UI thread with Invoke and enable Button4 again.
''' </summary>
Public Class ExporHarta

    Private Sub ExporHarta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim HdrSpt As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Dim MyDt As New DataTable

        Try
            HdrSpt.Open()
            MyDt = HdrSpt.GetListOfHeaderSpt
            ' Both columns are added after the fetch; "no" holds a 1-based row number, so the
            ' third row shows 3.
            MyDt.Columns.Add("no")
            MyDt.Columns.Add("jnsSptString")

            For y As Integer = 0 To MyDt.Rows.Count - 1
                MyDt.Rows(y)("no") = y + 1
                ' Any type other than the two named ones, including an unexpected code, is
                ' labelled "1770 SS".
                Select Case MyDt.Rows(y)("jnsspt")
                    Case JenisSPT.SPT17700115
                        MyDt.Rows(y)("jnsSptString") = "1770"
                    Case JenisSPT.SPT1770S0115
                        MyDt.Rows(y)("jnsSptString") = "1770 S"
                    Case Else
                        MyDt.Rows(y)("jnsSptString") = "1770 SS"
                End Select
            Next

            DataGridView1.DataSource = MyDt
            Button4.Enabled = True

        Catch ex As Exception
            ShowError(ex)
        Finally
            MyDt.Dispose()
            HdrSpt.Close()
            HdrSpt.Dispose()
        End Try
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Try
            ' Selecting the whole row makes SelectedRows(0) in Button4_Click refer to the row
            ' whose details are shown.
            sender.Rows(e.RowIndex).Selected = True
            AmbilDataHarta(DataGridView1.Rows(e.RowIndex).Cells("idSpt").Value, DataGridView1.Rows(e.RowIndex).Cells("jnsspt").Value)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub AmbilDataHarta(ByVal IdSptSelected As String, ByVal JnsSptSelected As JenisSPT)
        Dim dbList As New DataAccess.InputList(ACCESS_FILE_PATH)

        Try
            dbList.Open()

            Dim MyTable As DataTable

            ' A 1770 header uses list 5 with section "D.4.A", and a 1770 S header uses list 8 with
            ' "D.2.Bs". Any other type throws before DataGridView2 is assigned, so the grid keeps
            ' the previous header's rows and the caller shows the error.
            If JnsSptSelected = JenisSPT.SPT17700115 Then
                MyTable = dbList.GetListOfDetilHarta(IdSptSelected, 5, "D.4.A")
            ElseIf JnsSptSelected = JenisSPT.SPT1770S0115 Then
                ' 1770S
                MyTable = dbList.GetListOfDetilHarta(IdSptSelected, 8, "D.2.Bs")
            Else
                ' Belum tersedia
                Throw New Exception("Jenis SPT Tidak Dikenali !")
            End If

            Me.DataGridView2.DataSource = MyTable
            Me.DataGridView2.Refresh()
            If Me.DataGridView2.Rows.Count > 0 Then
                Me.DataGridView2.Rows(0).Selected = True
            End If
        Finally
            dbList.Close()
            dbList.Dispose()
        End Try

    End Sub

#Region "Expor"

    Private ThreadExpor As Threading.Thread
    ''' <summary>
    ''' These fields are shared by the worker and UI threads: the worker writes StatusThread,
    ''' CurrPbValue and ExThread, and the do* methods read them on the UI thread.
    ''' </summary>
    Private ExThread As Exception
    Private StatusThread As String
    Private CurrPbValue As Integer

#Region "Model Expor"

    ''' <summary>
    ''' Bundles the worker's inputs into one object, because Thread.Start passes a single argument.
    ''' </summary>
    Private Class ObjParam
        Public IdSpt As String
        Public FolderPath As String
        Public DtSource As DataTable
    End Class

    Public Event OnUpdateStatus As EventHandler
    Public Event OnProcessDone As EventHandler
    Public Event OnProcessError As EventHandler

    ''' <summary>
    ''' These events are raised on the worker thread as well as by Timer1, so the do* methods check
    ''' InvokeRequired before touching controls.
    ''' </summary>
    Private Sub UpdateStatus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnUpdateStatus
        doUpdateStatus()
    End Sub

    Private Sub ProcessDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnProcessDone
        doProcessDone()
    End Sub

    Private Sub ProcessError(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnProcessError
        doProcessError()
    End Sub

    Public Delegate Sub MyDelegate()

    Private Sub doUpdateStatus()
        ' Invoke blocks the caller until the UI thread has run the same method again, and on that
        ' pass InvokeRequired is False.
        If Me.InvokeRequired Then
            Dim D As New MyDelegate(AddressOf doUpdateStatus)
            Me.Invoke(D)
        Else
            Me.LblStatus.Text = StatusThread
            ' Clamps the value, because setting Value above Maximum throws; with Maximum 10 and
            ' CurrPbValue 12 the bar shows 10.
            If Me.CurrPbValue > Me.ProgressBar1.Maximum Then
                Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Else
                Me.ProgressBar1.Value = CurrPbValue
            End If
        End If
    End Sub

    Private Sub doProcessDone()
        If Me.InvokeRequired Then
            Dim D As New MyDelegate(AddressOf doProcessDone)
            Me.Invoke(D)
        Else
            Me.LblStatus.Text = " [SELESAI]"
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Me.Button4.Enabled = True
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub doProcessError()
        If Me.InvokeRequired Then
            Dim D As New MyDelegate(AddressOf doProcessError)
            Me.Invoke(D)
        Else
            ' Appends to the last status shown, for example "Menyimpan data harta ke-4 ERROR".
            Me.LblStatus.Text = Me.LblStatus.Text & " ERROR"
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Me.Button4.Enabled = True
            Me.Timer1.Enabled = False
            ShowError(Me.ExThread)
        End If
    End Sub

    ''' <summary>
    ''' Timer1 runs only from the start of an export until done or error, and it refreshes the label
    ''' and bar from the worker's latest values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RaiseEvent OnUpdateStatus(Me, New EventArgs)
    End Sub

#End Region

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim fbd As New FolderBrowserDialog

        Try
            If Me.DataGridView1.SelectedRows.Count > 0 Then
                fbd.RootFolder = Environment.SpecialFolder.Desktop
                fbd.SelectedPath = "C:\"
                fbd.Description = "Pilih direktori penyimpanan hasil expor"
                If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The maximum is the number of detail rows, because the worker writes one line
                    ' and adds one to CurrPbValue per row.
                    ProgressBar1.Maximum = DataGridView2.Rows.Count
                    ProgressBar1.Value = 0
                    CurrPbValue = 0
                    Me.Button4.Enabled = False
                    Me.Timer1.Enabled = True
                    Dim MyParam As New ObjParam

                    MyParam.IdSpt = DataGridView1.Rows(DataGridView1.SelectedRows(0).Index).Cells("idSpt").Value
                    MyParam.FolderPath = fbd.SelectedPath

                    ' "C:\" already ends with a backslash. Other paths get one, so "D:\Data"
                    ' becomes "D:\Data\" and the file name can be appended.
                    If fbd.SelectedPath.ToUpper <> "C:\" Then
                        MyParam.FolderPath += "\"
                    End If
                    ' Passes the table currently bound to DataGridView2, which holds the details
                    ' of the last header row entered.
                    MyParam.DtSource = DataGridView2.DataSource
                    Me.ThreadExpor = New Threading.Thread(AddressOf ThreadExporDataHarta)
                    Me.ThreadExpor.Name = "ExporDataHarta"
                    Me.ThreadExpor.Start(MyParam)
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ThreadExporDataHarta(ByVal Param As ObjParam)
        Dim HdrSpt As New DataAccess.HeaderSpt(ACCESS_FILE_PATH)
        Dim sWriter As System.IO.StreamWriter = Nothing

        Try
            Me.StatusThread = "Menyimpan data harta..."
            RaiseEvent OnUpdateStatus(Me, New EventArgs)
            HdrSpt.Open()
            Dim myHeader As DataTemplate.HeaderSpt
            myHeader = HdrSpt.GetHeaderSpt(Param.IdSpt)

            ' The file name joins JnsSpt, ThnPjk and RevNo and adds ".csv". False overwrites an
            ' existing file, and the file is written as UTF-8.
            sWriter = New System.IO.StreamWriter(Param.FolderPath & myHeader.JnsSpt & myHeader.ThnPjk & myHeader.RevNo & ".csv", False, System.Text.Encoding.UTF8)
            Dim strLine As String = "Tahun Pajak;Pembetulan;Kode Harta;Jenis Harta;Tahun Perolehan;Harga Perolehan;Keterangan"
            sWriter.WriteLine(strLine)

            For Each Row In Param.DtSource.Rows
                Me.CurrPbValue = Me.CurrPbValue + 1
                Me.StatusThread = "Menyimpan data harta ke-" & CurrPbValue

                ' Only the first three characters of kdharta are written. ket1 goes under "Tahun
                ' Perolehan", a1 under "Harga Perolehan" and ket2 under "Keterangan".
                strLine = String.Format("{0};{1};{2};{3};{4};{5};{6}", myHeader.ThnPjk, myHeader.RevNo, Mid(Row("kdharta"), 1, 3), Row("nama"), Row("ket1"), Row("a1"), Row("ket2"))

                sWriter.WriteLine(strLine)
            Next
            sWriter.Close()

            ' Raised only after the writer is closed, so the file is complete when [SELESAI]
            ' appears.
            RaiseEvent OnProcessDone(Me, New EventArgs)
        Catch ex As Exception
            ' The exception is stored before the event is raised, so doProcessError can pass it to
            ' ShowError.
            Me.ExThread = ex
            RaiseEvent OnProcessError(Me, New EventArgs)
        Finally
            ' The writer is closed here too when an exception skipped the close inside Try.
            If sWriter IsNot Nothing Then sWriter.Close()
            HdrSpt.Close()
            HdrSpt.Dispose()
        End Try
    End Sub

#End Region

End Class
