<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExporHarta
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExporHarta))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.jnstransA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.namaA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ket1A = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a1A = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ket2A = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idheaderA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kdharta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.jnsSptString = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thnPjk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.revNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idSpt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.jnsSpt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fgCsv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblStatus = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridView2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(566, 277)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Daftar Harta"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.jnstransA, Me.namaA, Me.ket1A, Me.a1A, Me.ket2A, Me.idA, Me.idheaderA, Me.kdharta})
        Me.DataGridView2.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(554, 250)
        Me.DataGridView2.TabIndex = 11
        '
        'jnstransA
        '
        Me.jnstransA.DataPropertyName = "jnstrans"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.jnstransA.DefaultCellStyle = DataGridViewCellStyle1
        Me.jnstransA.HeaderText = "Kode Harta"
        Me.jnstransA.Name = "jnstransA"
        Me.jnstransA.ReadOnly = True
        '
        'namaA
        '
        Me.namaA.DataPropertyName = "nama"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.namaA.DefaultCellStyle = DataGridViewCellStyle2
        Me.namaA.HeaderText = "Nama Harta"
        Me.namaA.Name = "namaA"
        Me.namaA.ReadOnly = True
        '
        'ket1A
        '
        Me.ket1A.DataPropertyName = "ket1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ket1A.DefaultCellStyle = DataGridViewCellStyle3
        Me.ket1A.HeaderText = "Tahun Perolehan"
        Me.ket1A.Name = "ket1A"
        Me.ket1A.ReadOnly = True
        '
        'a1A
        '
        Me.a1A.DataPropertyName = "a1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = "0"
        Me.a1A.DefaultCellStyle = DataGridViewCellStyle4
        Me.a1A.HeaderText = "Harga Perolehan"
        Me.a1A.Name = "a1A"
        Me.a1A.ReadOnly = True
        '
        'ket2A
        '
        Me.ket2A.DataPropertyName = "ket2"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ket2A.DefaultCellStyle = DataGridViewCellStyle5
        Me.ket2A.HeaderText = "Keterangan"
        Me.ket2A.Name = "ket2A"
        Me.ket2A.ReadOnly = True
        '
        'idA
        '
        Me.idA.DataPropertyName = "idlist"
        Me.idA.HeaderText = "id"
        Me.idA.Name = "idA"
        Me.idA.ReadOnly = True
        Me.idA.Visible = False
        '
        'idheaderA
        '
        Me.idheaderA.DataPropertyName = "idheader"
        Me.idheaderA.HeaderText = "idheader"
        Me.idheaderA.Name = "idheaderA"
        Me.idheaderA.ReadOnly = True
        Me.idheaderA.Visible = False
        '
        'kdharta
        '
        Me.kdharta.DataPropertyName = "kdharta"
        Me.kdharta.HeaderText = "kdharta"
        Me.kdharta.Name = "kdharta"
        Me.kdharta.ReadOnly = True
        Me.kdharta.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 139)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Data SPT yang pernah dibuat :"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(299, 98)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(103, 35)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "     Simpan ke file"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "untuk melihat detail"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(299, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Klik pada baris SPT"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.no, Me.jnsSptString, Me.thnPjk, Me.revNo, Me.idSpt, Me.jnsSpt, Me.fgCsv})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(287, 112)
        Me.DataGridView1.TabIndex = 3
        '
        'no
        '
        Me.no.DataPropertyName = "no"
        Me.no.HeaderText = "No."
        Me.no.Name = "no"
        Me.no.ReadOnly = True
        Me.no.Width = 40
        '
        'jnsSptString
        '
        Me.jnsSptString.DataPropertyName = "jnsSptString"
        Me.jnsSptString.HeaderText = "Jenis SPT"
        Me.jnsSptString.Name = "jnsSptString"
        Me.jnsSptString.ReadOnly = True
        '
        'thnPjk
        '
        Me.thnPjk.DataPropertyName = "thnPjk"
        Me.thnPjk.HeaderText = "Tahun Pajak"
        Me.thnPjk.Name = "thnPjk"
        Me.thnPjk.ReadOnly = True
        Me.thnPjk.Width = 60
        '
        'revNo
        '
        Me.revNo.DataPropertyName = "revNo"
        Me.revNo.HeaderText = "Pbtl Ke-"
        Me.revNo.Name = "revNo"
        Me.revNo.ReadOnly = True
        Me.revNo.Width = 60
        '
        'idSpt
        '
        Me.idSpt.DataPropertyName = "idSpt"
        Me.idSpt.HeaderText = "idSpt"
        Me.idSpt.Name = "idSpt"
        Me.idSpt.ReadOnly = True
        Me.idSpt.Visible = False
        '
        'jnsSpt
        '
        Me.jnsSpt.DataPropertyName = "jnsSpt"
        Me.jnsSpt.HeaderText = "jnsSpt"
        Me.jnsSpt.Name = "jnsSpt"
        Me.jnsSpt.ReadOnly = True
        Me.jnsSpt.Visible = False
        '
        'fgCsv
        '
        Me.fgCsv.DataPropertyName = "fgCsv"
        Me.fgCsv.HeaderText = "fgCsv"
        Me.fgCsv.Name = "fgCsv"
        Me.fgCsv.ReadOnly = True
        Me.fgCsv.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(311, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "daftar harta"
        '
        'LblStatus
        '
        Me.LblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblStatus.AutoSize = True
        Me.LblStatus.Location = New System.Drawing.Point(12, 437)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(43, 13)
        Me.LblStatus.TabIndex = 12
        Me.LblStatus.Text = "Status :"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 453)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(566, 23)
        Me.ProgressBar1.TabIndex = 13
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ExporHarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 488)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExporHarta"
        Me.Text = "Expor Data Harta Wajib Pajak"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsSptString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thnPjk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents revNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fgCsv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents jnstransA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namaA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket1A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a1A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket2A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idheaderA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kdharta As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
