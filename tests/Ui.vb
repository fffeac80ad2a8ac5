Imports Xunit
Imports OrangPribadi.eSPT

' The windows share one thread's message loop at a time and the program's one database file.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: Run starts an action (a menu click, a button)
''' and, while it and the modal windows it opens run, answers each new window with the step given
''' for its type; message boxes are answered with Answer and their text kept in Messages.
''' </summary>
Public Class Ui
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly steps As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)

    Public Function OnForm(Of T As Form)(ByVal act As Action(Of T)) As Ui
        steps(GetType(T)) = Sub(f) act(CType(f, T))
        Return Me
    End Function

    Public Sub Run(ByVal start As Action)
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
            start()
        End Using
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not seen.Add(f) Then Continue For
            Dim text = MessageText(f)
            If text IsNot Nothing Then
                Messages.Add(text)
                f.DialogResult = Answer
            ElseIf steps.ContainsKey(f.GetType()) Then
                ' Posted, so that the step may open modal windows that a later tick answers.
                Dim form = f
                f.BeginInvoke(Sub() steps(form.GetType())(form))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The text of a message box (Mono's keeps it in msgbox_text); Nothing for any other window.
    ''' </summary>
    Public Shared Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

    ''' <summary>
    ''' Lets the windows work until the condition holds, ten seconds at most.
    ''' </summary>
    Public Shared Sub WaitUntil(ByVal done As Func(Of Boolean))
        Dim limit = Now.AddSeconds(10)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>
    ''' A fresh database where the program's start looks for it, with a profile when one is
    ''' given; then the program's main window, shown as the start shows it.
    ''' </summary>
    Public Shared Function StartMain(Optional ByVal profile As DataTemplate.ProfileWajibPajak = Nothing) As Main
        Dim file = TestDb.Create(False)
        If profile IsNot Nothing Then
            Using p As New DataAccess.ProfileWajibPajak(file)
                p.Open()
                p.InsertProfile(profile)
                p.Close()
            End Using
        End If
        IO.File.Copy(file, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database.accdb"), True)
        Utility.SESSION_SPT = Nothing
        Dim main = OrangPribadi.eSPT.My.MyProject.Forms.Main
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Public Shared Function Profile(Optional ByVal kewajibanPasangan As Integer = 0) As DataTemplate.ProfileWajibPajak
        Return New DataTemplate.ProfileWajibPajak With {.npwp = "012345678901000", .nama = "Budi Santoso", .usaha = "Konsultan", .klu = "74120", .kewajibanPasangan = kewajibanPasangan}
    End Function

    Public Shared Function Click(ByVal item As ToolStripMenuItem) As Action
        Return Sub() item.PerformClick()
    End Function

    ''' <summary>
    ''' Clicks a row of a grid with the mouse, on its first visible cell.
    ''' </summary>
    Public Shared Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        Dim cell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        Dim r = grid.GetCellDisplayRectangle(cell.ColumnIndex, row, False)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {args})
        Next
    End Sub

    ''' <summary>
    ''' The files this process holds open, as "descriptor target" (Linux lists them in /proc/self/fd).
    ''' </summary>
    Public Shared Function OpenFiles() As List(Of String)
        Dim files As New List(Of String)
        For Each fd In IO.Directory.GetFiles("/proc/self/fd")
            Try
                files.Add(IO.Path.GetFileName(fd) & " " & New Mono.Unix.UnixSymbolicLinkInfo(fd).ContentsPath)
            Catch ex As Exception
                ' Closed while listed.
            End Try
        Next
        Return files
    End Function

    Public Shared Function Db() As String
        Return Utility.ACCESS_FILE_PATH
    End Function

    ''' <summary>
    ''' Fills BuatSpt as a user would (the type chosen after the year, so the book years follow it).
    ''' </summary>
    Public Shared Sub Isi(ByVal f As BuatSpt, ByVal tahun As String, ByVal revisi As String)
        f.thPjk.Text = tahun
        f.revNo.Text = revisi
        f.RadioButton2.Checked = True
        f.RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' Makes a 1770 return through BuatSpt from Main's menu; gives the Ui that answered it.
    ''' </summary>
    Public Shared Function Buat(ByVal main As Main, ByVal tahun As String, Optional ByVal revisi As String = "0") As Ui
        Dim ui As New Ui
        ui.OnForm(Of BuatSpt)(Sub(f)
                                  Isi(f, tahun, revisi)
                                  f.Button1.PerformClick()
                              End Sub).Run(Click(main.MenuBuat))
        Return ui
    End Function
End Class
