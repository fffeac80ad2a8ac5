<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PhMt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PhMt))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.I1 = New System.Windows.Forms.TextBox
        Me.I2 = New System.Windows.Forms.TextBox
        Me.I3 = New System.Windows.Forms.TextBox
        Me.I4 = New System.Windows.Forms.TextBox
        Me.I5 = New System.Windows.Forms.TextBox
        Me.I6 = New System.Windows.Forms.TextBox
        Me.I7 = New System.Windows.Forms.TextBox
        Me.I8 = New System.Windows.Forms.TextBox
        Me.I9 = New System.Windows.Forms.TextBox
        Me.I10 = New System.Windows.Forms.TextBox
        Me.I11 = New System.Windows.Forms.TextBox
        Me.I12 = New System.Windows.Forms.TextBox
        Me.I13 = New System.Windows.Forms.TextBox
        Me.I14 = New System.Windows.Forms.TextBox
        Me.I15 = New System.Windows.Forms.TextBox
        Me.I16 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.I29 = New System.Windows.Forms.TextBox
        Me.I28 = New System.Windows.Forms.TextBox
        Me.I24 = New System.Windows.Forms.TextBox
        Me.I22 = New System.Windows.Forms.TextBox
        Me.I20 = New System.Windows.Forms.TextBox
        Me.I19 = New System.Windows.Forms.TextBox
        Me.I17 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.I26 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel
        Me.Label45 = New System.Windows.Forms.Label
        Me.I18 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.I30 = New System.Windows.Forms.TextBox
        Me.I31 = New System.Windows.Forms.TextBox
        Me.I21 = New System.Windows.Forms.TextBox
        Me.I23 = New System.Windows.Forms.TextBox
        Me.I25 = New System.Windows.Forms.TextBox
        Me.I27 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(514, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Lembar Perhitungan Pajak Penghasilan Terutang Bagi Wajib Pajak Yang Kawin Dengan " & _
            "Status Perpajakan"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(518, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Suami-Isteri Pisah Harta dan Penghasilan (PH) atau Isteri Yang Menghendaki Untuk " & _
            "Menjalankan Kewajiban"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Perpajakannya Sendiri (MT)"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(566, 423)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(558, 400)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Bagian A"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel10)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(558, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Bagian B s.d G"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.5!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel8, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.I16, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.I15, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.I13, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.I12, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.I10, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.I9, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.I8, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.I7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.I6, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.I5, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.I4, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.I3, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.I2, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.I1, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.I11, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.I14, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 1, 8)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(546, 314)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "No."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(42, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Uraian"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(335, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 26)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Penghasilan Neto Suami"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(441, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 26)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Penghasilan Neto Isteri"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "A"
        '
        'I1
        '
        Me.I1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I1.BackColor = System.Drawing.SystemColors.Window
        Me.I1.Location = New System.Drawing.Point(335, 61)
        Me.I1.Name = "I1"
        Me.I1.Size = New System.Drawing.Size(99, 20)
        Me.I1.TabIndex = 0
        Me.I1.Text = "0"
        Me.I1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I2
        '
        Me.I2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I2.Location = New System.Drawing.Point(441, 61)
        Me.I2.Name = "I2"
        Me.I2.Size = New System.Drawing.Size(101, 20)
        Me.I2.TabIndex = 1
        Me.I2.Text = "0"
        Me.I2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I3
        '
        Me.I3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I3.BackColor = System.Drawing.SystemColors.Window
        Me.I3.Location = New System.Drawing.Point(335, 100)
        Me.I3.Name = "I3"
        Me.I3.Size = New System.Drawing.Size(99, 20)
        Me.I3.TabIndex = 2
        Me.I3.Text = "0"
        Me.I3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I4
        '
        Me.I4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I4.Location = New System.Drawing.Point(441, 100)
        Me.I4.Name = "I4"
        Me.I4.Size = New System.Drawing.Size(101, 20)
        Me.I4.TabIndex = 3
        Me.I4.Text = "0"
        Me.I4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I5
        '
        Me.I5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I5.BackColor = System.Drawing.SystemColors.Window
        Me.I5.Location = New System.Drawing.Point(335, 139)
        Me.I5.Name = "I5"
        Me.I5.Size = New System.Drawing.Size(99, 20)
        Me.I5.TabIndex = 4
        Me.I5.Text = "0"
        Me.I5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I6
        '
        Me.I6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I6.Location = New System.Drawing.Point(441, 139)
        Me.I6.Name = "I6"
        Me.I6.Size = New System.Drawing.Size(101, 20)
        Me.I6.TabIndex = 5
        Me.I6.Text = "0"
        Me.I6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I7
        '
        Me.I7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I7.BackColor = System.Drawing.SystemColors.Window
        Me.I7.Location = New System.Drawing.Point(335, 166)
        Me.I7.Name = "I7"
        Me.I7.Size = New System.Drawing.Size(99, 20)
        Me.I7.TabIndex = 6
        Me.I7.Text = "0"
        Me.I7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I8
        '
        Me.I8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I8.Location = New System.Drawing.Point(441, 166)
        Me.I8.Name = "I8"
        Me.I8.Size = New System.Drawing.Size(101, 20)
        Me.I8.TabIndex = 7
        Me.I8.Text = "0"
        Me.I8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I9
        '
        Me.I9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I9.BackColor = System.Drawing.SystemColors.Window
        Me.I9.Location = New System.Drawing.Point(335, 193)
        Me.I9.Name = "I9"
        Me.I9.Size = New System.Drawing.Size(99, 20)
        Me.I9.TabIndex = 8
        Me.I9.Text = "0"
        Me.I9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I10
        '
        Me.I10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I10.Location = New System.Drawing.Point(441, 193)
        Me.I10.Name = "I10"
        Me.I10.Size = New System.Drawing.Size(101, 20)
        Me.I10.TabIndex = 9
        Me.I10.Text = "0"
        Me.I10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I11
        '
        Me.I11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I11.BackColor = System.Drawing.Color.Yellow
        Me.I11.Location = New System.Drawing.Point(335, 232)
        Me.I11.Name = "I11"
        Me.I11.ReadOnly = True
        Me.I11.Size = New System.Drawing.Size(99, 20)
        Me.I11.TabIndex = 12
        Me.I11.Text = "0"
        Me.I11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I12
        '
        Me.I12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I12.BackColor = System.Drawing.Color.Yellow
        Me.I12.Location = New System.Drawing.Point(441, 232)
        Me.I12.Name = "I12"
        Me.I12.ReadOnly = True
        Me.I12.Size = New System.Drawing.Size(101, 20)
        Me.I12.TabIndex = 13
        Me.I12.Text = "0"
        Me.I12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I13
        '
        Me.I13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I13.BackColor = System.Drawing.SystemColors.Window
        Me.I13.Location = New System.Drawing.Point(335, 259)
        Me.I13.Name = "I13"
        Me.I13.Size = New System.Drawing.Size(99, 20)
        Me.I13.TabIndex = 10
        Me.I13.Text = "0"
        Me.I13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I14
        '
        Me.I14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I14.Location = New System.Drawing.Point(441, 259)
        Me.I14.Name = "I14"
        Me.I14.Size = New System.Drawing.Size(101, 20)
        Me.I14.TabIndex = 11
        Me.I14.Text = "0"
        Me.I14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I15
        '
        Me.I15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I15.BackColor = System.Drawing.Color.Yellow
        Me.I15.Location = New System.Drawing.Point(335, 286)
        Me.I15.Name = "I15"
        Me.I15.ReadOnly = True
        Me.I15.Size = New System.Drawing.Size(99, 20)
        Me.I15.TabIndex = 14
        Me.I15.Text = "0"
        Me.I15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I16
        '
        Me.I16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I16.BackColor = System.Drawing.Color.Yellow
        Me.I16.Location = New System.Drawing.Point(441, 286)
        Me.I16.Name = "I16"
        Me.I16.ReadOnly = True
        Me.I16.Size = New System.Drawing.Size(101, 20)
        Me.I16.TabIndex = 15
        Me.I16.Text = "0"
        Me.I16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Penghasilan Neto"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(42, 61)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(31, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 26)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Penghasilan Neto Dalam Negeri Dari Usaha dan/atau Pekerjaan Bebas"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "1."
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(42, 100)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(31, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(225, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Penghasilan Neto Dalam Negeri Sehubungan Dengan Pekerjaan"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "2."
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(42, 139)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(286, 20)
        Me.TableLayoutPanel4.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(31, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Penghasilan Neto Dalam Negeri Lainnya"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "3."
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label16, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(42, 166)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(286, 20)
        Me.TableLayoutPanel5.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(31, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(149, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Penghasilan Neto Luar Negeri"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "4."
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(42, 193)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel6.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(31, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(230, 26)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Zakat / Sumbangan Keagamaan yang Bersifat Wajib"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "5."
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label20, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(42, 232)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(286, 20)
        Me.TableLayoutPanel7.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(31, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Jumlah ( 1 + 2 + 3 + 4 - 5 )"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "6."
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label22, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(42, 259)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(286, 20)
        Me.TableLayoutPanel8.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(31, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(109, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Kompensasi Kerugian"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "7."
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label24, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(42, 286)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(286, 20)
        Me.TableLayoutPanel9.TabIndex = 14
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(31, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(163, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Jumlah Penghasilan Neto ( 6 - 7 )"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "8."
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel10.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.5!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.5!))
        Me.TableLayoutPanel10.Controls.Add(Me.I31, 3, 12)
        Me.TableLayoutPanel10.Controls.Add(Me.I30, 3, 11)
        Me.TableLayoutPanel10.Controls.Add(Me.Label50, 1, 12)
        Me.TableLayoutPanel10.Controls.Add(Me.Label40, 1, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel12, 1, 9)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel13, 1, 7)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel14, 1, 6)
        Me.TableLayoutPanel10.Controls.Add(Me.I28, 2, 9)
        Me.TableLayoutPanel10.Controls.Add(Me.I24, 2, 7)
        Me.TableLayoutPanel10.Controls.Add(Me.I22, 2, 6)
        Me.TableLayoutPanel10.Controls.Add(Me.Label38, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label39, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label41, 3, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label42, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.I26, 2, 8)
        Me.TableLayoutPanel10.Controls.Add(Me.Label43, 1, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel18, 1, 8)
        Me.TableLayoutPanel10.Controls.Add(Me.I17, 3, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Label44, 0, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel17, 2, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.I19, 3, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.Label48, 0, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.Label36, 1, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.I20, 3, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.Label37, 0, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.Label34, 1, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.Label27, 0, 12)
        Me.TableLayoutPanel10.Controls.Add(Me.Label26, 0, 11)
        Me.TableLayoutPanel10.Controls.Add(Me.Label35, 1, 10)
        Me.TableLayoutPanel10.Controls.Add(Me.I29, 3, 10)
        Me.TableLayoutPanel10.Controls.Add(Me.Label49, 1, 11)
        Me.TableLayoutPanel10.Controls.Add(Me.RadioButton1, 2, 11)
        Me.TableLayoutPanel10.Controls.Add(Me.RadioButton2, 2, 12)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 13
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(546, 379)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel12.ColumnCount = 3
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.I27, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label28, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(42, 255)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel12.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(31, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "30% x"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "7."
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.I23, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label30, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(42, 177)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel13.TabIndex = 12
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(31, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "15% x"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "5."
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.I21, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label32, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(42, 137)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(286, 33)
        Me.TableLayoutPanel14.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(31, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "5% x"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "4."
        '
        'I29
        '
        Me.I29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I29.BackColor = System.Drawing.Color.Yellow
        Me.I29.Location = New System.Drawing.Point(441, 294)
        Me.I29.Name = "I29"
        Me.I29.ReadOnly = True
        Me.I29.Size = New System.Drawing.Size(101, 20)
        Me.I29.TabIndex = 5
        Me.I29.Text = "0"
        Me.I29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I28
        '
        Me.I28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I28.BackColor = System.Drawing.Color.Yellow
        Me.I28.Location = New System.Drawing.Point(335, 255)
        Me.I28.Name = "I28"
        Me.I28.ReadOnly = True
        Me.I28.Size = New System.Drawing.Size(99, 20)
        Me.I28.TabIndex = 5
        Me.I28.Text = "0"
        Me.I28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I24
        '
        Me.I24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I24.BackColor = System.Drawing.Color.Yellow
        Me.I24.Location = New System.Drawing.Point(335, 177)
        Me.I24.Name = "I24"
        Me.I24.ReadOnly = True
        Me.I24.Size = New System.Drawing.Size(99, 20)
        Me.I24.TabIndex = 5
        Me.I24.Text = "0"
        Me.I24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I22
        '
        Me.I22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I22.BackColor = System.Drawing.Color.Yellow
        Me.I22.Location = New System.Drawing.Point(335, 137)
        Me.I22.Name = "I22"
        Me.I22.ReadOnly = True
        Me.I22.Size = New System.Drawing.Size(99, 20)
        Me.I22.TabIndex = 5
        Me.I22.Text = "0"
        Me.I22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I20
        '
        Me.I20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I20.BackColor = System.Drawing.Color.Yellow
        Me.I20.Location = New System.Drawing.Point(441, 96)
        Me.I20.Name = "I20"
        Me.I20.ReadOnly = True
        Me.I20.Size = New System.Drawing.Size(101, 20)
        Me.I20.TabIndex = 5
        Me.I20.Text = "0"
        Me.I20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I19
        '
        Me.I19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I19.BackColor = System.Drawing.Color.Yellow
        Me.I19.Location = New System.Drawing.Point(441, 61)
        Me.I19.Name = "I19"
        Me.I19.ReadOnly = True
        Me.I19.Size = New System.Drawing.Size(101, 20)
        Me.I19.TabIndex = 5
        Me.I19.Text = "0"
        Me.I19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I17
        '
        Me.I17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I17.BackColor = System.Drawing.Color.Yellow
        Me.I17.Location = New System.Drawing.Point(441, 34)
        Me.I17.Name = "I17"
        Me.I17.ReadOnly = True
        Me.I17.Size = New System.Drawing.Size(101, 20)
        Me.I17.TabIndex = 5
        Me.I17.Text = "0"
        Me.I17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 1)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "No."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(42, 1)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Uraian"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(441, 1)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(27, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Nilai"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 31)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "B"
        '
        'I26
        '
        Me.I26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I26.BackColor = System.Drawing.Color.Yellow
        Me.I26.Location = New System.Drawing.Point(335, 216)
        Me.I26.Name = "I26"
        Me.I26.ReadOnly = True
        Me.I26.Size = New System.Drawing.Size(99, 20)
        Me.I26.TabIndex = 5
        Me.I26.Text = "0"
        Me.I26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 31)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(257, 26)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Jumlah Penghasilan Neto Suami dan Isteri [ A.8.(3) + A.8.(4) ]"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel18.ColumnCount = 3
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.I25, 2, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label46, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label47, 0, 0)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(42, 216)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(286, 32)
        Me.TableLayoutPanel18.TabIndex = 12
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(31, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(35, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "25% x"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "6."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(42, 58)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(153, 13)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "Penghasilan Tidak Kena Pajak"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 58)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(14, 13)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "C"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.32323!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.67677!))
        Me.TableLayoutPanel17.Controls.Add(Me.I18, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label45, 0, 0)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(335, 61)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(99, 28)
        Me.TableLayoutPanel17.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "K/I"
        '
        'I18
        '
        Me.I18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I18.Location = New System.Drawing.Point(34, 3)
        Me.I18.MaxLength = 1
        Me.I18.Name = "I18"
        Me.I18.Size = New System.Drawing.Size(62, 20)
        Me.I18.TabIndex = 0
        Me.I18.Text = "0"
        Me.I18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(4, 93)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 13)
        Me.Label48.TabIndex = 17
        Me.Label48.Text = "D"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(42, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(161, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Penghasilan Kena Pajak [ B - C ]"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 13)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "E"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(42, 120)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(200, 13)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Pajak Penghasilan Terutang (Gabungan)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 318)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "F"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 345)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "G"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(42, 291)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(236, 13)
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "Jumlah Pajak Penghasilan Terutang (Gabungan)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(42, 318)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(277, 13)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "PPh Terutang yang Ditanggung Suami [ (A.8.(3) / B) x E ]"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(42, 345)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(270, 13)
        Me.Label50.TabIndex = 25
        Me.Label50.Text = "PPh Terutang yang Ditanggung Isteri [ (A.8.(4) / B) x E ]"
        '
        'I30
        '
        Me.I30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I30.BackColor = System.Drawing.Color.Yellow
        Me.I30.Location = New System.Drawing.Point(441, 321)
        Me.I30.Name = "I30"
        Me.I30.ReadOnly = True
        Me.I30.Size = New System.Drawing.Size(101, 20)
        Me.I30.TabIndex = 6
        Me.I30.Text = "0"
        Me.I30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I31
        '
        Me.I31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I31.BackColor = System.Drawing.Color.Yellow
        Me.I31.Location = New System.Drawing.Point(441, 348)
        Me.I31.Name = "I31"
        Me.I31.ReadOnly = True
        Me.I31.Size = New System.Drawing.Size(101, 20)
        Me.I31.TabIndex = 6
        Me.I31.Text = "0"
        Me.I31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I21
        '
        Me.I21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I21.BackColor = System.Drawing.Color.Yellow
        Me.I21.Location = New System.Drawing.Point(73, 3)
        Me.I21.Name = "I21"
        Me.I21.ReadOnly = True
        Me.I21.Size = New System.Drawing.Size(210, 20)
        Me.I21.TabIndex = 26
        Me.I21.Text = "0"
        Me.I21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I23
        '
        Me.I23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I23.BackColor = System.Drawing.Color.Yellow
        Me.I23.Location = New System.Drawing.Point(73, 3)
        Me.I23.Name = "I23"
        Me.I23.ReadOnly = True
        Me.I23.Size = New System.Drawing.Size(210, 20)
        Me.I23.TabIndex = 6
        Me.I23.Text = "0"
        Me.I23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I25
        '
        Me.I25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I25.BackColor = System.Drawing.Color.Yellow
        Me.I25.Location = New System.Drawing.Point(73, 3)
        Me.I25.Name = "I25"
        Me.I25.ReadOnly = True
        Me.I25.Size = New System.Drawing.Size(210, 20)
        Me.I25.TabIndex = 6
        Me.I25.Text = "0"
        Me.I25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I27
        '
        Me.I27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I27.BackColor = System.Drawing.Color.Yellow
        Me.I27.Location = New System.Drawing.Point(73, 3)
        Me.I27.Name = "I27"
        Me.I27.ReadOnly = True
        Me.I27.Size = New System.Drawing.Size(210, 20)
        Me.I27.TabIndex = 6
        Me.I27.Text = "0"
        Me.I27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(503, 480)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "     Simpan"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(335, 321)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton1.TabIndex = 26
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Pdh ke Induk"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(335, 348)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton2.TabIndex = 27
        Me.RadioButton2.Text = "Pdh ke Induk"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'PhMt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 515)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PhMt"
        Me.Text = "Formulir Perhitungan PH - MT"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents I16 As System.Windows.Forms.TextBox
    Friend WithEvents I15 As System.Windows.Forms.TextBox
    Friend WithEvents I13 As System.Windows.Forms.TextBox
    Friend WithEvents I12 As System.Windows.Forms.TextBox
    Friend WithEvents I10 As System.Windows.Forms.TextBox
    Friend WithEvents I9 As System.Windows.Forms.TextBox
    Friend WithEvents I8 As System.Windows.Forms.TextBox
    Friend WithEvents I7 As System.Windows.Forms.TextBox
    Friend WithEvents I6 As System.Windows.Forms.TextBox
    Friend WithEvents I5 As System.Windows.Forms.TextBox
    Friend WithEvents I4 As System.Windows.Forms.TextBox
    Friend WithEvents I3 As System.Windows.Forms.TextBox
    Friend WithEvents I2 As System.Windows.Forms.TextBox
    Friend WithEvents I1 As System.Windows.Forms.TextBox
    Friend WithEvents I11 As System.Windows.Forms.TextBox
    Friend WithEvents I14 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents I29 As System.Windows.Forms.TextBox
    Friend WithEvents I28 As System.Windows.Forms.TextBox
    Friend WithEvents I24 As System.Windows.Forms.TextBox
    Friend WithEvents I22 As System.Windows.Forms.TextBox
    Friend WithEvents I20 As System.Windows.Forms.TextBox
    Friend WithEvents I19 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents I26 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents I17 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents I18 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents I31 As System.Windows.Forms.TextBox
    Friend WithEvents I30 As System.Windows.Forms.TextBox
    Friend WithEvents I27 As System.Windows.Forms.TextBox
    Friend WithEvents I23 As System.Windows.Forms.TextBox
    Friend WithEvents I21 As System.Windows.Forms.TextBox
    Friend WithEvents I25 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

End Class
