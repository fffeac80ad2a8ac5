<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuSpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBuat = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBuka = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHapus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCetak = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEkspor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuImpor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCompact = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuKeluar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuIsiSpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInduk = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhMt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuL2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuL4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPp46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSpt, Me.MenuIsiSpt})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'MenuSpt
        '
        Me.MenuSpt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuBuat, Me.MenuBuka, Me.MenuHapus, Me.MenuCetak, Me.MenuEkspor, Me.MenuImpor, Me.MenuCompact, Me.MenuKeluar})
        Me.MenuSpt.Name = "MenuSpt"
        Me.MenuSpt.Text = "&SPT"
        '
        'MenuBuat
        '
        Me.MenuBuat.Name = "MenuBuat"
        Me.MenuBuat.Text = "&Buat SPT"
        '
        'MenuBuka
        '
        Me.MenuBuka.Name = "MenuBuka"
        Me.MenuBuka.Text = "B&uka SPT"
        '
        'MenuHapus
        '
        Me.MenuHapus.Name = "MenuHapus"
        Me.MenuHapus.Text = "&Hapus SPT"
        '
        'MenuCetak
        '
        Me.MenuCetak.Name = "MenuCetak"
        Me.MenuCetak.Text = "&Cetak SPT"
        '
        'MenuEkspor
        '
        Me.MenuEkspor.Name = "MenuEkspor"
        Me.MenuEkspor.Text = "&Ekspor Harta"
        '
        'MenuImpor
        '
        Me.MenuImpor.Name = "MenuImpor"
        Me.MenuImpor.Text = "&Impor Harta"
        '
        'MenuCompact
        '
        Me.MenuCompact.Name = "MenuCompact"
        Me.MenuCompact.Text = "C&ompact Database"
        '
        'MenuKeluar
        '
        Me.MenuKeluar.Name = "MenuKeluar"
        Me.MenuKeluar.Text = "&Keluar"
        '
        'MenuIsiSpt
        '
        Me.MenuIsiSpt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuInduk, Me.MenuL2, Me.MenuL4, Me.MenuPp46, Me.MenuPhMt})
        Me.MenuIsiSpt.Name = "MenuIsiSpt"
        Me.MenuIsiSpt.Text = "&Isi SPT"
        '
        'MenuInduk
        '
        Me.MenuInduk.Name = "MenuInduk"
        Me.MenuInduk.Text = "&Induk"
        '
        'MenuPhMt
        '
        Me.MenuPhMt.Name = "MenuPhMt"
        Me.MenuPhMt.Text = "Perhitungan PH - &MT"
        '
        'MenuL2
        '
        Me.MenuL2.Name = "MenuL2"
        Me.MenuL2.Text = "L&ampiran II"
        '
        'MenuL4
        '
        Me.MenuL4.Name = "MenuL4"
        Me.MenuL4.Text = "Lampiran I&V"
        '
        'MenuPp46
        '
        Me.MenuPp46.Name = "MenuPp46"
        Me.MenuPp46.Text = "&PP 46"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 700)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPT 1770"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuSpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBuat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBuka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHapus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCetak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEkspor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuImpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCompact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKeluar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuIsiSpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuInduk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPhMt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuL2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuL4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPp46 As System.Windows.Forms.ToolStripMenuItem
End Class
