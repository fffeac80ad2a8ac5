Namespace SPT_1770
Partial Class Induk
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Induk))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.I10 = New System.Windows.Forms.RadioButton()
        Me.I9 = New System.Windows.Forms.RadioButton()
        Me.I8 = New System.Windows.Forms.RadioButton()
        Me.I7 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.I4 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.I11 = New System.Windows.Forms.MaskedTextBox()
        Me.I6 = New System.Windows.Forms.TextBox()
        Me.I5 = New System.Windows.Forms.TextBox()
        Me.I3 = New System.Windows.Forms.TextBox()
        Me.I2 = New System.Windows.Forms.TextBox()
        Me.I1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.I15 = New System.Windows.Forms.TextBox()
        Me.I17 = New System.Windows.Forms.TextBox()
        Me.I18 = New System.Windows.Forms.TextBox()
        Me.I16 = New System.Windows.Forms.TextBox()
        Me.I14 = New System.Windows.Forms.TextBox()
        Me.I13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.I12 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.I19 = New System.Windows.Forms.TextBox()
        Me.I20 = New System.Windows.Forms.TextBox()
        Me.I27 = New System.Windows.Forms.TextBox()
        Me.I28 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.I26 = New System.Windows.Forms.TextBox()
        Me.I24 = New System.Windows.Forms.TextBox()
        Me.I22 = New System.Windows.Forms.TextBox()
        Me.I21 = New System.Windows.Forms.RadioButton()
        Me.I23 = New System.Windows.Forms.RadioButton()
        Me.I25 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChFgPph = New System.Windows.Forms.CheckBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.I30 = New System.Windows.Forms.TextBox()
        Me.I31 = New System.Windows.Forms.TextBox()
        Me.I29 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.I32 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.I38 = New System.Windows.Forms.TextBox()
        Me.I35 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.I37 = New System.Windows.Forms.TextBox()
        Me.I36 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.I33 = New System.Windows.Forms.RadioButton()
        Me.I34 = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.I43 = New System.Windows.Forms.RadioButton()
        Me.I44 = New System.Windows.Forms.RadioButton()
        Me.I45 = New System.Windows.Forms.RadioButton()
        Me.I46 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.I42 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.I41 = New System.Windows.Forms.MaskedTextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.I39 = New System.Windows.Forms.RadioButton()
        Me.I40 = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.I48 = New System.Windows.Forms.RadioButton()
        Me.I49 = New System.Windows.Forms.RadioButton()
        Me.I50 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.I47 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.I65 = New System.Windows.Forms.TextBox()
        Me.I64 = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.I63 = New System.Windows.Forms.CheckBox()
        Me.I62 = New System.Windows.Forms.CheckBox()
        Me.I60 = New System.Windows.Forms.TextBox()
        Me.I61 = New System.Windows.Forms.CheckBox()
        Me.I59 = New System.Windows.Forms.CheckBox()
        Me.I58 = New System.Windows.Forms.CheckBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.I57 = New System.Windows.Forms.TextBox()
        Me.I56 = New System.Windows.Forms.CheckBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.I55 = New System.Windows.Forms.CheckBox()
        Me.I54 = New System.Windows.Forms.CheckBox()
        Me.I53 = New System.Windows.Forms.CheckBox()
        Me.I52 = New System.Windows.Forms.CheckBox()
        Me.I51 = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.I70 = New System.Windows.Forms.MaskedTextBox()
        Me.I69 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.I68 = New System.Windows.Forms.MaskedTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.I67 = New System.Windows.Forms.RadioButton()
        Me.I66 = New System.Windows.Forms.RadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(13, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(565, 367)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.I10)
        Me.TabPage1.Controls.Add(Me.I9)
        Me.TabPage1.Controls.Add(Me.I8)
        Me.TabPage1.Controls.Add(Me.I7)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.I4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.I11)
        Me.TabPage1.Controls.Add(Me.I6)
        Me.TabPage1.Controls.Add(Me.I5)
        Me.TabPage1.Controls.Add(Me.I3)
        Me.TabPage1.Controls.Add(Me.I2)
        Me.TabPage1.Controls.Add(Me.I1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(557, 341)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Identitas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'I10
        '
        Me.I10.AutoSize = True
        Me.I10.Location = New System.Drawing.Point(326, 111)
        Me.I10.Name = "I10"
        Me.I10.Size = New System.Drawing.Size(41, 17)
        Me.I10.TabIndex = 9
        Me.I10.TabStop = True
        Me.I10.Text = "MT"
        Me.I10.UseVisualStyleBackColor = True
        '
        'I9
        '
        Me.I9.AutoSize = True
        Me.I9.Location = New System.Drawing.Point(279, 111)
        Me.I9.Name = "I9"
        Me.I9.Size = New System.Drawing.Size(40, 17)
        Me.I9.TabIndex = 8
        Me.I9.TabStop = True
        Me.I9.Text = "PH"
        Me.I9.UseVisualStyleBackColor = True
        '
        'I8
        '
        Me.I8.AutoSize = True
        Me.I8.Location = New System.Drawing.Point(232, 111)
        Me.I8.Name = "I8"
        Me.I8.Size = New System.Drawing.Size(40, 17)
        Me.I8.TabIndex = 7
        Me.I8.TabStop = True
        Me.I8.Text = "HB"
        Me.I8.UseVisualStyleBackColor = True
        '
        'I7
        '
        Me.I7.AutoSize = True
        Me.I7.Location = New System.Drawing.Point(187, 111)
        Me.I7.Name = "I7"
        Me.I7.Size = New System.Drawing.Size(39, 17)
        Me.I7.TabIndex = 6
        Me.I7.TabStop = True
        Me.I7.Text = "KK"
        Me.I7.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 325)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(457, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "menggunakan Formulir Perubahan Data Wajib Pajak dan dilengkapi dokumen yang disya" & _
            "ratkan"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 312)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(532, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Permohonan perubahan data disampaikan terpisah dari pelaporan SPT Tahunan PPh Ora" & _
            "ng Pribadi ini, dengan"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "NPWP Isteri/Suami"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Suami-Isteri"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Status Kewajiban Perpajakan"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "No. Telepon / Faksimili"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(354, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "/"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(457, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "/"
        '
        'I4
        '
        Me.I4.BackColor = System.Drawing.SystemColors.Window
        Me.I4.Location = New System.Drawing.Point(475, 58)
        Me.I4.Name = "I4"
        Me.I4.Size = New System.Drawing.Size(76, 20)
        Me.I4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Jenis Usaha / Pekerjaan Bebas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Nama Wajib Pajak"
        '
        'I11
        '
        Me.I11.BackColor = System.Drawing.SystemColors.Window
        Me.I11.Location = New System.Drawing.Point(187, 142)
        Me.I11.Mask = "00.000.000.0-000.000"
        Me.I11.Name = "I11"
        Me.I11.Size = New System.Drawing.Size(124, 20)
        Me.I11.TabIndex = 10
        '
        'I6
        '
        Me.I6.BackColor = System.Drawing.SystemColors.Window
        Me.I6.Location = New System.Drawing.Point(372, 84)
        Me.I6.Name = "I6"
        Me.I6.Size = New System.Drawing.Size(161, 20)
        Me.I6.TabIndex = 5
        '
        'I5
        '
        Me.I5.BackColor = System.Drawing.SystemColors.Window
        Me.I5.Location = New System.Drawing.Point(187, 84)
        Me.I5.Name = "I5"
        Me.I5.Size = New System.Drawing.Size(161, 20)
        Me.I5.TabIndex = 4
        '
        'I3
        '
        Me.I3.BackColor = System.Drawing.SystemColors.Window
        Me.I3.Location = New System.Drawing.Point(187, 58)
        Me.I3.Name = "I3"
        Me.I3.Size = New System.Drawing.Size(264, 20)
        Me.I3.TabIndex = 2
        '
        'I2
        '
        Me.I2.BackColor = System.Drawing.Color.Yellow
        Me.I2.Location = New System.Drawing.Point(187, 32)
        Me.I2.Name = "I2"
        Me.I2.ReadOnly = True
        Me.I2.Size = New System.Drawing.Size(364, 20)
        Me.I2.TabIndex = 1
        '
        'I1
        '
        Me.I1.BackColor = System.Drawing.Color.Yellow
        Me.I1.Location = New System.Drawing.Point(187, 6)
        Me.I1.Mask = "00.000.000.0-000.000"
        Me.I1.Name = "I1"
        Me.I1.ReadOnly = True
        Me.I1.Size = New System.Drawing.Size(124, 20)
        Me.I1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NPWP"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(557, 341)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Bagian A"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.I15, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.I17, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.I18, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.I16, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.I14, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.I13, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.I12, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 1, 6)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(544, 196)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'I15
        '
        Me.I15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I15.Location = New System.Drawing.Point(421, 85)
        Me.I15.Name = "I15"
        Me.I15.Size = New System.Drawing.Size(119, 20)
        Me.I15.TabIndex = 3
        Me.I15.Text = "0"
        Me.I15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I17
        '
        Me.I17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I17.Location = New System.Drawing.Point(421, 139)
        Me.I17.Name = "I17"
        Me.I17.Size = New System.Drawing.Size(119, 20)
        Me.I17.TabIndex = 5
        Me.I17.Text = "0"
        Me.I17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I18
        '
        Me.I18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I18.BackColor = System.Drawing.Color.Yellow
        Me.I18.Location = New System.Drawing.Point(421, 166)
        Me.I18.Name = "I18"
        Me.I18.ReadOnly = True
        Me.I18.Size = New System.Drawing.Size(119, 20)
        Me.I18.TabIndex = 6
        Me.I18.Text = "0"
        Me.I18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I16
        '
        Me.I16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I16.BackColor = System.Drawing.Color.Yellow
        Me.I16.Location = New System.Drawing.Point(421, 112)
        Me.I16.Name = "I16"
        Me.I16.ReadOnly = True
        Me.I16.Size = New System.Drawing.Size(119, 20)
        Me.I16.TabIndex = 4
        Me.I16.Text = "0"
        Me.I16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I14
        '
        Me.I14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I14.BackColor = System.Drawing.Color.Yellow
        Me.I14.Location = New System.Drawing.Point(421, 58)
        Me.I14.Name = "I14"
        Me.I14.ReadOnly = True
        Me.I14.Size = New System.Drawing.Size(119, 20)
        Me.I14.TabIndex = 2
        Me.I14.Text = "0"
        Me.I14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I13
        '
        Me.I13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I13.BackColor = System.Drawing.Color.Yellow
        Me.I13.Location = New System.Drawing.Point(421, 31)
        Me.I13.Name = "I13"
        Me.I13.ReadOnly = True
        Me.I13.Size = New System.Drawing.Size(119, 20)
        Me.I13.TabIndex = 1
        Me.I13.Text = "0"
        Me.I13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "1."
        '
        'I12
        '
        Me.I12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I12.BackColor = System.Drawing.Color.Yellow
        Me.I12.Location = New System.Drawing.Point(421, 4)
        Me.I12.Name = "I12"
        Me.I12.ReadOnly = True
        Me.I12.Size = New System.Drawing.Size(119, 20)
        Me.I12.TabIndex = 0
        Me.I12.Text = "0"
        Me.I12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "2."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "3."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "4."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "5."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "6."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 163)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "7."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(42, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(345, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Penghasilan Neto Dalam Negeri Dari Usaha dan/atau Pekerjaan Bebas"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(42, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(314, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Penghasilan Neto Dalam Negeri Sehubungan Dengan Pekerjaan"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(42, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(198, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Penghasilan Neto Dalam Negeri Lainnya"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(42, 82)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(149, 13)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Penghasilan Neto Luar Negeri"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(42, 109)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(196, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Jumlah Penghasilan Neto (1 + 2 + 3 + 4)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(42, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(257, 13)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Zakat / Sumbangan Keagamaan yang Bersifat Wajib"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(42, 163)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(329, 26)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Jumlah Penghasilan Neto Setelah Pengurangan Zakat/Sumbangan Keagamaan yang Bersif" & _
            "at Wajib (5 - 6)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Penghasilan Neto"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(557, 341)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Bagian B"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.I19, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.I20, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.I27, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.I28, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel17, 2, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.01001!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(544, 168)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "8."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 29)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "9."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "10."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 139)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "11."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(42, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(109, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Kompensasi Kerugian"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(42, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(229, 26)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Jumlah Penghasilan Neto Setelah Kompensasi Kerugian (7 - 8)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(42, 57)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(153, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Penghasilan Tidak Kena Pajak"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(42, 139)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(159, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Penghasilan Kena Pajak (9 - 10)"
        '
        'I19
        '
        Me.I19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I19.Location = New System.Drawing.Point(420, 4)
        Me.I19.Name = "I19"
        Me.I19.Size = New System.Drawing.Size(120, 20)
        Me.I19.TabIndex = 0
        Me.I19.Text = "0"
        Me.I19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I20
        '
        Me.I20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I20.BackColor = System.Drawing.Color.Yellow
        Me.I20.Location = New System.Drawing.Point(420, 32)
        Me.I20.Name = "I20"
        Me.I20.ReadOnly = True
        Me.I20.Size = New System.Drawing.Size(120, 20)
        Me.I20.TabIndex = 1
        Me.I20.Text = "0"
        Me.I20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I27
        '
        Me.I27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I27.BackColor = System.Drawing.Color.Yellow
        Me.I27.Location = New System.Drawing.Point(420, 60)
        Me.I27.Name = "I27"
        Me.I27.ReadOnly = True
        Me.I27.Size = New System.Drawing.Size(120, 20)
        Me.I27.TabIndex = 2
        Me.I27.Text = "0"
        Me.I27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I28
        '
        Me.I28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I28.BackColor = System.Drawing.Color.Yellow
        Me.I28.Location = New System.Drawing.Point(420, 142)
        Me.I28.Name = "I28"
        Me.I28.ReadOnly = True
        Me.I28.Size = New System.Drawing.Size(120, 20)
        Me.I28.TabIndex = 3
        Me.I28.Text = "0"
        Me.I28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.I26, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.I24, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.I22, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.I21, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.I23, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.I25, 0, 2)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(312, 60)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 3
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(101, 75)
        Me.TableLayoutPanel17.TabIndex = 11
        '
        'I26
        '
        Me.I26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I26.Location = New System.Drawing.Point(73, 53)
        Me.I26.MaxLength = 1
        Me.I26.Name = "I26"
        Me.I26.Size = New System.Drawing.Size(25, 20)
        Me.I26.TabIndex = 5
        Me.I26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'I24
        '
        Me.I24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I24.Location = New System.Drawing.Point(73, 28)
        Me.I24.MaxLength = 1
        Me.I24.Name = "I24"
        Me.I24.Size = New System.Drawing.Size(25, 20)
        Me.I24.TabIndex = 3
        Me.I24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'I22
        '
        Me.I22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I22.Location = New System.Drawing.Point(73, 3)
        Me.I22.MaxLength = 1
        Me.I22.Name = "I22"
        Me.I22.Size = New System.Drawing.Size(25, 20)
        Me.I22.TabIndex = 1
        Me.I22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'I21
        '
        Me.I21.AutoSize = True
        Me.I21.Location = New System.Drawing.Point(3, 3)
        Me.I21.Name = "I21"
        Me.I21.Size = New System.Drawing.Size(39, 17)
        Me.I21.TabIndex = 0
        Me.I21.TabStop = True
        Me.I21.Text = "TK"
        Me.I21.UseVisualStyleBackColor = True
        '
        'I23
        '
        Me.I23.AutoSize = True
        Me.I23.Location = New System.Drawing.Point(3, 28)
        Me.I23.Name = "I23"
        Me.I23.Size = New System.Drawing.Size(32, 17)
        Me.I23.TabIndex = 2
        Me.I23.TabStop = True
        Me.I23.Text = "K"
        Me.I23.UseVisualStyleBackColor = True
        '
        'I25
        '
        Me.I25.AutoSize = True
        Me.I25.Location = New System.Drawing.Point(3, 53)
        Me.I25.Name = "I25"
        Me.I25.Size = New System.Drawing.Size(40, 17)
        Me.I25.TabIndex = 4
        Me.I25.TabStop = True
        Me.I25.Text = "K/I"
        Me.I25.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(123, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Penghasilan Kena Pajak"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(557, 341)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Bagian C"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel18, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.I30, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.I31, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.I29, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label39, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label42, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label43, 1, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(544, 109)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.ChFgPph, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.Label72, 0, 0)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(42, 4)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(322, 45)
        Me.TableLayoutPanel18.TabIndex = 9
        '
        'ChFgPph
        '
        Me.ChFgPph.AutoSize = True
        Me.ChFgPph.Location = New System.Drawing.Point(3, 25)
        Me.ChFgPph.Name = "ChFgPph"
        Me.ChFgPph.Size = New System.Drawing.Size(190, 17)
        Me.ChFgPph.TabIndex = 4
        Me.ChFgPph.Text = "Menggunakan Perhitungan Sendiri"
        Me.ChFgPph.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(3, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(246, 13)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "PPh Terutang (Tarif Pasal 17 UU PPh x Angka 11)"
        '
        'I30
        '
        Me.I30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I30.Location = New System.Drawing.Point(421, 56)
        Me.I30.Name = "I30"
        Me.I30.Size = New System.Drawing.Size(119, 20)
        Me.I30.TabIndex = 1
        Me.I30.Text = "0"
        Me.I30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I31
        '
        Me.I31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I31.BackColor = System.Drawing.Color.Yellow
        Me.I31.Location = New System.Drawing.Point(421, 83)
        Me.I31.Name = "I31"
        Me.I31.ReadOnly = True
        Me.I31.Size = New System.Drawing.Size(119, 20)
        Me.I31.TabIndex = 2
        Me.I31.Text = "0"
        Me.I31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I29
        '
        Me.I29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I29.BackColor = System.Drawing.Color.Yellow
        Me.I29.Location = New System.Drawing.Point(421, 4)
        Me.I29.Name = "I29"
        Me.I29.ReadOnly = True
        Me.I29.Size = New System.Drawing.Size(119, 20)
        Me.I29.TabIndex = 0
        Me.I29.Text = "0"
        Me.I29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 1)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "12."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 13)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "13."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 80)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "14."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(42, 53)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(300, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "Pengembalian / Pengurangan PPh 24 yang Telah Dikreditkan"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(154, 13)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "Jumlah PPh Terutang (12 + 13)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "PPh Terutang"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(557, 341)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Bagian D"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.I32, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label53, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label54, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label55, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label56, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label57, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label58, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.I38, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.I35, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel7, 1, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33667!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33667!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66333!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(545, 168)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'I32
        '
        Me.I32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I32.BackColor = System.Drawing.Color.Yellow
        Me.I32.Location = New System.Drawing.Point(421, 4)
        Me.I32.Name = "I32"
        Me.I32.ReadOnly = True
        Me.I32.Size = New System.Drawing.Size(120, 20)
        Me.I32.TabIndex = 0
        Me.I32.Text = "0"
        Me.I32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(4, 1)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(22, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "15."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(4, 29)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 13)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "16."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(4, 84)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(22, 13)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "17."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(4, 139)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 13)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "18."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(42, 1)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(333, 26)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "PPh yang Dipotong / Dipungut Oleh Pihak Lain, PPh yang Dibayar / Dipotong Di Luar" & _
            " Negeri dan PPh Ditanggung Pemerintah"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(42, 139)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(157, 13)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "Jumlah Kredit Pajak (17a + 17b)"
        '
        'I38
        '
        Me.I38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I38.BackColor = System.Drawing.Color.Yellow
        Me.I38.Location = New System.Drawing.Point(421, 142)
        Me.I38.Name = "I38"
        Me.I38.ReadOnly = True
        Me.I38.Size = New System.Drawing.Size(120, 20)
        Me.I38.TabIndex = 2
        Me.I38.Text = "0"
        Me.I38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I35
        '
        Me.I35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I35.BackColor = System.Drawing.Color.Yellow
        Me.I35.Location = New System.Drawing.Point(421, 32)
        Me.I35.Name = "I35"
        Me.I35.ReadOnly = True
        Me.I35.Size = New System.Drawing.Size(120, 20)
        Me.I35.TabIndex = 1
        Me.I35.Text = "0"
        Me.I35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.I37, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.I36, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(421, 87)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(120, 48)
        Me.TableLayoutPanel5.TabIndex = 20
        '
        'I37
        '
        Me.I37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I37.Location = New System.Drawing.Point(3, 27)
        Me.I37.Name = "I37"
        Me.I37.Size = New System.Drawing.Size(114, 20)
        Me.I37.TabIndex = 1
        Me.I37.Text = "0"
        Me.I37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I36
        '
        Me.I36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I36.Location = New System.Drawing.Point(3, 3)
        Me.I36.Name = "I36"
        Me.I36.Size = New System.Drawing.Size(114, 20)
        Me.I36.TabIndex = 0
        Me.I36.Text = "0"
        Me.I36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label59, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label60, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label61, 1, 1)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(42, 87)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(372, 48)
        Me.TableLayoutPanel6.TabIndex = 21
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(3, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(127, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "PPh yang Dibayar Sendiri"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(189, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 13)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "a. PPh Pasal 25 Bulanan"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(189, 24)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(107, 13)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "b. STP PPh Pasal 25"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.I33, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.I34, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(42, 32)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(372, 48)
        Me.TableLayoutPanel7.TabIndex = 22
        '
        'I33
        '
        Me.I33.AutoSize = True
        Me.I33.Enabled = False
        Me.I33.Location = New System.Drawing.Point(3, 3)
        Me.I33.Name = "I33"
        Me.I33.Size = New System.Drawing.Size(188, 17)
        Me.I33.TabIndex = 0
        Me.I33.TabStop = True
        Me.I33.Text = "a. PPh yang Harus Dibayar Sendiri"
        Me.I33.UseVisualStyleBackColor = True
        '
        'I34
        '
        Me.I34.AutoSize = True
        Me.I34.Enabled = False
        Me.I34.Location = New System.Drawing.Point(3, 27)
        Me.I34.Name = "I34"
        Me.I34.Size = New System.Drawing.Size(212, 17)
        Me.I34.TabIndex = 1
        Me.I34.TabStop = True
        Me.I34.Text = "b. PPh yang Lebih Dipotong / Dipungut"
        Me.I34.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Kredit Pajak"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel10)
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(557, 341)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Bagian E"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel10.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label63, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel11, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(6, 74)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(545, 100)
        Me.TableLayoutPanel10.TabIndex = 6
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(4, 1)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(22, 13)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "20."
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label65, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 1, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(42, 4)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(499, 92)
        Me.TableLayoutPanel11.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(3, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(185, 26)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Permohonan : PPh Lebih Bayar pada 19.b mohon"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.I43, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.I44, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.I45, 0, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.I46, 0, 3)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(202, 3)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 4
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(294, 86)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'I43
        '
        Me.I43.AutoSize = True
        Me.I43.Location = New System.Drawing.Point(3, 3)
        Me.I43.Name = "I43"
        Me.I43.Size = New System.Drawing.Size(100, 15)
        Me.I43.TabIndex = 0
        Me.I43.TabStop = True
        Me.I43.Text = "a. Direstitusikan"
        Me.I43.UseVisualStyleBackColor = True
        '
        'I44
        '
        Me.I44.AutoSize = True
        Me.I44.Enabled = False
        Me.I44.Location = New System.Drawing.Point(3, 24)
        Me.I44.Name = "I44"
        Me.I44.Size = New System.Drawing.Size(212, 15)
        Me.I44.TabIndex = 1
        Me.I44.TabStop = True
        Me.I44.Text = "b. Diperhitungkan Dengan Utang Pajak"
        Me.I44.UseVisualStyleBackColor = True
        '
        'I45
        '
        Me.I45.AutoSize = True
        Me.I45.Location = New System.Drawing.Point(3, 45)
        Me.I45.Name = "I45"
        Me.I45.Size = New System.Drawing.Size(238, 15)
        Me.I45.TabIndex = 2
        Me.I45.TabStop = True
        Me.I45.Text = "c. Dikembalikan Dengan SKPPKP Pasal 17C"
        Me.I45.UseVisualStyleBackColor = True
        '
        'I46
        '
        Me.I46.AutoSize = True
        Me.I46.Location = New System.Drawing.Point(3, 66)
        Me.I46.Name = "I46"
        Me.I46.Size = New System.Drawing.Size(239, 17)
        Me.I46.TabIndex = 3
        Me.I46.TabStop = True
        Me.I46.Text = "d. Dikembalikan Dengan SKPPKP Pasal 17D"
        Me.I46.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.I42, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label62, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 1, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(545, 56)
        Me.TableLayoutPanel8.TabIndex = 5
        '
        'I42
        '
        Me.I42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I42.BackColor = System.Drawing.Color.Yellow
        Me.I42.Location = New System.Drawing.Point(421, 4)
        Me.I42.Name = "I42"
        Me.I42.ReadOnly = True
        Me.I42.Size = New System.Drawing.Size(120, 20)
        Me.I42.TabIndex = 0
        Me.I42.Text = "0"
        Me.I42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(4, 1)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "19."
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.I41, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label64, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.I39, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.I40, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(42, 4)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(372, 48)
        Me.TableLayoutPanel9.TabIndex = 18
        '
        'I41
        '
        Me.I41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I41.BackColor = System.Drawing.Color.Yellow
        Me.I41.Location = New System.Drawing.Point(299, 3)
        Me.I41.Mask = "00/00/0000"
        Me.I41.Name = "I41"
        Me.I41.ReadOnly = True
        Me.I41.Size = New System.Drawing.Size(70, 20)
        Me.I41.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(244, 0)
        Me.Label64.Name = "Label64"
        Me.TableLayoutPanel9.SetRowSpan(Me.Label64, 2)
        Me.Label64.Size = New System.Drawing.Size(36, 26)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Tgl Lunas"
        '
        'I39
        '
        Me.I39.AutoSize = True
        Me.I39.Enabled = False
        Me.I39.Location = New System.Drawing.Point(3, 3)
        Me.I39.Name = "I39"
        Me.I39.Size = New System.Drawing.Size(232, 17)
        Me.I39.TabIndex = 0
        Me.I39.TabStop = True
        Me.I39.Text = "a. PPh yang Kurang Dibayar (PPh Pasal 29)"
        Me.I39.UseVisualStyleBackColor = True
        '
        'I40
        '
        Me.I40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I40.AutoSize = True
        Me.I40.Enabled = False
        Me.I40.Location = New System.Drawing.Point(3, 27)
        Me.I40.Name = "I40"
        Me.I40.Size = New System.Drawing.Size(235, 17)
        Me.I40.TabIndex = 1
        Me.I40.TabStop = True
        Me.I40.Text = "b. PPh yang Lebih Dibayar (PPh Pasal 28 A)"
        Me.I40.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(131, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "PPh Kurang / Lebih Bayar"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel14)
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel13)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(557, 341)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Bagian F"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel14.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.TableLayoutPanel15, 1, 0)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(7, 47)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(544, 84)
        Me.TableLayoutPanel14.TabIndex = 6
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label68, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel16, 1, 0)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(42, 4)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(498, 76)
        Me.TableLayoutPanel15.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(3, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(115, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Dihitung Berdasarkan :"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.I48, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.I49, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.I50, 0, 2)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(202, 3)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 3
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(293, 70)
        Me.TableLayoutPanel16.TabIndex = 1
        '
        'I48
        '
        Me.I48.AutoSize = True
        Me.I48.Location = New System.Drawing.Point(3, 3)
        Me.I48.Name = "I48"
        Me.I48.Size = New System.Drawing.Size(181, 17)
        Me.I48.TabIndex = 0
        Me.I48.TabStop = True
        Me.I48.Text = "a. 1/12 x Jumlah Pada Angka 13"
        Me.I48.UseVisualStyleBackColor = True
        '
        'I49
        '
        Me.I49.AutoSize = True
        Me.I49.Location = New System.Drawing.Point(3, 26)
        Me.I49.Name = "I49"
        Me.I49.Size = New System.Drawing.Size(287, 17)
        Me.I49.TabIndex = 1
        Me.I49.TabStop = True
        Me.I49.Text = "b. Perhitungan Wajib Pajak Orang Pribadi Pengusaha Tertentu"
        Me.I49.UseVisualStyleBackColor = True
        '
        'I50
        '
        Me.I50.AutoSize = True
        Me.I50.Location = New System.Drawing.Point(3, 49)
        Me.I50.Name = "I50"
        Me.I50.Size = New System.Drawing.Size(222, 17)
        Me.I50.TabIndex = 2
        Me.I50.TabStop = True
        Me.I50.Text = "c. Perhitungan Dalam Lampiran Tersendiri"
        Me.I50.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel13.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.I47, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label66, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label67, 1, 0)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(544, 28)
        Me.TableLayoutPanel13.TabIndex = 5
        '
        'I47
        '
        Me.I47.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I47.BackColor = System.Drawing.Color.Yellow
        Me.I47.Location = New System.Drawing.Point(421, 4)
        Me.I47.Name = "I47"
        Me.I47.ReadOnly = True
        Me.I47.Size = New System.Drawing.Size(119, 20)
        Me.I47.TabIndex = 0
        Me.I47.Text = "0"
        Me.I47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(4, 1)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(22, 13)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "21."
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(42, 1)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(320, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Angsuran PPh Pasal 25 Tahun Pajak Berikutnya Dihitung Sebesar"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(236, 13)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "Angsuran PPh Pasal 25 Tahun Pajak Berikutnya"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.I65)
        Me.TabPage8.Controls.Add(Me.I64)
        Me.TabPage8.Controls.Add(Me.Label71)
        Me.TabPage8.Controls.Add(Me.I63)
        Me.TabPage8.Controls.Add(Me.I62)
        Me.TabPage8.Controls.Add(Me.I60)
        Me.TabPage8.Controls.Add(Me.I61)
        Me.TabPage8.Controls.Add(Me.I59)
        Me.TabPage8.Controls.Add(Me.I58)
        Me.TabPage8.Controls.Add(Me.Label70)
        Me.TabPage8.Controls.Add(Me.I57)
        Me.TabPage8.Controls.Add(Me.I56)
        Me.TabPage8.Controls.Add(Me.Label69)
        Me.TabPage8.Controls.Add(Me.I55)
        Me.TabPage8.Controls.Add(Me.I54)
        Me.TabPage8.Controls.Add(Me.I53)
        Me.TabPage8.Controls.Add(Me.I52)
        Me.TabPage8.Controls.Add(Me.I51)
        Me.TabPage8.Controls.Add(Me.Label46)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(557, 341)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Bagian G"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'I65
        '
        Me.I65.Location = New System.Drawing.Point(40, 310)
        Me.I65.Name = "I65"
        Me.I65.Size = New System.Drawing.Size(511, 20)
        Me.I65.TabIndex = 14
        '
        'I64
        '
        Me.I64.AutoSize = True
        Me.I64.Location = New System.Drawing.Point(9, 313)
        Me.I64.Name = "I64"
        Me.I64.Size = New System.Drawing.Size(31, 17)
        Me.I64.TabIndex = 13
        Me.I64.Text = "l."
        Me.I64.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(36, 294)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(117, 13)
        Me.Label71.TabIndex = 20
        Me.Label71.Text = "dan Per Tempat Usaha"
        '
        'I63
        '
        Me.I63.AutoSize = True
        Me.I63.Location = New System.Drawing.Point(9, 270)
        Me.I63.Name = "I63"
        Me.I63.Size = New System.Drawing.Size(554, 17)
        Me.I63.TabIndex = 12
        Me.I63.Text = "k. Daftar Jumlah Penghasilan Bruto dan Pembayaran PPh Final Berdasarkan PP46 Tah" & _
            "un 2013 Per Masa Pajak"
        Me.I63.UseVisualStyleBackColor = True
        '
        'I62
        '
        Me.I62.AutoSize = True
        Me.I62.Location = New System.Drawing.Point(9, 246)
        Me.I62.Name = "I62"
        Me.I62.Size = New System.Drawing.Size(553, 17)
        Me.I62.TabIndex = 11
        Me.I62.Text = "j. Daftar Jumlah Penghasilan dan Pembayaran PPh Pasal 25 (Khusus Untuk Orang Prib" & _
            "adi Pengusaha Tertentu)"
        Me.I62.UseVisualStyleBackColor = True
        '
        'I60
        '
        Me.I60.Location = New System.Drawing.Point(40, 197)
        Me.I60.Name = "I60"
        Me.I60.Size = New System.Drawing.Size(511, 20)
        Me.I60.TabIndex = 9
        '
        'I61
        '
        Me.I61.AutoSize = True
        Me.I61.Location = New System.Drawing.Point(9, 223)
        Me.I61.Name = "I61"
        Me.I61.Size = New System.Drawing.Size(436, 17)
        Me.I61.TabIndex = 10
        Me.I61.Text = "i. Perhitungan PPh Terutang Bagi Wajib Pajak Dengan Status Perpajakan PH atau MT"
        Me.I61.UseVisualStyleBackColor = True
        '
        'I59
        '
        Me.I59.AutoSize = True
        Me.I59.Location = New System.Drawing.Point(9, 199)
        Me.I59.Name = "I59"
        Me.I59.Size = New System.Drawing.Size(35, 17)
        Me.I59.TabIndex = 8
        Me.I59.Text = "h."
        Me.I59.UseVisualStyleBackColor = True
        '
        'I58
        '
        Me.I58.AutoSize = True
        Me.I58.Location = New System.Drawing.Point(9, 175)
        Me.I58.Name = "I58"
        Me.I58.Size = New System.Drawing.Size(327, 17)
        Me.I58.TabIndex = 7
        Me.I58.Text = "g. Perhitungan Angsuran PPh Pasal 25 Tahun Pajak Berikutnya"
        Me.I58.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(285, 152)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(42, 13)
        Me.Label70.TabIndex = 13
        Me.Label70.Text = "Lembar"
        '
        'I57
        '
        Me.I57.Location = New System.Drawing.Point(257, 149)
        Me.I57.Name = "I57"
        Me.I57.Size = New System.Drawing.Size(25, 20)
        Me.I57.TabIndex = 6
        '
        'I56
        '
        Me.I56.AutoSize = True
        Me.I56.Location = New System.Drawing.Point(9, 151)
        Me.I56.Name = "I56"
        Me.I56.Size = New System.Drawing.Size(248, 17)
        Me.I56.TabIndex = 5
        Me.I56.Text = "f. Fotokopi Formulir 1721-A1 dan/atau 1721-A2"
        Me.I56.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(37, 135)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 13)
        Me.Label69.TabIndex = 10
        Me.Label69.Text = "Luar Negeri"
        '
        'I55
        '
        Me.I55.AutoSize = True
        Me.I55.Location = New System.Drawing.Point(9, 115)
        Me.I55.Name = "I55"
        Me.I55.Size = New System.Drawing.Size(533, 17)
        Me.I55.TabIndex = 4
        Me.I55.Text = "e. Bukti Pemotongan/Pemungutan Oleh Pihak Lain/Ditanggung Pemerintah dan yang Dib" & _
            "iayar/Dipotong Di"
        Me.I55.UseVisualStyleBackColor = True
        '
        'I54
        '
        Me.I54.AutoSize = True
        Me.I54.Location = New System.Drawing.Point(9, 91)
        Me.I54.Name = "I54"
        Me.I54.Size = New System.Drawing.Size(230, 17)
        Me.I54.TabIndex = 3
        Me.I54.Text = "d. Perhitungan Kompensasi Kerugian Fiskal"
        Me.I54.UseVisualStyleBackColor = True
        '
        'I53
        '
        Me.I53.AutoSize = True
        Me.I53.Location = New System.Drawing.Point(9, 67)
        Me.I53.Name = "I53"
        Me.I53.Size = New System.Drawing.Size(542, 17)
        Me.I53.TabIndex = 2
        Me.I53.Text = "c. Neraca dan Lap. Laba Rugi / Rekapitulasi Bulanan Peredaran Bruto dan/atau Peng" & _
            "hasilan Lain dan Biaya"
        Me.I53.UseVisualStyleBackColor = True
        '
        'I52
        '
        Me.I52.AutoSize = True
        Me.I52.Location = New System.Drawing.Point(9, 43)
        Me.I52.Name = "I52"
        Me.I52.Size = New System.Drawing.Size(188, 17)
        Me.I52.TabIndex = 1
        Me.I52.Text = "b. SSP Lembar ke-3 PPh Pasal 29"
        Me.I52.UseVisualStyleBackColor = True
        '
        'I51
        '
        Me.I51.AutoSize = True
        Me.I51.Location = New System.Drawing.Point(9, 19)
        Me.I51.Name = "I51"
        Me.I51.Size = New System.Drawing.Size(220, 17)
        Me.I51.TabIndex = 0
        Me.I51.Text = "a. Surat Kuasa Khusus (Bila Dikuasakan)"
        Me.I51.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Lampiran"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label52)
        Me.TabPage9.Controls.Add(Me.I70)
        Me.TabPage9.Controls.Add(Me.I69)
        Me.TabPage9.Controls.Add(Me.Label51)
        Me.TabPage9.Controls.Add(Me.I68)
        Me.TabPage9.Controls.Add(Me.Label50)
        Me.TabPage9.Controls.Add(Me.I67)
        Me.TabPage9.Controls.Add(Me.I66)
        Me.TabPage9.Controls.Add(Me.Label49)
        Me.TabPage9.Controls.Add(Me.Label48)
        Me.TabPage9.Controls.Add(Me.Label47)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(557, 341)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Kuasa"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(7, 129)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "NPWP"
        '
        'I70
        '
        Me.I70.Location = New System.Drawing.Point(128, 126)
        Me.I70.Mask = "00.000.000.0-000.000"
        Me.I70.Name = "I70"
        Me.I70.Size = New System.Drawing.Size(124, 20)
        Me.I70.TabIndex = 4
        '
        'I69
        '
        Me.I69.Location = New System.Drawing.Point(128, 100)
        Me.I69.Name = "I69"
        Me.I69.Size = New System.Drawing.Size(313, 20)
        Me.I69.TabIndex = 3
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(7, 103)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 13)
        Me.Label51.TabIndex = 11
        Me.Label51.Text = "Nama Lengkap"
        '
        'I68
        '
        Me.I68.Location = New System.Drawing.Point(128, 73)
        Me.I68.Mask = "00/00/0000"
        Me.I68.Name = "I68"
        Me.I68.Size = New System.Drawing.Size(70, 20)
        Me.I68.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 76)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 13)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "Tanggal"
        '
        'I67
        '
        Me.I67.AutoSize = True
        Me.I67.Location = New System.Drawing.Point(98, 46)
        Me.I67.Name = "I67"
        Me.I67.Size = New System.Drawing.Size(55, 17)
        Me.I67.TabIndex = 1
        Me.I67.Text = "Kuasa"
        Me.I67.UseVisualStyleBackColor = True
        '
        'I66
        '
        Me.I66.AutoSize = True
        Me.I66.Checked = True
        Me.I66.Location = New System.Drawing.Point(9, 46)
        Me.I66.Name = "I66"
        Me.I66.Size = New System.Drawing.Size(82, 17)
        Me.I66.TabIndex = 0
        Me.I66.TabStop = True
        Me.I66.Text = "Wajib Pajak"
        Me.I66.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 29)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(259, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "lampiran-lampirannya adalah benar, lengkap dan jelas"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(526, 13)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "perundang-undangan yang berlaku, saya menyatakan bahwa apa yang telah saya beritah" & _
            "ukan diatas beserta "
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(502, 13)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Dengan menyadari sepenuhnya akan segala akibatnya termasuk sanksi-sanksi sesuai d" & _
            "engan ketentuan"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(503, 386)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "     Simpan"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Induk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 415)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Induk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "1770 | SPT Tahunan PPh Wajib Pajak Orang Pribadi"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
