Imports Xunit
Imports OrangPribadi.eSPT

''' <summary>
''' The program from its start: its main window, and the returns made, opened, deleted and
''' compacted through its menu.
''' </summary>
Public Class ProgramTests

    <Fact>
    Sub StartBringsDatabaseUpAndLoadsProfile()
        Dim main = Ui.StartMain(Ui.Profile())
        Try
            Assert.True(main.Visible)
            Assert.True(main.IsMdiContainer)
            ' After the start the database stands at version 1.6.0.
            Assert.Equal("1.6.0", TestDb.Scalar(Ui.Db, "SELECT versi FROM TbUsers"))
            ' The query fails unless MsBk1 and ThBk2 exist; the count of 0 shows there are no
            ' headers yet.
            Assert.Equal(0L, TestDb.Scalar(Ui.Db, "SELECT COUNT(MsBk1) + COUNT(ThBk2) FROM TbHeaderSpt"))
            ' The column default may come quoted, so quotes are trimmed before it is compared with
            ' "0".
            Assert.Equal("0", TestDb.Scalar(Ui.Db, "SELECT dflt_value FROM pragma_table_info('TbIndukSpt') WHERE name = 'Fg_Pph'").ToString().Trim("'"c))
            Assert.Equal("Budi Santoso", Utility.PROFILE_WP.nama)
            ' Filling in a return is only enabled once a return is open.
            Assert.False(main.MenuIsiSpt.Enabled)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Sub CreateReturnAndItsChecks()
        Dim main = Ui.StartMain(Ui.Profile(kewajibanPasangan:=3))
        Try
            Assert.Equal({"SPT berhasil dibuat !"}, Ui.Buat(main, "2016", "0").Messages)
            Assert.True(main.MenuIsiSpt.Enabled)
            ' A return made from the menu gets starting month 1 and book end year equal to the tax
            ' year.
            Dim id = CStr(TestDb.Scalar(Ui.Db, "SELECT IdSpt FROM TbHeaderSpt WHERE ThnPjk = 2016 AND RevNo = 0 AND JnsSpt = 0 AND MsBk1 = 1 AND ThBk2 = 2016"))
            Assert.Equal(id, Utility.SESSION_SPT.IdSpt)
            Assert.Equal("Budi Santoso", TestDb.Scalar(Ui.Db, "SELECT A2 FROM TbIndukSpt WHERE IdSpt = " & id))
            Assert.Equal(1.0, TestDb.Scalar(Ui.Db, "SELECT A9 FROM TbIndukSpt WHERE IdSpt = " & id))

            Dim u As New Ui
            u.OnForm(Of BuatSpt)(Sub(f)
                                      ' Typing 2017 without leaving the box leaves the book year
                                      ' at 2016, which is refused.
                                      Ui.Isi(f, "2016", "0")
                                      f.thPjk.Text = "2017"
                                      f.Button1.PerformClick()
                                      ' Revision 0 of 2016 already exists, and revision 2 is
                                      ' refused because revision 1 is missing.
                                      Ui.Isi(f, "2016", "0")
                                      f.Button1.PerformClick()
                                      Ui.Isi(f, "2016", "2")
                                      f.Button1.PerformClick()
                                      ' A tax year typed in its box: the book years follow it when the box is left.
                                      f.revNo.Text = "0"
                                      ' Here the focus leaves the year box, so the book years
                                      ' follow 2017 and the return is made.
                                      f.thPjk.Focus()
                                      f.thPjk.Text = "2017"
                                      f.revNo.Focus()
                                      f.Button1.PerformClick()
                                      f.Close()
                                  End Sub).Run(Ui.Click(main.MenuBuat))
            Assert.Equal({"Tahun Pajak tidak sesuai dengan Awal Tahun Buku", "SPT untuk tahun pajak tersebut sudah pernah dibuat !", "SPT pembetulan ke-1 belum pernah dibuat !", "SPT berhasil dibuat !"}, u.Messages)
            Assert.Equal(1L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbHeaderSpt WHERE ThnPjk = 2016"))
            Assert.Equal(1L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbHeaderSpt WHERE ThnPjk = 2017 AND ThBk1 = 2017 AND ThBk2 = 2017"))
            Assert.Equal(2L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbIndukSpt"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Sub CreateRevisionCopiesThePreviousOne()
        Dim main = Ui.StartMain(Ui.Profile())
        Try
            Ui.Buat(main, "2016", "0")
            Dim id0 = Utility.SESSION_SPT.IdSpt
            Using k As New DataAccess.LampiranKkp(Ui.Db), l As New DataAccess.LampiranSpt(Ui.Db), i As New DataAccess.InputList(Ui.Db)
                k.Open() : l.Open() : i.Open()
                k.SimpanLampiranKkp(New DataTemplate.LampiranKkp With {.Attribute3 = 30}, id0)
                l.SimpanLampiranSpt(New DataTemplate.LampiranSpt With {.Attribute31 = 5000}, id0, 5)
                i.SimpanDetil(New DataTemplate.DetilList With {.Nama = "Rumah", .JnsTrans = "20", .A1 = 900}, id0, 5, "D.4.A")
            End Using
            Assert.Equal({"SPT berhasil dibuat !"}, Ui.Buat(main, "2016", "1").Messages)
            Dim id1 = Utility.SESSION_SPT.IdSpt
            ' The revision is a new header whose Induk, KKP, attachment and list data are copied
            ' from revision 0.
            Assert.NotEqual(id0, id1)
            Assert.Equal("012345678901000", TestDb.Scalar(Ui.Db, "SELECT A1 FROM TbIndukSpt WHERE IdSpt = " & id1))
            Assert.Equal(30.0, TestDb.Scalar(Ui.Db, "SELECT A3 FROM TbLampiranKkp WHERE IdSpt = " & id1))
            Assert.Equal(5000.0, TestDb.Scalar(Ui.Db, "SELECT A31 FROM TbLampiranSpt WHERE IdFormulir = 5 AND IdSpt = " & id1))
            Using i As New DataAccess.InputList(Ui.Db)
                i.Open()
                Assert.Equal(900.0, i.GetHeader(id1, 5, "D.4.A").JmlA1)
                Assert.Equal("Rumah", i.GetListOfDetil(id1, 5, "D.4.A").Rows(0)("nama"))
                ' Revision 0 keeps its own entry after the copy.
                Assert.Equal(1, i.GetListOfDetil(id0, 5, "D.4.A").Rows.Count)
            End Using
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Sub OpenDeleteAndCompact()
        Dim main = Ui.StartMain(Ui.Profile())
        Try
            Ui.Buat(main, "2015", "0")
            Ui.Buat(main, "2015", "1")
            ' The session is cleared so that opening a return starts from nothing.
            Utility.SESSION_SPT = Nothing
            main.DisableMenuSpt()

            Dim u As New Ui
            u.OnForm(Of BukaSpt)(Sub(f)
                                      ' Row 0 is revision 0, as RevNo shows below.
                                      Ui.ClickRow(f.DataGridView1, 0)
                                      f.Button1.PerformClick()
                                  End Sub).Run(Ui.Click(main.MenuBuka))
            Assert.Equal(0, Utility.SESSION_SPT.RevNo)
            Assert.Equal(12, Utility.SESSION_SPT.Ms2)
            Assert.True(main.MenuIsiSpt.Enabled)
            main.MenuInduk.PerformClick()
            Assert.Single(main.MdiChildren)

            u = New Ui
            u.OnForm(Of HapusSpt)(Sub(f)
                                       Ui.ClickRow(f.DataGridView1, 0)
                                       f.Button1.PerformClick()
                                       ' Row 0 is refused as not the latest revision; row 1,
                                       ' revision 1, is deleted.
                                       Ui.ClickRow(f.DataGridView1, 1)
                                       f.Button1.PerformClick()
                                       f.Close()
                                   End Sub).Run(Ui.Click(main.MenuHapus))
            Assert.Equal({"Data SPT bukan versi terakhir.", "Data SPT berhasil dihapus."}, u.Messages)
            ' Deleting sets FgDelete instead of removing the row.
            Assert.Equal(1L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbHeaderSpt WHERE FgDelete = 1 AND RevNo = 1"))
            Assert.Equal(0L, TestDb.Scalar(Ui.Db, "SELECT COUNT(1) FROM TbHeaderSpt WHERE FgDelete = 1 AND RevNo = 0"))
            ' Even with revision 0 open, the delete closes its window and clears the session.
            Assert.Empty(main.MdiChildren)
            Assert.False(main.MenuIsiSpt.Enabled)
            Assert.Null(Utility.SESSION_SPT)

            ' The path is taken before compacting, as the file under it is replaced.
            Dim file = Ui.Db()
            u = New Ui
            u.OnForm(Of Compact)(Sub(f)
                                      f.Button2.PerformClick()
                                      f.Close()
                                  End Sub).Run(Ui.Click(main.MenuCompact))
            Assert.Equal({"Database sudah di compact."}, u.Messages)
            ' The compacted copy takes the database's name, beside the old one.
            Assert.Equal(2L, TestDb.Scalar(file, "SELECT COUNT(1) FROM TbHeaderSpt"))
            Assert.True(IO.File.Exists(file.Replace("Database.accdb", "Database_OLD.accdb")))
            Assert.False(IO.File.Exists(file.Replace("Database.accdb", "Database_NEW.accdb")))
            ' The old copy is left beside the new one, so the test removes it.
            IO.File.Delete(file.Replace("Database.accdb", "Database_OLD.accdb"))
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
