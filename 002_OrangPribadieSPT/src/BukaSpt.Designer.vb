<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BukaSpt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BukaSpt))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.no = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jnsSptString = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thnPjk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.periodeBuku = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.revNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idSpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jnsSpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fgCsv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msBk1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thBk1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msBk2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thBk2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.no, Me.jnsSptString, Me.thnPjk, Me.periodeBuku, Me.revNo, Me.idSpt, Me.jnsSpt, Me.fgCsv, Me.msBk1, Me.thBk1, Me.msBk2, Me.thBk2})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 29)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(395, 150)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data SPT yang pernah dibuat :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Silahkan pilih untuk membuka SPT"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(332, 205)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&Buka"
        Me.Button1.UseVisualStyleBackColor = True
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
        'msBk1
        '
        Me.msBk1.DataPropertyName = "msBk1"
        Me.msBk1.HeaderText = "msBk1"
        Me.msBk1.Name = "msBk1"
        Me.msBk1.ReadOnly = True
        Me.msBk1.Visible = False
        '
        'thBk1
        '
        Me.thBk1.DataPropertyName = "thBk1"
        Me.thBk1.HeaderText = "thBk1"
        Me.thBk1.Name = "thBk1"
        Me.thBk1.ReadOnly = True
        Me.thBk1.Visible = False
        '
        'msBk2
        '
        Me.msBk2.DataPropertyName = "msBk2"
        Me.msBk2.HeaderText = "msBk2"
        Me.msBk2.Name = "msBk2"
        Me.msBk2.ReadOnly = True
        Me.msBk2.Visible = False
        '
        'thBk2
        '
        Me.thBk2.DataPropertyName = "thBk2"
        Me.thBk2.HeaderText = "thBk2"
        Me.thBk2.Name = "thBk2"
        Me.thBk2.ReadOnly = True
        Me.thBk2.Visible = False
        '
        'BukaSpt
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 240)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BukaSpt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buka SPT"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsSptString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thnPjk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents periodeBuku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents revNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jnsSpt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fgCsv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msBk1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thBk1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msBk2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thBk2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
