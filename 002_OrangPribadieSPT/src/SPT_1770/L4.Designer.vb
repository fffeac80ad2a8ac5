Namespace SPT_1770
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class L4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(L4))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.jnstransA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.namaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket1A = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.a1A = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket2A = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idheaderA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.jnstransB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.namaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket1B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket2B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.a1B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idheaderB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.namaC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket1C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket2C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket3C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idheaderC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(565, 331)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(557, 305)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Bagian A"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(476, 275)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "  Hapus"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(395, 275)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "     Ubah"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(314, 275)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "   Tambah"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.jnstransA, Me.namaA, Me.ket1A, Me.a1A, Me.ket2A, Me.idA, Me.idheaderA})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(545, 250)
        Me.DataGridView1.TabIndex = 10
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.namaA.DefaultCellStyle = DataGridViewCellStyle13
        Me.namaA.HeaderText = "Nama Harta"
        Me.namaA.Name = "namaA"
        Me.namaA.ReadOnly = True
        '
        'ket1A
        '
        Me.ket1A.DataPropertyName = "ket1"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ket1A.DefaultCellStyle = DataGridViewCellStyle12
        Me.ket1A.HeaderText = "Tahun Perolehan"
        Me.ket1A.Name = "ket1A"
        Me.ket1A.ReadOnly = True
        '
        'a1A
        '
        Me.a1A.DataPropertyName = "a1"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = "0"
        Me.a1A.DefaultCellStyle = DataGridViewCellStyle10
        Me.a1A.HeaderText = "Harga Perolehan"
        Me.a1A.Name = "a1A"
        Me.a1A.ReadOnly = True
        '
        'ket2A
        '
        Me.ket2A.DataPropertyName = "ket2"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ket2A.DefaultCellStyle = DataGridViewCellStyle11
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
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(122, 13)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Harta Pada Akhir Tahun"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(557, 305)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Bagian B"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(476, 275)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "  Hapus"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(395, 275)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 17
        Me.Button5.Text = "     Ubah"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(314, 275)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "   Tambah"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.jnstransB, Me.namaB, Me.ket1B, Me.ket2B, Me.a1B, Me.idB, Me.idheaderB})
        Me.DataGridView2.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(545, 250)
        Me.DataGridView2.TabIndex = 15
        '
        'jnstransB
        '
        Me.jnstransB.DataPropertyName = "jnstrans"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.jnstransB.DefaultCellStyle = DataGridViewCellStyle9
        Me.jnstransB.HeaderText = "Kode Utang"
        Me.jnstransB.Name = "jnstransB"
        Me.jnstransB.ReadOnly = True
        '
        'namaB
        '
        Me.namaB.DataPropertyName = "nama"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.namaB.DefaultCellStyle = DataGridViewCellStyle2
        Me.namaB.HeaderText = "Nama Pemberi Pinjaman"
        Me.namaB.Name = "namaB"
        Me.namaB.ReadOnly = True
        '
        'ket1B
        '
        Me.ket1B.DataPropertyName = "ket1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ket1B.DefaultCellStyle = DataGridViewCellStyle3
        Me.ket1B.HeaderText = "Alamat Pemberi Pinjaman"
        Me.ket1B.Name = "ket1B"
        Me.ket1B.ReadOnly = True
        '
        'ket2B
        '
        Me.ket2B.DataPropertyName = "ket2"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ket2B.DefaultCellStyle = DataGridViewCellStyle4
        Me.ket2B.HeaderText = "Tahun Peminjaman"
        Me.ket2B.Name = "ket2B"
        Me.ket2B.ReadOnly = True
        '
        'a1B
        '
        Me.a1B.DataPropertyName = "a1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = "0"
        Me.a1B.DefaultCellStyle = DataGridViewCellStyle5
        Me.a1B.HeaderText = "Harga Jumlah"
        Me.a1B.Name = "a1B"
        Me.a1B.ReadOnly = True
        '
        'idB
        '
        Me.idB.DataPropertyName = "idlist"
        Me.idB.HeaderText = "id"
        Me.idB.Name = "idB"
        Me.idB.ReadOnly = True
        Me.idB.Visible = False
        '
        'idheaderB
        '
        Me.idheaderB.DataPropertyName = "idheader"
        Me.idheaderB.HeaderText = "idheader"
        Me.idheaderB.Name = "idheaderB"
        Me.idheaderB.ReadOnly = True
        Me.idheaderB.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Kewajiban / Utang Pada Akhir Tahun"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(557, 305)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Bagian C"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(476, 275)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 23
        Me.Button7.Text = "  Hapus"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(395, 275)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 22
        Me.Button8.Text = "     Ubah"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(314, 275)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 21
        Me.Button9.Text = "   Tambah"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.namaC, Me.ket1C, Me.ket2C, Me.ket3C, Me.idC, Me.idheaderC})
        Me.DataGridView3.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(545, 250)
        Me.DataGridView3.TabIndex = 20
        '
        'namaC
        '
        Me.namaC.DataPropertyName = "nama"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.namaC.DefaultCellStyle = DataGridViewCellStyle6
        Me.namaC.HeaderText = "Nama Anggota Keluarga"
        Me.namaC.Name = "namaC"
        Me.namaC.ReadOnly = True
        Me.namaC.Width = 150
        '
        'ket1C
        '
        Me.ket1C.DataPropertyName = "ket1"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ket1C.DefaultCellStyle = DataGridViewCellStyle7
        Me.ket1C.HeaderText = "NIK"
        Me.ket1C.Name = "ket1C"
        Me.ket1C.ReadOnly = True
        '
        'ket2C
        '
        Me.ket2C.DataPropertyName = "ket2"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ket2C.DefaultCellStyle = DataGridViewCellStyle8
        Me.ket2C.HeaderText = "Hubungan Keluarga"
        Me.ket2C.Name = "ket2C"
        Me.ket2C.ReadOnly = True
        '
        'ket3C
        '
        Me.ket3C.DataPropertyName = "ket3"
        Me.ket3C.HeaderText = "Pekerjaan"
        Me.ket3C.Name = "ket3C"
        Me.ket3C.ReadOnly = True
        Me.ket3C.Width = 150
        '
        'idC
        '
        Me.idC.DataPropertyName = "idlist"
        Me.idC.HeaderText = "id"
        Me.idC.Name = "idC"
        Me.idC.ReadOnly = True
        Me.idC.Visible = False
        '
        'idheaderC
        '
        Me.idheaderC.DataPropertyName = "idheader"
        Me.idheaderC.HeaderText = "idheader"
        Me.idheaderC.Name = "idheaderC"
        Me.idheaderC.ReadOnly = True
        Me.idheaderC.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Daftar Susunan Anggota Keluarga"
        '
        'L4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 352)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "L4"
        Me.Text = "1770 - IV | Lampiran IV SPT Tahunan PPh Wajib Pajak Orang Pribadi"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents jnstransA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namaA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket1A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a1A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket2A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idheaderA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnstransB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namaB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket1B As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket2B As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a1B As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idheaderB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namaC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket1C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket2C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ket3C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idheaderC As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
