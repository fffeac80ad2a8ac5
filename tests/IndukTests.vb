Imports Xunit
Imports OrangPribadi.eSPT

''' <summary>
''' The main 1770 form (SPT_1770.Induk) from Main: computed from the reference tables, saved,
''' reopened, and its check boxes.
''' </summary>
Public Class IndukTests

    Private Shared Function Buka(ByVal main As Main) As SPT_1770.Induk
        main.MenuInduk.PerformClick()
        Application.DoEvents()
        Return CType(main.MdiChildren.Single(), SPT_1770.Induk)
    End Function

    ' Types into a box on its tab page and leaves it, as a user would.
    Private Shared Sub Isi(ByVal box As TextBoxBase, ByVal text As String)
        Dim page = box.Parent
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
        box.Focus()
        box.Text = text
        page.Parent.Focus()
        Application.DoEvents()
    End Sub

    Private Shared Function N(ByVal box As TextBox) As Double
        Return Double.Parse(box.Text)
    End Function

    <Fact>
    Sub IndukComputesSavesAndReopens()
        Dim p = Ui.Profile(kewajibanPasangan:=1)
        p.namak = "Kuasa Satu" : p.npwpk = "987654321012000"
        Dim main = Ui.StartMain(p)
        Try
            Ui.Buat(main, "2016")
            Dim f = Buka(main)
            Assert.True(f.I7.Checked)

            ' K/2 in 2016: PTKP 54,000,000 + 4,500,000 + 2 x 4,500,000; PKP down to whole thousands.
            Isi(f.I15, "150000500")
            f.I23.Checked = True
            Isi(f.I24, "2")
            Assert.Equal({67500000.0, 82500500.0, 7375000.0}, {N(f.I27), N(f.I28), N(f.I29)})

            ' PH and MT leave I29 to the PH/MT sheet; back to KK it is computed again.
            Dim pph = {22375000.0, 40625000.0}
            For i = 0 To 1
                Dim ph = {f.I9, f.I10}(i)
                Dim before = N(f.I29)
                ph.Checked = True
                Isi(f.I15, CStr(N(f.I15) + 100000000))
                Assert.Equal(before, N(f.I29))
                f.I7.Checked = True
                Assert.Equal(pph(i), N(f.I29))
            Next

            ' Own calculation: I29 is entered and kept.
            f.ChFgPph.Checked = True
            Assert.False(f.I29.ReadOnly)
            Isi(f.I29, "5000000")
            Assert.Equal({5000000.0, 5000000.0}, {N(f.I29), N(f.I31)})

            f.I67.Checked = True
            Assert.Equal({"True", "Kuasa Satu", "98.765.432.1-012.000"}, {CStr(f.I51.Checked), f.I69.Text, f.I70.Text})
            ' No special power of attorney attached; nor is I47 the average.
            f.I51.Checked = False
            f.I49.Checked = True
            Isi(f.I47, "123000")

            Dim simpan As New Ui
            simpan.Run(Sub() f.Button4.PerformClick())
            Assert.Equal({"Data berhasil disimpan"}, simpan.Messages)
            f.Close()
            Application.DoEvents()

            f = Buka(main)
            Assert.True(f.ChFgPph.Checked AndAlso f.I23.Checked AndAlso f.I67.Checked AndAlso f.I49.Checked)
            Assert.False(f.I29.ReadOnly OrElse f.I51.Checked)
            Assert.Equal({350000500.0, 67500000.0, 5000000.0, 123000.0}, {N(f.I15), N(f.I27), N(f.I29), N(f.I47)})
            Assert.Equal({"2", "Kuasa Satu", "98.765.432.1-012.000"}, {f.I24.Text, f.I69.Text, f.I70.Text})

            f.ChFgPph.Checked = False
            Assert.True(f.I29.ReadOnly)
            Assert.Equal(pph(1), N(f.I29))
            f.I66.Checked = True
            Assert.Equal({"False", "Budi Santoso", "01.234.567.8-901.000"}, {CStr(f.I51.Checked), f.I69.Text, f.I70.Text})
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
