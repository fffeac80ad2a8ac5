Imports System.Runtime.CompilerServices
Imports Mono.Data.Sqlite
Imports UpdatePmk141.PPh23.eSPT.IXNEREX
Imports Xunit

''' <summary>
''' The updater's window against a fresh SQLite stand-in of the eSPT PPh 23 database, reached through
''' unixODBC's SQLite3 driver. Opens windows, so it runs under xvfb-run.
''' </summary>
Public Class UpdaterTests
    ''' <summary>
    ''' Compared in full, so any change in the wording, punctuation or spacing of the row for code
    ''' "19" fails the test.
    ''' </summary>
    Private Const Row19 As String = "Jasa Instalasi/Pemasangan Mesin, Peralatan, Listrik, Telepon, Air, Gas, AC, dan/atau TV kabel, Selain Yang Dilakukan Oleh Wajib Pajak Yang Ruang Lingkupnya di Bidang Konstruksi dan Mempunyai Izin dan/atau Sertifikasi Sebagai Pengusaha Konstruksi"

    <Fact>
    Sub ButtonInsertsAllRowsInOrder()
        Dim db = NewDb()
        ' The connection string names the SQLite3 driver and the new file directly, so no
        ' configured data source is needed; "Informasi" is the title of the box the click shows.
        Assert.Equal("Informasi", ClickUpdate("Driver=SQLite3;Database=" & db))
        Dim rows = ReadRows(db)
        Assert.Equal(63, rows.Count)
        ' The first eight codes include the lettered 03a to 03c, so ordering by code text is not
        ' enough; they must come in rowid order.
        Assert.Equal({"00", "01", "02", "03", "03a", "03b", "03c", "04"}, rows.Take(8).Select(Function(r) r(0)))
        Assert.Equal(Row19, rows.Single(Function(r) r(0) = "19")(1))
        Assert.Equal("53", rows.Last()(0))
    End Sub

    <Fact>
    Sub MissingDataSourceShowsErrorAndWritesNothing()
        Dim db = NewDb()
        ' No ODBC data source has this name; the title must start with "Error" and the table stays
        ' empty.
        Assert.StartsWith("Error", ClickUpdate("NoSuchPph23Dsn"))
        Assert.Empty(ReadRows(db))
    End Sub

    ''' <summary>
    ''' Types dataSource into the window, clicks Update and closes the message box it shows;
    ''' returns that box's title.
    ''' </summary>
    Private Shared Function ClickUpdate(ByVal dataSource As String) As String
        Dim title As String = Nothing
        Using form As New MainOdbc(), timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Ui.MessageText(f) IsNot Nothing)
                    If box IsNot Nothing Then title = box.Text : box.Close()
                End Sub
            form.Show()
            form.Controls("txtDataSource").Text = dataSource
            ' The timer starts before the click because the message box it shows is modal and
            ' PerformClick returns only after a tick closes that box.
            timer.Start()
            CType(form.Controls("btnUpdate"), Button).PerformClick()
        End Using
        Return title
    End Function

    ''' <summary>
    ''' CallerFilePath finds the schema beside the source tree rather than the build output; each
    ''' call makes a new temp file.
    ''' </summary>
    Private Shared Function NewDb(<CallerFilePath> Optional ByVal here As String = "") As String
        Return TestDb.FromSchema(IO.Path.Combine(IO.Path.GetDirectoryName(here), "..", "stubs", "pph23", "schema.sql"))
    End Function

    Private Shared Function ReadRows(ByVal db As String) As List(Of String())
        Dim rows As New List(Of String())
        Using conn As New SqliteConnection("Data Source=" & db), cmd = conn.CreateCommand()
            conn.Open()
            cmd.CommandText = "SELECT code, description FROM ref_jasa_pmk244 ORDER BY rowid"
            Using r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add({r.GetString(0), r.GetString(1)})
                End While
            End Using
        End Using
        Return rows
    End Function
End Class
