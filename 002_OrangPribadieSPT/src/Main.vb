Imports DataAccess

''' <summary>
''' The main window: it brings the database up to date, loads the profile, and holds every screen
''' as a dialog or a child window. The return's menu is open only while a 1770 return is.
''' </summary>
Public Class Main

    Private Sub Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ACCESS_FILE_PATH = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database.accdb")

            Using users As New Users(ACCESS_FILE_PATH)
                users.Open()
                If New Version(users.GetDbVersion()) < New Version("1.3.0") Then users.Update13()
                If New Version(users.GetDbVersion()) < New Version("1.5.0") Then users.Update15()
                If New Version(users.GetDbVersion()) < New Version("1.6.0") Then users.Update16()
                users.Close()
            End Using

            Using profile As New ProfileWajibPajak(ACCESS_FILE_PATH)
                profile.Open()
                PROFILE_WP = profile.GetProfile()
                profile.Close()
            End Using
        Catch ex As Exception
            ShowError(ex)
        End Try
        DisableMenuSpt()
    End Sub

    ''' <summary>
    ''' Closes every child window; disposed, since HapusSpt calls this while it is modal and a
    ''' window behind a modal dialog may refuse to close.
    ''' </summary>
    Public Sub BersihkanTampilanUtama()
        For Each child As Form In Me.MdiChildren
            child.Dispose()
        Next
        Me.Text = "SPT 1770"
    End Sub

    Public Sub DisableMenuSpt()
        MenuIsiSpt.Enabled = False
    End Sub

    Private Sub SptDibuka()
        BersihkanTampilanUtama()
        Me.Text = "SPT 1770 - Tahun " & SESSION_SPT.ThPjk & " Pembetulan " & SESSION_SPT.RevNo
        MenuIsiSpt.Enabled = (SESSION_SPT.JenisSPT = JenisSPT.SPT17700115)
    End Sub

    ''' <summary>
    ''' Shows one screen at a time: a screen left open behind another would save what it read
    ''' over what the other wrote. The open return's title stays.
    ''' </summary>
    Private Sub TampilkanAnak(ByVal child As Form)
        Dim judul = Me.Text
        BersihkanTampilanUtama()
        Me.Text = judul
        child.MdiParent = Me
        child.Show()
    End Sub

    Private Sub MenuBuat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuBuat.Click
        If New BuatSpt().ShowDialog(Me) = DialogResult.OK Then SptDibuka()
    End Sub

    Private Sub MenuBuka_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuBuka.Click
        If New BukaSpt().ShowDialog(Me) = DialogResult.OK Then SptDibuka()
    End Sub

    Private Sub MenuHapus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHapus.Click
        Dim dlg As New HapusSpt
        dlg.ShowDialog(Me)
    End Sub

    Private Sub MenuCetak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuCetak.Click
        TampilkanAnak(New ListCetak)
    End Sub

    Private Sub MenuEkspor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuEkspor.Click
        TampilkanAnak(New ExporHarta)
    End Sub

    Private Sub MenuImpor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuImpor.Click
        TampilkanAnak(New ImporHarta)
    End Sub

    Private Sub MenuCompact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuCompact.Click
        Dim dlg As New Compact
        dlg.ShowDialog(Me)
    End Sub

    Private Sub MenuKeluar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuKeluar.Click
        Me.Close()
    End Sub

    Private Sub MenuInduk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInduk.Click
        TampilkanAnak(New SPT_1770.Induk)
    End Sub

    Private Sub MenuPhMt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuPhMt.Click
        TampilkanAnak(New PhMt)
    End Sub

    Private Sub MenuL2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuL2.Click
        TampilkanAnak(New SPT_1770.L2)
    End Sub

    Private Sub MenuL4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuL4.Click
        TampilkanAnak(New SPT_1770.L4)
    End Sub

    Private Sub MenuPp46_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuPp46.Click
        TampilkanAnak(New SPT_1770.Pp46)
    End Sub

End Class
