<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuatSpt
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuatSpt))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.thPjk = New System.Windows.Forms.TextBox()
        Me.revNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.msAwal = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.msAkhir = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.thAwal = New System.Windows.Forms.TextBox()
        Me.thAkhir = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tahun Pajak "
        '
        'thPjk
        '
        Me.thPjk.Location = New System.Drawing.Point(129, 60)
        Me.thPjk.MaxLength = 4
        Me.thPjk.Name = "thPjk"
        Me.thPjk.Size = New System.Drawing.Size(81, 20)
        Me.thPjk.TabIndex = 1
        Me.thPjk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'revNo
        '
        Me.revNo.Location = New System.Drawing.Point(303, 60)
        Me.revNo.MaxLength = 2
        Me.revNo.Name = "revNo"
        Me.revNo.Size = New System.Drawing.Size(32, 20)
        Me.revNo.TabIndex = 2
        Me.revNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Pembetulan ke-"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(264, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Jenis SPT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 6
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(129, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(137, 17)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.Text = "SPT Tahunan OP 1770"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(129, 37)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(147, 17)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.Text = "SPT Tahunan OP 1770 S"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'msAwal
        '
        Me.msAwal.FormattingEnabled = True
        Me.msAwal.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.msAwal.Location = New System.Drawing.Point(129, 86)
        Me.msAwal.Name = "msAwal"
        Me.msAwal.Size = New System.Drawing.Size(35, 21)
        Me.msAwal.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(222, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "s.d"
        '
        'msAkhir
        '
        Me.msAkhir.FormattingEnabled = True
        Me.msAkhir.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.msAkhir.Location = New System.Drawing.Point(249, 85)
        Me.msAkhir.Name = "msAkhir"
        Me.msAkhir.Size = New System.Drawing.Size(35, 21)
        Me.msAkhir.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Periode Pembukuan"
        '
        'thAwal
        '
        Me.thAwal.Location = New System.Drawing.Point(171, 86)
        Me.thAwal.Name = "thAwal"
        Me.thAwal.Size = New System.Drawing.Size(45, 20)
        Me.thAwal.TabIndex = 13
        Me.thAwal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'thAkhir
        '
        Me.thAkhir.Location = New System.Drawing.Point(290, 85)
        Me.thAkhir.Name = "thAkhir"
        Me.thAkhir.Size = New System.Drawing.Size(45, 20)
        Me.thAkhir.TabIndex = 14
        Me.thAkhir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuatSpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 152)
        Me.Controls.Add(Me.thAkhir)
        Me.Controls.Add(Me.thAwal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.msAkhir)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.msAwal)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.revNo)
        Me.Controls.Add(Me.thPjk)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuatSpt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buat SPT Baru"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents thPjk As System.Windows.Forms.TextBox
    Friend WithEvents revNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents msAwal As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents msAkhir As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents thAwal As System.Windows.Forms.TextBox
    Friend WithEvents thAkhir As System.Windows.Forms.TextBox
End Class
