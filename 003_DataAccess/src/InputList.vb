' Reads and writes list-style attachment data in an Access database through OleDb. Detail rows in
' TbDetilList each belong to a TbHeaderList row, which stores the row count and the A1–A3 sums of
' its details. Headers hang off TbLampiranSpt rows of an SPT whose TbHeaderSpt row has FgDelete =
' 0. Saving a detail finds or creates its header through IsHeaderExist, GetHeader and
' CreateHeader, inserts the row, then calls UpdateHeader to recompute the totals; UpdateDetil also
' ends with UpdateHeader. Every command runs on the inherited koneksi connection, which must be
' open for the ExecuteNonQuery calls.
Imports DataTemplate
Imports System.Data.OleDb

''' <summary>
''' Holds no state of its own beyond what MsAccess provides, so each method builds, uses and
''' disposes its own command objects.
''' </summary>
Public Class InputList
    Inherits MsAccess

    Sub New(filePath As String)
        MyBase.New(filePath)
    End Sub

    ''' <summary>
    ''' Loads one detail row by IdList and copies its thirteen columns into a DetilList. If no row
    ''' matches, the object is returned as DetilList's constructor left it, so callers can only tell
    ''' a miss by its field values.
    ''' </summary>
    Public Function GetDetil(idDetil As String) As DetilList
        Dim d As New DetilList
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT dt.idList, dt.idHeader, dt.nama, dt.npwp, dt.nomor, dt.tanggal, dt.jnstrans, dt.ket1, dt.ket2, dt.ket3, dt.a1, dt.a2, dt.a3 FROM TbDetilList dt WHERE dt.IdList = @id"
            cmd.Parameters.AddWithValue("id", idDetil)

            da.SelectCommand = cmd
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                ' DataRow lookup by column name ignores case, so these lower-case names still
                ' match the mixed-case columns in the SELECT.
                d.IdList = dt.Rows(0).Item("idlist")
                d.IdHeader = dt.Rows(0).Item("idheader")
                d.Nama = dt.Rows(0).Item("nama")
                d.Npwp = dt.Rows(0).Item("npwp")
                d.Nomor = dt.Rows(0).Item("nomor")
                d.Tanggal = dt.Rows(0).Item("tanggal")
                d.JnsTrans = dt.Rows(0).Item("jnstrans")
                d.Ket1 = dt.Rows(0).Item("ket1")
                d.Ket2 = dt.Rows(0).Item("ket2")
                d.Ket3 = dt.Rows(0).Item("ket3")
                d.A1 = dt.Rows(0).Item("a1")
                d.A2 = dt.Rows(0).Item("a2")
                d.A3 = dt.Rows(0).Item("a3")
            End If
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try

        Return d
    End Function

    ''' <summary>
    ''' Returns every detail row for one SPT. The query joins the live SPT header (FgDelete = 0) to
    ''' its attachment for the given form id, then to the header with the given KdForm. Rows are
    ''' ordered by idlist.
    ''' </summary>
    Public Function GetListOfDetil(IdSpt As String, IdForm As String, KdForm As String) As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT dt.idList, dt.idheader, dt.nama, dt.npwp, dt.nomor, dt.tanggal, dt.jnstrans, " +
                            "dt.ket1, dt.ket2, dt.ket3, dt.a1, dt.a2, dt.a3 " +
                            "FROM TbHeaderSpt ds, TbLampiranSpt la, TbHeaderList dh, TbDetilList dt " +
                            "WHERE ds.FgDelete = 0 AND ds.IdSpt = @IdSpt AND ds.IdSpt = la.IdSpt AND la.IdFormulir = @IdForm " +
                            "AND la.IdLamp = dh.IdLampiran AND dh.KdForm = @KdForm AND dh.IdHeader = dt.IdHeader " +
                            "ORDER BY idlist"
            cmd.Parameters.AddWithValue("IdSpt", IdSpt)
            cmd.Parameters.AddWithValue("IdForm", IdForm)
            cmd.Parameters.AddWithValue("KdForm", KdForm)

            da.SelectCommand = cmd
            da.Fill(dt)

            Return dt
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Lists the header rows of one attachment id of a live SPT, with JmlBp and JmlA1–JmlA3 as
    ''' stored, not recomputed from the details.
    ''' </summary>
    Public Function GetListOfHeader(IdSpt As String, IdLampiran As String) As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT dh.idheader, dh.idlampiran, dh.kdform, dh.jmlbp, dh.jmla1, dh.jmla2, dh.jmla3 " +
                              "FROM TbHeaderSpt ds, TbLampiranSpt la, TbHeaderList dh " +
                              "WHERE ds.FgDelete = 0 AND ds.IdSpt = @IdSpt AND ds.IdSpt = la.IdSpt AND la.IdLamp = @IdLamp " +
                              "AND la.IdLamp = dh.IdLampiran "
            cmd.Parameters.AddWithValue("IdSpt", IdSpt)
            cmd.Parameters.AddWithValue("IdLamp", IdLampiran)

            da.SelectCommand = cmd
            da.Fill(dt)

            Return dt
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Adds one detail under the header for (IdSpt, IdForm, KdForm), creating that header on first
    ''' use. It then refreshes the header totals so JmlBp and JmlA1–JmlA3 include the new row.
    ''' </summary>
    Public Sub SimpanDetil(f As DetilList, IdSpt As String, IdForm As String, KdForm As String)
        Dim cmd As New OleDbCommand
        Dim h As HeaderList

        Try
            cmd.Connection = Me.koneksi

            'Check header exist or not
            If IsHeaderExist(IdSpt, IdForm, KdForm) Then
                h = GetHeader(IdSpt, IdForm, KdForm)
            Else
                h = CreateHeader(IdSpt, IdForm, KdForm)
            End If

            'get id header if no
            If h.Id = -1 Then
                Throw New Exception("Data Lampiran tidak ditemukan !")
            End If

            'sisip data
            cmd.CommandText = "INSERT INTO TbDetilList (IdHeader, Nama, Npwp, Nomor, Tanggal, JnsTrans, Ket1," +
                              "Ket2, Ket3, A1, A2, A3) VALUES (@x1, @x2, @x3, @x4, @x5, @x6, @x7, @x8, @x9, @x10, @x11, @x12)"
            ' OleDb binds these parameters by position, not by name, so the AddWithValue order
            ' must follow the @x1..@x12 order in the SQL text.
            cmd.Parameters.AddWithValue("x1", h.Id)
            cmd.Parameters.AddWithValue("x2", f.Nama)
            cmd.Parameters.AddWithValue("x3", f.Npwp)
            cmd.Parameters.AddWithValue("x4", f.Nomor)
            cmd.Parameters.AddWithValue("x5", f.Tanggal)
            cmd.Parameters.AddWithValue("x6", f.JnsTrans)
            cmd.Parameters.AddWithValue("x7", f.Ket1)
            cmd.Parameters.AddWithValue("x8", f.Ket2)
            cmd.Parameters.AddWithValue("x9", f.Ket3)
            cmd.Parameters.AddWithValue("x10", f.A1)
            cmd.Parameters.AddWithValue("x11", f.A2)
            cmd.Parameters.AddWithValue("x12", f.A3)

            cmd.ExecuteNonQuery()

            ' Recounts after the insert; without this the header would keep totals that leave out
            ' the new row.
            UpdateHeader(h.Id)
        Finally
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' COUNT always yields exactly one row, so reading Rows(0) is valid even when nothing matches.
    ''' The result is True when at least one header exists.
    ''' </summary>
    Private Function IsHeaderExist(IdSpt As String, IdForm As String, KdForm As String) As Boolean
        Dim cmd As New OleDbCommand
        cmd.Connection = Me.koneksi
        cmd.CommandText = "SELECT COUNT(1) FROM TbHeaderSpt ds, TbLampiranSpt la, TbHeaderList dh " +
                          "WHERE ds.FgDelete = 0 AND ds.IdSpt = @IdSpt AND ds.IdSpt = la.IdSpt AND la.IdFormulir = @IdForm " +
                          "AND la.IdLamp = dh.IdLampiran AND dh.KdForm = @KdForm"
        cmd.Parameters.AddWithValue("IdSpt", IdSpt)
        cmd.Parameters.AddWithValue("IdForm", IdForm)
        cmd.Parameters.AddWithValue("KdForm", KdForm)

        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            da.SelectCommand = cmd
            da.Fill(dt)

            If dt.Rows(0).Item(0) > 0 Then
                Return True
            Else
                Return False
            End If
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try


    End Function

    ''' <summary>
    ''' Reads the header for (IdSpt, IdForm, KdForm) of a live SPT. If several rows match, only the
    ''' first returned row is used. If none match, the HeaderList is returned unfilled, which
    ''' SimpanDetil checks through Id = -1.
    ''' </summary>
    Public Function GetHeader(IdSpt As String, IdForm As String, KdForm As String) As HeaderList
        Dim d As New HeaderList
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT IdHeader, IdLampiran, KdForm, JmlBp, " +
                              "JmlA1, JmlA2, JmlA3 " +
                              "FROM TbHeaderSpt hd, TbLampiranSpt lp, TbHeaderList hl " +
                              "WHERE hd.IdSpt = @id AND hd.FgDelete = 0 AND hd.IdSpt = lp.IdSpt AND IdFormulir = @idForm " +
                              "AND lp.IdLamp = hl.IdLampiran AND hl.KdForm = @kdForm"
            ' These names carry the @ prefix, unlike the other methods, but OleDb ignores names
            ' and binds in this order: SPT id, form id, KdForm.
            cmd.Parameters.AddWithValue("@id", IdSpt)
            cmd.Parameters.AddWithValue("@idForm", IdForm)
            cmd.Parameters.AddWithValue("@kdForm", KdForm)
            da.SelectCommand = cmd
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    d.Id = .Item("IdHeader")
                    d.IdLampiran = .Item("IdLampiran")
                    d.KdForm = .Item("KdForm")
                    d.JmlBp = .Item("JmlBp")
                    d.JmlA1 = .Item("JmlA1")
                    d.JmlA2 = .Item("JmlA2")
                    d.JmlA3 = .Item("JmlA3")
                End With
            End If
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try

        Return d
    End Function

    ''' <summary>
    ''' Creates an empty header, with all four totals at 0, for the attachment that LampiranSpt
    ''' finds for (IdSpt, IdForm). It then reads the header back through GetHeader to obtain the
    ''' IdHeader the database assigned, since the INSERT does not supply one.
    ''' </summary>
    Private Function CreateHeader(IdSpt As String, IdForm As String, KdForm As String) As HeaderList
        ' A second accessor on ACCESS_FILE_PATH supplies the attachment lookup; it is opened here
        ' and closed and disposed in Finally, even when an exception is thrown.
        Dim spt As New LampiranSpt(ACCESS_FILE_PATH)
        Dim l As DataTemplate.LampiranSpt
        Dim cmd As New OleDbCommand

        Try
            spt.Open()
            l = spt.GetLampiranSpt(IdSpt, IdForm)
            'get id header if no
            If l.Id = -1 Then
                Throw New Exception("Data Lampiran tidak ditemukan !")
            End If

            cmd.Connection = Me.koneksi
            cmd.CommandText = "INSERT INTO TbHeaderList (IdLampiran, KdForm, JmlBp, JmlA1, JmlA2, JmlA3)" +
                              " VALUES (@IdLampiran, @KdForm, 0, 0, 0, 0)"
            cmd.Parameters.AddWithValue("IdLampiran", l.Id)
            cmd.Parameters.AddWithValue("KdForm", KdForm)

            ' One affected row means the insert succeeded; zero raises an error instead of
            ' returning a header.
            If cmd.ExecuteNonQuery > 0 Then
                Return GetHeader(IdSpt, IdForm, KdForm)
            Else
                Throw New Exception("Gagal menyimpan ke database !")
            End If
        Finally
            spt.Close()
            spt.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Recomputes a header's totals from its current detail rows: JmlBp is the row count and
    ''' JmlA1–JmlA3 are the sums of A1–A3. For example, details with A1 = 10, 20 and 30 give JmlBp =
    ''' 3 and JmlA1 = 60.
    ''' </summary>
    Public Sub UpdateHeader(IdHeader As String)
        'Update ke TBHeaderList untuk Jumlah data,JummlA1-dst
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            ' Because of GROUP BY, a header with no details returns no rows rather than a row of
            ' NULL sums. That case falls to the zero branch below.
            cmd.CommandText = "SELECT COUNT(IdHeader) AS JmlBp, SUM(A1) AS JmlA1, SUM(A2) AS JmlA2, SUM(A3) AS JmlA3 " +
                              "FROM TbDetilList WHERE IdHeader = @IdHeader GROUP BY IdHeader"
            cmd.Parameters.AddWithValue("IdHeader", IdHeader)

            da.SelectCommand = cmd
            da.Fill(dt)

            ' The same command object is reused for the UPDATE, so the SELECT's parameter must be
            ' cleared first; otherwise it would bind to the first UPDATE placeholder.
            cmd.Parameters.Clear()

            cmd.CommandText = "UPDATE TbHeaderList SET JmlBp = " +
                              "@jmlbp, JmlA1 = @a1, JmlA2 = @a2, JmlA3 = @a3 WHERE IdHeader = @IdHeader"
            If dt.Rows.Count > 0 Then
                cmd.Parameters.AddWithValue("jmlbp", dt.Rows(0).Item(0))
                cmd.Parameters.AddWithValue("a1", dt.Rows(0).Item(1))
                cmd.Parameters.AddWithValue("a2", dt.Rows(0).Item(2))
                cmd.Parameters.AddWithValue("a3", dt.Rows(0).Item(3))
            Else
                cmd.Parameters.AddWithValue("jmlbp", 0)
                cmd.Parameters.AddWithValue("a1", 0)
                cmd.Parameters.AddWithValue("a2", 0)
                cmd.Parameters.AddWithValue("a3", 0)
            End If
            ' Added last because the WHERE placeholder comes last in the UPDATE text, and binding
            ' is positional.
            cmd.Parameters.AddWithValue("IdHeader", IdHeader)
            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every editable column of one detail row by IdList; IdHeader is not changed. It
    ''' then recomputes the totals of f.IdHeader, so that value must be the row's actual owner or a
    ''' different header gets refreshed.
    ''' </summary>
    Public Sub UpdateDetil(f As DetilList)
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "UPDATE TbDetilList SET Nama = @x1, Npwp = @x2, Nomor = @x3, Tanggal = @x4," +
                              " JnsTrans = @x5, Ket1 = @x6, Ket2 = @x7, Ket3 = @x8, A1 = @x9, A2 = @x10, " +
                              "A3 = @x11 WHERE IdList = @x12"
            cmd.Parameters.AddWithValue("x1", f.Nama)
            cmd.Parameters.AddWithValue("x2", f.Npwp)
            cmd.Parameters.AddWithValue("x3", f.Nomor)
            cmd.Parameters.AddWithValue("x4", f.Tanggal)
            cmd.Parameters.AddWithValue("x5", f.JnsTrans)
            cmd.Parameters.AddWithValue("x6", f.Ket1)
            cmd.Parameters.AddWithValue("x7", f.Ket2)
            cmd.Parameters.AddWithValue("x8", f.Ket3)
            cmd.Parameters.AddWithValue("x9", f.A1)
            cmd.Parameters.AddWithValue("x10", f.A2)
            cmd.Parameters.AddWithValue("x11", f.A3)
            cmd.Parameters.AddWithValue("x12", f.IdList)

            cmd.ExecuteNonQuery()

            UpdateHeader(f.IdHeader)

        Finally
            cmd.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Removes one detail row by IdList only. The header totals stay as they were until
    ''' UpdateHeader runs for that header.
    ''' </summary>
    Public Sub HapusDetil(id As String)
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "DELETE FROM TbDetilList WHERE IdList = @x12"
            cmd.Parameters.AddWithValue("x12", id)
            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Asset variant of GetListOfDetil: each detail's JnsTrans is matched to TbRefHarta.IdHarta.
    ''' The jnstrans column is replaced by display text built with Access's &amp; operator; for
    ''' example, kdHarta 'H1' and namaHarta 'Cash' give 'H1 - Cash'. Details whose JnsTrans has no
    ''' reference row are dropped by the join.
    ''' </summary>
    Public Function GetListOfDetilHarta(IdSpt As String, idform As Integer, kdform As String) As DataTable
        Dim dt As New DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT (rh.kdHarta & ' - ' & rh.namaHarta) AS jnstrans, dt.nama, " +
                              "dt.ket1, dt.a1, dt.ket2, dt.idList, " +
                              "dt.idheader, rh.kdHarta FROM TbHeaderSpt ds, TbLampiranSpt la, " +
                              "TbHeaderList dh, TbDetilList dt, TbRefHarta rh " +
                              "WHERE ds.FgDelete = 0 AND ds.IdSpt = @IdSpt AND ds.IdSpt = la.IdSpt " +
                              "AND la.IdFormulir = @IdForm AND la.IdLamp = dh.IdLampiran AND dh.KdForm = @KdForm " +
                              "AND dh.IdHeader = dt.IdHeader AND dt.JnsTrans = rh.IdHarta ORDER BY idlist"
            cmd.Parameters.AddWithValue("IdSpt", IdSpt)
            cmd.Parameters.AddWithValue("IdForm", idform)
            cmd.Parameters.AddWithValue("KdForm", kdform)

            da.SelectCommand = cmd
            da.Fill(dt)

            Return dt
        Finally
            da.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Debt variant of GetListOfDetilHarta, joining JnsTrans to TbRefUtang.IdUtang. The returned
    ''' column order differs, with ket2 before a1.
    ''' </summary>
    Public Function GetListOfDetilUtang(IdSpt As String, idform As Integer, kdform As String) As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable()

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "SELECT (rh.kdUtang & ' - ' & rh.namaUtang)  AS jnstrans, dt.nama, " +
                              "dt.ket1, dt.ket2, dt.a1, dt.idList, " +
                              "dt.idheader, rh.kdUtang FROM TbHeaderSpt ds, TbLampiranSpt la, " +
                              "TbHeaderList dh, TbDetilList dt, TbRefUtang rh " +
                              "WHERE ds.FgDelete = 0 AND ds.IdSpt = @IdSpt AND ds.IdSpt = la.IdSpt " +
                              "AND la.IdFormulir = @IdForm AND la.IdLamp = dh.IdLampiran AND dh.KdForm = @KdForm " +
                              "AND dh.IdHeader = dt.IdHeader AND dt.JnsTrans = rh.IdUtang ORDER BY idlist"
            cmd.Parameters.AddWithValue("IdSpt", IdSpt)
            cmd.Parameters.AddWithValue("IdForm", idform)
            cmd.Parameters.AddWithValue("KdForm", kdform)

            da.SelectCommand = cmd
            da.Fill(dt)

            Return dt
        Finally
            dt.Dispose()
            da.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Duplicates every header of attachment idSource under attachment idTujuan, keeping KdForm and
    ''' the stored totals, and returns the number of rows inserted. The copies receive new IdHeader
    ''' values, so details must be copied header by header with CopyDataDetilList.
    ''' </summary>
    Public Function CopyDataHeaderList(idTujuan As String, idSource As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = koneksi
            cmd.CommandText = "INSERT INTO TbHeaderList (IdLampiran, KdForm, JmlBp, JmlA1, JmlA2, JmlA3) SELECT @idTujuan" &
                              ", KdForm, JmlBp, JmlA1, JmlA2, JmlA3 FROM TbHeaderList WHERE IdLampiran = @idSource"
            cmd.Parameters.AddWithValue("@idTujuan", idTujuan)
            cmd.Parameters.AddWithValue("@idSource", idSource)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Copies all detail rows of header idSource to header idTujuan and returns how many were
    ''' inserted. The target header's totals are not recomputed here.
    ''' </summary>
    Public Function CopyDataDetilList(idTujuan As String, idSource As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "INSERT INTO TbDetilList (IdHeader, Nama, Npwp, Nomor, Tanggal, JnsTrans, Ket1, Ket2, Ket3, A1, A2, A3)" +
                            " SELECT @idTujuan, Nama, Npwp, Nomor, Tanggal, JnsTrans," +
                            " Ket1, Ket2, Ket3, A1, A2, A3 FROM TbDetilList WHERE IdHeader = @id"
            cmd.Parameters.AddWithValue("@idTujuan", idTujuan)
            cmd.Parameters.AddWithValue("@id", idSource)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes every detail row under any header of any attachment of the SPT and returns the
    ''' count. Run this before HapusAllHeader, since the subquery reaches the details only through
    ''' existing TbHeaderList rows.
    ''' </summary>
    Public Function HapusAllDetail(IdSpt As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "DELETE FROM TbDetilList WHERE IdHeader IN " +
                "(SELECT dh.IdHeader From TbHeaderList dh, TbLampiranSpt dl, TbIndukSpt ds " +
                "WHERE ds.IdSpt = @xi AND ds.IdSpt = dl.IdSpt AND dl.IdLamp = dh.IdLampiran)"
            cmd.Parameters.AddWithValue("@xi", IdSpt)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes the headers of all attachments of the SPT and returns the count. Run it after
    ''' HapusAllDetail so no details remain pointing at removed headers.
    ''' </summary>
    Public Function HapusAllHeader(IdSpt As String) As Integer
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = Me.koneksi
            cmd.CommandText = "DELETE FROM TbHeaderList WHERE IdLampiran IN " +
                "(SELECT dL.IdLamp From TbLampiranSpt dl, TbIndukSpt ds " +
                "WHERE ds.IdSpt = @xi AND ds.IdSpt = dl.IdSpt)"
            cmd.Parameters.AddWithValue("@xi", IdSpt)

            Return cmd.ExecuteNonQuery
        Finally
            cmd.Dispose()
        End Try
    End Function

End Class
