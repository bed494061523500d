Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentWegZeitUndRessourcen()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'TabPage4
        '
        Me.TabPage4.Size = New System.Drawing.Size(299, 359)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Truppen versenden"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(6, 316)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(89, 13)
        Me.LinkLabel2.TabIndex = 17
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Keines Markieren"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 298)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(73, 13)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Alle markieren"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(238, 332)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown5.TabIndex = 2
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(9, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(71, 13)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Ihre Truppen:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 20
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column4})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.GridColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridView1.Location = New System.Drawing.Point(6, 28)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(287, 266)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 20
        '
        'Column2
        '
        Me.Column2.HeaderText = "Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "Angriff"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 75
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Column5.HeaderText = "Tragfähigkeit insgesamt"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 125
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Column4.HeaderText = "Geschwindigkeit"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 91
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(148, 334)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(84, 13)
        Me.Label75.TabIndex = 16
        Me.Label75.Text = "Turnierplatzlevel"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label80)
        Me.TabPage5.Controls.Add(Me.NumericUpDown6)
        Me.TabPage5.Controls.Add(Me.TextBox14)
        Me.TabPage5.Controls.Add(Me.TextBox13)
        Me.TabPage5.Controls.Add(Me.TextBox12)
        Me.TabPage5.Controls.Add(Me.TextBox11)
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.Label76)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(299, 359)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Angreifende Truppen"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(138, 151)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 13)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "Sekunden"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown6.Location = New System.Drawing.Point(33, 147)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(98, 20)
        Me.NumericUpDown6.TabIndex = 3
        Me.NumericUpDown6.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(201, 60)
        Me.TextBox14.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(38, 20)
        Me.TextBox14.TabIndex = 1
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(163, 60)
        Me.TextBox13.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(38, 20)
        Me.TextBox13.TabIndex = 1
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(125, 60)
        Me.TextBox12.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(38, 20)
        Me.TextBox12.TabIndex = 1
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(33, 60)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(41, 20)
        Me.TextBox11.TabIndex = 1
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(27, 125)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(50, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Tolleranz"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(27, 32)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(44, 13)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Laufzeit"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(237, 63)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(47, 13)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "Stunden"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(73, 63)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(53, 13)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "Tage und"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(18, 492)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(302, 39)
        Me.Button21.TabIndex = 18
        Me.Button21.Text = "Berechnen"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(191, 80)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Text = "Speed"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(188, 40)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(124, 13)
        Me.Label73.TabIndex = 16
        Me.Label73.Text = "Volk"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(89, 40)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(64, 13)
        Me.Label72.TabIndex = 16
        Me.Label72.Text = "Koordinaten"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(191, 56)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox7.TabIndex = 15
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(19, 80)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(49, 13)
        Me.Label71.TabIndex = 14
        Me.Label71.Text = "Ziel (X|Y)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(15, 59)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(54, 13)
        Me.Label70.TabIndex = 14
        Me.Label70.Text = "Start (X|Y)"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(125, 77)
        Me.TextBox9.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.TextBox9.Minimum = New Decimal(New Integer() {400, 0, 0, -2147483648})
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(51, 20)
        Me.TextBox9.TabIndex = 13
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(125, 56)
        Me.TextBox7.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.TextBox7.Minimum = New Decimal(New Integer() {400, 0, 0, -2147483648})
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(51, 20)
        Me.TextBox7.TabIndex = 13
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(73, 77)
        Me.TextBox8.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.TextBox8.Minimum = New Decimal(New Integer() {400, 0, 0, -2147483648})
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(51, 20)
        Me.TextBox8.TabIndex = 13
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(73, 56)
        Me.TextBox6.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.TextBox6.Minimum = New Decimal(New Integer() {400, 0, 0, -2147483648})
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(51, 20)
        Me.TextBox6.TabIndex = 13
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(5, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(134, 16)
        Me.Label69.TabIndex = 12
        Me.Label69.Text = "Weg-Zeit-Rechner"
        '
        'Resplan
        '
        Me.Resplan.Controls.Add(Me.Label83)
        Me.Resplan.Controls.Add(Me.TabControl4)
        Me.Resplan.Location = New System.Drawing.Point(213, 31)
        Me.Resplan.Name = "Resplan"
        Me.Resplan.Size = New System.Drawing.Size(690, 535)
        Me.Resplan.TabIndex = 21
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(5, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(141, 16)
        Me.Label83.TabIndex = 13
        Me.Label83.Text = "Ressourcen-Planer"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Controls.Add(Me.TabPage14)
        Me.TabControl4.Location = New System.Drawing.Point(8, 28)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(682, 505)
        Me.TabControl4.TabIndex = 0
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Panel1)
        Me.TabPage13.Controls.Add(Me.Textbox16)
        Me.TabPage13.Controls.Add(Me.PictureBox1)
        Me.TabPage13.Controls.Add(Me.Button25)
        Me.TabPage13.Controls.Add(Me.Label84)
        Me.TabPage13.Controls.Add(Me.Panel3)
        Me.TabPage13.Controls.Add(Me.Label117)
        Me.TabPage13.Controls.Add(Me.Label109)
        Me.TabPage13.Controls.Add(Me.Label85)
        Me.TabPage13.Controls.Add(Me.Panel2)
        Me.TabPage13.Controls.Add(Me.NumericUpDown9)
        Me.TabPage13.Controls.Add(Me.RadioButton7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown10)
        Me.TabPage13.Controls.Add(Me.NumericUpDown24)
        Me.TabPage13.Controls.Add(Me.NumericUpDown22)
        Me.TabPage13.Controls.Add(Me.RadioButton6)
        Me.TabPage13.Controls.Add(Me.NumericUpDown13)
        Me.TabPage13.Controls.Add(Me.TextBox15)
        Me.TabPage13.Controls.Add(Me.NumericUpDown11)
        Me.TabPage13.Controls.Add(Me.NumericUpDown21)
        Me.TabPage13.Controls.Add(Me.Button24)
        Me.TabPage13.Controls.Add(Me.NumericUpDown14)
        Me.TabPage13.Controls.Add(Me.Button23)
        Me.TabPage13.Controls.Add(Me.NumericUpDown12)
        Me.TabPage13.Controls.Add(Me.NumericUpDown20)
        Me.TabPage13.Controls.Add(Me.ComboBox8)
        Me.TabPage13.Controls.Add(Me.NumericUpDown15)
        Me.TabPage13.Controls.Add(Me.NumericUpDown19)
        Me.TabPage13.Controls.Add(Me.PictureBox4)
        Me.TabPage13.Controls.Add(Me.NumericUpDown16)
        Me.TabPage13.Controls.Add(Me.PictureBox3)
        Me.TabPage13.Controls.Add(Me.PictureBox2)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(674, 479)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "Einzelberechnung"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton9)
        Me.Panel1.Controls.Add(Me.RadioButton8)
        Me.Panel1.Location = New System.Drawing.Point(6, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 29)
        Me.Panel1.TabIndex = 24
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Location = New System.Drawing.Point(8, 6)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton9.TabIndex = 14
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "T3.5"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(155, 6)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton8.TabIndex = 14
        Me.RadioButton8.Text = "Älter"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Textbox16
        '
        Me.Textbox16.Location = New System.Drawing.Point(335, 2)
        Me.Textbox16.Name = "Textbox16"
        Me.Textbox16.Size = New System.Drawing.Size(332, 468)
        Me.Textbox16.TabIndex = 23
        Me.Textbox16.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.H
        Me.PictureBox1.Location = New System.Drawing.Point(84, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(11, 433)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(306, 39)
        Me.Button25.TabIndex = 22
        Me.Button25.Text = "Berechnen"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 24)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(34, 13)
        Me.Label84.TabIndex = 16
        Me.Label84.Text = "Lager"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label89)
        Me.Panel3.Controls.Add(Me.ComboBox10)
        Me.Panel3.Controls.Add(Me.Label88)
        Me.Panel3.Controls.Add(Me.NumericUpDown18)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(11, 335)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(306, 75)
        Me.Panel3.TabIndex = 21
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(27, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(39, 13)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "Anzahl"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(90, 12)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox10.TabIndex = 0
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(29, 15)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(25, 13)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "Typ"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Location = New System.Drawing.Point(90, 41)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(121, 20)
        Me.NumericUpDown18.TabIndex = 14
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(6, 98)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(154, 13)
        Me.Label117.TabIndex = 16
        Me.Label117.Text = "Versteck - Sichere Ressourcen"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(6, 67)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(40, 13)
        Me.Label109.TabIndex = 16
        Me.Label109.Text = "Kosten"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(6, 45)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(58, 13)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "Produktion"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label87)
        Me.Panel2.Controls.Add(Me.Label86)
        Me.Panel2.Controls.Add(Me.ComboBox9)
        Me.Panel2.Controls.Add(Me.NumericUpDown17)
        Me.Panel2.Location = New System.Drawing.Point(11, 237)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(306, 70)
        Me.Panel2.TabIndex = 21
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(26, 40)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(32, 13)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "Stufe"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(26, 12)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(51, 13)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "Gebäude"
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(89, 9)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox9.TabIndex = 0
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Location = New System.Drawing.Point(89, 38)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(121, 20)
        Me.NumericUpDown17.TabIndex = 14
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown9.Location = New System.Drawing.Point(65, 22)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown9.TabIndex = 14
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(9, 312)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton7.TabIndex = 20
        Me.RadioButton7.Text = "Truppen"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown10.Location = New System.Drawing.Point(124, 22)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown10.TabIndex = 14
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown24.Location = New System.Drawing.Point(166, 94)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(151, 20)
        Me.NumericUpDown24.TabIndex = 14
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown22.Location = New System.Drawing.Point(65, 65)
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown22.TabIndex = 14
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(9, 214)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(69, 17)
        Me.RadioButton6.TabIndex = 20
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Gebäude"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown13.Location = New System.Drawing.Point(65, 43)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown13.TabIndex = 14
        Me.NumericUpDown13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(185, 154)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(132, 20)
        Me.TextBox15.TabIndex = 19
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown11.Location = New System.Drawing.Point(183, 22)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown11.TabIndex = 14
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown21.Location = New System.Drawing.Point(124, 65)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown21.TabIndex = 14
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(6, 179)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(176, 23)
        Me.Button24.TabIndex = 18
        Me.Button24.Text = "Löschen"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown14.Location = New System.Drawing.Point(124, 43)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown14.TabIndex = 14
        Me.NumericUpDown14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(6, 154)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(176, 23)
        Me.Button23.TabIndex = 18
        Me.Button23.Text = "Hinzufügen"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown12.Location = New System.Drawing.Point(242, 22)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(75, 20)
        Me.NumericUpDown12.TabIndex = 14
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown20.Location = New System.Drawing.Point(183, 65)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown20.TabIndex = 14
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(185, 179)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(132, 21)
        Me.ComboBox8.TabIndex = 17
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown15.Location = New System.Drawing.Point(183, 43)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown15.TabIndex = 14
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown19.Location = New System.Drawing.Point(242, 65)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {268435455, 1042612833, 542101086, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(75, 20)
        Me.NumericUpDown19.TabIndex = 14
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.G
        Me.PictureBox4.Location = New System.Drawing.Point(264, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(18, 12)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown16.Location = New System.Drawing.Point(242, 43)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(75, 20)
        Me.NumericUpDown16.TabIndex = 14
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.E
        Me.PictureBox3.Location = New System.Drawing.Point(200, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(18, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.L
        Me.PictureBox2.Location = New System.Drawing.Point(142, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.WebBrowser1)
        Me.TabPage14.Controls.Add(Me.CheckBox3)
        Me.TabPage14.Controls.Add(Me.Label125)
        Me.TabPage14.Controls.Add(Me.Label124)
        Me.TabPage14.Controls.Add(Me.Label134)
        Me.TabPage14.Controls.Add(Me.Label129)
        Me.TabPage14.Controls.Add(Me.Label133)
        Me.TabPage14.Controls.Add(Me.Label128)
        Me.TabPage14.Controls.Add(Me.Label132)
        Me.TabPage14.Controls.Add(Me.Label127)
        Me.TabPage14.Controls.Add(Me.Label131)
        Me.TabPage14.Controls.Add(Me.Label126)
        Me.TabPage14.Controls.Add(Me.Label130)
        Me.TabPage14.Controls.Add(Me.Label123)
        Me.TabPage14.Controls.Add(Me.Label122)
        Me.TabPage14.Controls.Add(Me.DataGridView3)
        Me.TabPage14.Controls.Add(Me.ComboBox14)
        Me.TabPage14.Controls.Add(Me.Label121)
        Me.TabPage14.Controls.Add(Me.Label119)
        Me.TabPage14.Controls.Add(Me.Button35)
        Me.TabPage14.Controls.Add(Me.Label120)
        Me.TabPage14.Controls.Add(Me.Label116)
        Me.TabPage14.Controls.Add(Me.Label114)
        Me.TabPage14.Controls.Add(Me.Label115)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(674, 479)
        Me.TabPage14.TabIndex = 0
        Me.TabPage14.Text = "Überblick-Rechner"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(16, 73)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(305, 142)
        Me.WebBrowser1.TabIndex = 26
        Me.WebBrowser1.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(10, 377)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(296, 38)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "Eingabe als Änderung in vorhandenem Dorf speichern oder neues Dorf hinzufügen"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(606, 17)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(20, 13)
        Me.Label125.TabIndex = 12
        Me.Label125.Text = "T0"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(421, 17)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(36, 13)
        Me.Label124.TabIndex = 12
        Me.Label124.Text = "keiner"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(600, 56)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(13, 13)
        Me.Label134.TabIndex = 12
        Me.Label134.Text = "0"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(600, 36)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(13, 13)
        Me.Label129.TabIndex = 12
        Me.Label129.Text = "0"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(535, 56)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(13, 13)
        Me.Label133.TabIndex = 12
        Me.Label133.Text = "0"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(535, 36)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(13, 13)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "0"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(470, 56)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(13, 13)
        Me.Label132.TabIndex = 12
        Me.Label132.Text = "0"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(470, 36)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(13, 13)
        Me.Label127.TabIndex = 12
        Me.Label127.Text = "0"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(405, 56)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(13, 13)
        Me.Label131.TabIndex = 12
        Me.Label131.Text = "0"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(405, 36)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(13, 13)
        Me.Label126.TabIndex = 12
        Me.Label126.Text = "0"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(328, 56)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(58, 13)
        Me.Label130.TabIndex = 12
        Me.Label130.Text = "Produktion"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(328, 36)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(34, 13)
        Me.Label123.TabIndex = 12
        Me.Label123.Text = "Lager"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(327, 17)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 13)
        Me.Label122.TabIndex = 12
        Me.Label122.Text = "Dorfname"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Column6, Me.Column7, Me.Column13, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.DataGridView3.Location = New System.Drawing.Point(327, 73)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView3.ShowCellErrors = False
        Me.DataGridView3.ShowCellToolTips = False
        Me.DataGridView3.ShowEditingIcon = False
        Me.DataGridView3.ShowRowErrors = False
        Me.DataGridView3.Size = New System.Drawing.Size(338, 399)
        Me.DataGridView3.TabIndex = 11
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
    End Sub

End Class
