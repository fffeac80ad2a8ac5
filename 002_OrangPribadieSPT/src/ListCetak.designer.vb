Partial Class ListCetak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListCetak))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.jnsSptString = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jnsFormString = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thnPjk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.periodeBuku = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.revNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idSpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jnsSpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fgCsv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idlamp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idformulir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msBk1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msBk2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thBk1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thBk2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 309)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Formulir SPT"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.jnsSptString, Me.jnsFormString, Me.thnPjk, Me.periodeBuku, Me.revNo, Me.idSpt, Me.jnsSpt, Me.fgCsv, Me.idlamp, Me.idformulir, Me.msBk1, Me.msBk2, Me.thBk1, Me.thBk2})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(500, 284)
        Me.DataGridView1.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(449, 327)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "    Cetak"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'jnsSptString
        '
        Me.jnsSptString.DataPropertyName = "jnsSptString"
        Me.jnsSptString.HeaderText = "Jenis SPT"
        Me.jnsSptString.Name = "jnsSptString"
        Me.jnsSptString.ReadOnly = True
        '
        'jnsFormString
        '
        Me.jnsFormString.DataPropertyName = "NamaFormulir"
        Me.jnsFormString.HeaderText = "Jenis Formulir"
        Me.jnsFormString.Name = "jnsFormString"
        Me.jnsFormString.ReadOnly = True
        Me.jnsFormString.Width = 150
        '
        'thnPjk
        '
        Me.thnPjk.DataPropertyName = "thnPjk"
        Me.thnPjk.HeaderText = "Tahun Pajak"
        Me.thnPjk.Name = "thnPjk"
        Me.thnPjk.ReadOnly = True
        Me.thnPjk.Width = 60
        '
        'periodeBuku
        '
        Me.periodeBuku.DataPropertyName = "periodeBuku"
        Me.periodeBuku.HeaderText = "Periode Pembukuan"
        Me.periodeBuku.Name = "periodeBuku"
        Me.periodeBuku.ReadOnly = True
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
        'idlamp
        '
        Me.idlamp.DataPropertyName = "idlamp"
        Me.idlamp.HeaderText = "idlamp"
        Me.idlamp.Name = "idlamp"
        Me.idlamp.ReadOnly = True
        Me.idlamp.Visible = False
        '
        'idformulir
        '
        Me.idformulir.DataPropertyName = "idformulir"
        Me.idformulir.HeaderText = "idformulir"
        Me.idformulir.Name = "idformulir"
        Me.idformulir.ReadOnly = True
        Me.idformulir.Visible = False
        '
        'msBk1
        '
        Me.msBk1.DataPropertyName = "msBk1"
        Me.msBk1.HeaderText = "msBk1"
        Me.msBk1.Name = "msBk1"
        Me.msBk1.ReadOnly = True
        Me.msBk1.Visible = False
        '
        'msBk2
        '
        Me.msBk2.DataPropertyName = "msBk2"
        Me.msBk2.HeaderText = "msBk2"
        Me.msBk2.Name = "msBk2"
        Me.msBk2.ReadOnly = True
        Me.msBk2.Visible = False
        '
        'thBk1
        '
        Me.thBk1.DataPropertyName = "thBk1"
        Me.thBk1.HeaderText = "thBk1"
        Me.thBk1.Name = "thBk1"
        Me.thBk1.ReadOnly = True
        Me.thBk1.Visible = False
        '
        'thBk2
        '
        Me.thBk2.DataPropertyName = "thBk2"
        Me.thBk2.HeaderText = "thBk2"
        Me.thBk2.Name = "thBk2"
        Me.thBk2.ReadOnly = True
        Me.thBk2.Visible = False
        '
        'ListCetak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 362)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ListCetak"
        Me.Text = "Cetak Formulir SPT"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents jnsSptString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsFormString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thnPjk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents periodeBuku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents revNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fgCsv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idlamp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idformulir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msBk1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msBk2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thBk1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thBk2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
