Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentKulturpunkterechner()

        '
        'TextBox64
        '
        Me.TextBox64.Multiline = True
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(383, 160)
        Me.TextBox64.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_5)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_6)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_4)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_3)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_2)
        Me.TabPage3.Controls.Add(Me.NumericUpDown_1)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Button16)
        Me.TabPage3.Controls.Add(Me.TextBox65)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(671, 468)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Späher"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(26, 161)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(135, 13)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "Einwohner des Verteidigers"
        '
        'NumericUpDown_5
        '
        Me.NumericUpDown_5.Location = New System.Drawing.Point(166, 133)
        Me.NumericUpDown_5.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown_5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_5.Name = "NumericUpDown_5"
        Me.NumericUpDown_5.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_5.TabIndex = 18
        Me.NumericUpDown_5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label35.Location = New System.Drawing.Point(26, 135)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 13)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "Einwohner des Angreifers"
        '
        'NumericUpDown_6
        '
        Me.NumericUpDown_6.Location = New System.Drawing.Point(166, 159)
        Me.NumericUpDown_6.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown_6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_6.Name = "NumericUpDown_6"
        Me.NumericUpDown_6.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_6.TabIndex = 17
        Me.NumericUpDown_6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown_4
        '
        Me.NumericUpDown_4.Location = New System.Drawing.Point(166, 100)
        Me.NumericUpDown_4.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_4.Name = "NumericUpDown_4"
        Me.NumericUpDown_4.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_4.TabIndex = 15
        '
        'NumericUpDown_3
        '
        Me.NumericUpDown_3.Location = New System.Drawing.Point(166, 74)
        Me.NumericUpDown_3.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_3.Name = "NumericUpDown_3"
        Me.NumericUpDown_3.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_3.TabIndex = 16
        '
        'NumericUpDown_2
        '
        Me.NumericUpDown_2.Location = New System.Drawing.Point(166, 39)
        Me.NumericUpDown_2.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown_2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_2.Name = "NumericUpDown_2"
        Me.NumericUpDown_2.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_2.TabIndex = 13
        Me.NumericUpDown_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown_1
        '
        Me.NumericUpDown_1.Location = New System.Drawing.Point(166, 13)
        Me.NumericUpDown_1.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_1.Name = "NumericUpDown_1"
        Me.NumericUpDown_1.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown_1.TabIndex = 14
        Me.NumericUpDown_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(26, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(129, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Rüstungslevel der Späher"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(26, 76)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(119, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Waffenlevel der Späher"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(26, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(109, 13)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "Verteidigende Späher"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(26, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(101, 13)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "Angreifende Späher"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(62, 232)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "Berechnen"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(6, 302)
        Me.TextBox65.Multiline = True
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(383, 160)
        Me.TextBox65.TabIndex = 6
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 568)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(915, 21)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(84, 16)
        Me.ToolStripStatusLabel2.Text = "Version 2.0 a"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Margin = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 15)
        Me.ToolStripProgressBar1.Value = 100
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(5, 3, 2, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(41, 16)
        Me.ToolStripStatusLabel1.Text = "Fertig"
        '
        'Kulturpunkterechner
        '
        Me.Kulturpunkterechner.Controls.Add(Me.CheckBox5)
        Me.Kulturpunkterechner.Controls.Add(Me.TextBox5)
        Me.Kulturpunkterechner.Controls.Add(Me.RadioButton5)
        Me.Kulturpunkterechner.Controls.Add(Me.RadioButton4)
        Me.Kulturpunkterechner.Controls.Add(Me.RadioButton3)
        Me.Kulturpunkterechner.Controls.Add(Me.Label63)
        Me.Kulturpunkterechner.Controls.Add(Me.B15)
        Me.Kulturpunkterechner.Controls.Add(Me.B8)
        Me.Kulturpunkterechner.Controls.Add(Me.Label51)
        Me.Kulturpunkterechner.Controls.Add(Me.Label62)
        Me.Kulturpunkterechner.Controls.Add(Me.B4)
        Me.Kulturpunkterechner.Controls.Add(Me.Label47)
        Me.Kulturpunkterechner.Controls.Add(Me.Label61)
        Me.Kulturpunkterechner.Controls.Add(Me.B6)
        Me.Kulturpunkterechner.Controls.Add(Me.Label50)
        Me.Kulturpunkterechner.Controls.Add(Me.Label60)
        Me.Kulturpunkterechner.Controls.Add(Me.B19)
        Me.Kulturpunkterechner.Controls.Add(Me.B12)
        Me.Kulturpunkterechner.Controls.Add(Me.Label59)
        Me.Kulturpunkterechner.Controls.Add(Me.B17)
        Me.Kulturpunkterechner.Controls.Add(Me.B10)
        Me.Kulturpunkterechner.Controls.Add(Me.Label53)
        Me.Kulturpunkterechner.Controls.Add(Me.Label58)
        Me.Kulturpunkterechner.Controls.Add(Me.B2)
        Me.Kulturpunkterechner.Controls.Add(Me.Label45)
        Me.Kulturpunkterechner.Controls.Add(Me.B20)
        Me.Kulturpunkterechner.Controls.Add(Me.B14)
        Me.Kulturpunkterechner.Controls.Add(Me.B13)
        Me.Kulturpunkterechner.Controls.Add(Me.B7)
        Me.Kulturpunkterechner.Controls.Add(Me.Label57)
        Me.Kulturpunkterechner.Controls.Add(Me.Label49)
        Me.Kulturpunkterechner.Controls.Add(Me.b3)
        Me.Kulturpunkterechner.Controls.Add(Me.Label56)
        Me.Kulturpunkterechner.Controls.Add(Me.Label46)
        Me.Kulturpunkterechner.Controls.Add(Me.B5)
        Me.Kulturpunkterechner.Controls.Add(Me.B18)
        Me.Kulturpunkterechner.Controls.Add(Me.Label55)
        Me.Kulturpunkterechner.Controls.Add(Me.B11)
        Me.Kulturpunkterechner.Controls.Add(Me.B16)
        Me.Kulturpunkterechner.Controls.Add(Me.Label48)
        Me.Kulturpunkterechner.Controls.Add(Me.B9)
        Me.Kulturpunkterechner.Controls.Add(Me.Label54)
        Me.Kulturpunkterechner.Controls.Add(Me.B1)
        Me.Kulturpunkterechner.Controls.Add(Me.Label52)
        Me.Kulturpunkterechner.Controls.Add(Me.Label31)
        Me.Kulturpunkterechner.Controls.Add(Me.Label82)
        Me.Kulturpunkterechner.Controls.Add(Me.Label81)
        Me.Kulturpunkterechner.Controls.Add(Me.Label64)
        Me.Kulturpunkterechner.Controls.Add(Me.Label66)
        Me.Kulturpunkterechner.Controls.Add(Me.Label68)
        Me.Kulturpunkterechner.Controls.Add(Me.Label67)
        Me.Kulturpunkterechner.Controls.Add(Me.Label65)
        Me.Kulturpunkterechner.Controls.Add(Me.Label30)
        Me.Kulturpunkterechner.Controls.Add(Me.Button17)
        Me.Kulturpunkterechner.Controls.Add(Me.Button20)
        Me.Kulturpunkterechner.Controls.Add(Me.Button19)
        Me.Kulturpunkterechner.Controls.Add(Me.Button18)
        Me.Kulturpunkterechner.Controls.Add(Me.Button9)
        Me.Kulturpunkterechner.Controls.Add(Me.ComboBox6)
        Me.Kulturpunkterechner.Controls.Add(Me.NumericUpDown8)
        Me.Kulturpunkterechner.Controls.Add(Me.K20)
        Me.Kulturpunkterechner.Controls.Add(Me.K18)
        Me.Kulturpunkterechner.Controls.Add(Me.K10)
        Me.Kulturpunkterechner.Controls.Add(Me.K14)
        Me.Kulturpunkterechner.Controls.Add(Me.K8)
        Me.Kulturpunkterechner.Controls.Add(Me.K19)
        Me.Kulturpunkterechner.Controls.Add(Me.K4)
        Me.Kulturpunkterechner.Controls.Add(Me.K17)
        Me.Kulturpunkterechner.Controls.Add(Me.K9)
        Me.Kulturpunkterechner.Controls.Add(Me.K13)
        Me.Kulturpunkterechner.Controls.Add(Me.K7)
        Me.Kulturpunkterechner.Controls.Add(Me.K16)
        Me.Kulturpunkterechner.Controls.Add(Me.K3)
        Me.Kulturpunkterechner.Controls.Add(Me.K12)
        Me.Kulturpunkterechner.Controls.Add(Me.K6)
        Me.Kulturpunkterechner.Controls.Add(Me.K15)
        Me.Kulturpunkterechner.Controls.Add(Me.K2)
        Me.Kulturpunkterechner.Controls.Add(Me.K11)
        Me.Kulturpunkterechner.Controls.Add(Me.K5)
        Me.Kulturpunkterechner.Controls.Add(Me.K1)
        Me.Kulturpunkterechner.Controls.Add(Me.NumericUpDown4)
        Me.Kulturpunkterechner.Controls.Add(Me.NumericUpDown2)
        Me.Kulturpunkterechner.Controls.Add(Me.NumericUpDown1)
        Me.Kulturpunkterechner.Controls.Add(Me.Label29)
        Me.Kulturpunkterechner.Controls.Add(Me.Label28)
        Me.Kulturpunkterechner.Controls.Add(Me.Label27)
        Me.Kulturpunkterechner.Controls.Add(Me.TextBox4)
        Me.Kulturpunkterechner.Controls.Add(Me.latizu)
        Me.Kulturpunkterechner.Location = New System.Drawing.Point(213, 31)
        Me.Kulturpunkterechner.Name = "Kulturpunkterechner"
        Me.Kulturpunkterechner.Size = New System.Drawing.Size(690, 535)
        Me.Kulturpunkterechner.TabIndex = 3
        Me.Kulturpunkterechner.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(221, 228)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(123, 20)
        Me.TextBox5.TabIndex = 8
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(137, 49)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton5.TabIndex = 7
        Me.RadioButton5.Text = "Speed"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(230, 49)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.Text = "älter (classic, T2.5)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(12, 49)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton3.TabIndex = 7
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "T3 und neuer"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(165, 442)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(19, 13)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "18"
        '
        'B15
        '
        Me.B15.AutoSize = True
        Me.B15.Location = New System.Drawing.Point(276, 378)
        Me.B15.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B15.Name = "B15"
        Me.B15.Size = New System.Drawing.Size(13, 13)
        Me.B15.TabIndex = 6
        Me.B15.Text = "0"
        '
        'B8
        '
        Me.B8.AutoSize = True
        Me.B8.Location = New System.Drawing.Point(127, 398)
        Me.B8.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(13, 13)
        Me.B8.TabIndex = 6
        Me.B8.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 398)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(13, 13)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "8"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(165, 358)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(19, 13)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "14"
        '
        'B4
        '
        Me.B4.AutoSize = True
        Me.B4.Location = New System.Drawing.Point(127, 314)
        Me.B4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(13, 13)
        Me.B4.TabIndex = 6
        Me.B4.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(15, 314)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "4"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(165, 400)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 13)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "16"
        '
        'B6
        '
        Me.B6.AutoSize = True
        Me.B6.Location = New System.Drawing.Point(127, 356)
        Me.B6.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(13, 13)
        Me.B6.TabIndex = 6
        Me.B6.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 356)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 13)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "6"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(165, 484)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(19, 13)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "20"
        '
        'B19
        '
        Me.B19.AutoSize = True
        Me.B19.Location = New System.Drawing.Point(276, 463)
        Me.B19.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B19.Name = "B19"
        Me.B19.Size = New System.Drawing.Size(13, 13)
        Me.B19.TabIndex = 6
        Me.B19.Text = "0"
        '
        'B12
        '
        Me.B12.AutoSize = True
        Me.B12.Location = New System.Drawing.Point(127, 483)
        Me.B12.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(13, 13)
        Me.B12.TabIndex = 6
        Me.B12.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(15, 483)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 13)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "12"
        '
        'B17
        '
        Me.B17.AutoSize = True
        Me.B17.Location = New System.Drawing.Point(276, 420)
        Me.B17.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B17.Name = "B17"
        Me.B17.Size = New System.Drawing.Size(13, 13)
        Me.B17.TabIndex = 6
        Me.B17.Text = "0"
        '
        'B10
        '
        Me.B10.AutoSize = True
        Me.B10.Location = New System.Drawing.Point(127, 440)
        Me.B10.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(13, 13)
        Me.B10.TabIndex = 6
        Me.B10.Text = "0"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 440)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "10"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(165, 421)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "17"
        '
        'B2
        '
        Me.B2.AutoSize = True
        Me.B2.Location = New System.Drawing.Point(127, 272)
        Me.B2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(13, 13)
        Me.B2.TabIndex = 6
        Me.B2.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 272)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "2"
        '
        'B20
        '
        Me.B20.AutoSize = True
        Me.B20.Location = New System.Drawing.Point(276, 484)
        Me.B20.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B20.Name = "B20"
        Me.B20.Size = New System.Drawing.Size(13, 13)
        Me.B20.TabIndex = 6
        Me.B20.Text = "0"
        '
        'B14
        '
        Me.B14.AutoSize = True
        Me.B14.Location = New System.Drawing.Point(276, 357)
        Me.B14.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B14.Name = "B14"
        Me.B14.Size = New System.Drawing.Size(13, 13)
        Me.B14.TabIndex = 6
        Me.B14.Text = "0"
        '
        'B13
        '
        Me.B13.AutoSize = True
        Me.B13.Location = New System.Drawing.Point(127, 504)
        Me.B13.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B13.Name = "B13"
        Me.B13.Size = New System.Drawing.Size(13, 13)
        Me.B13.TabIndex = 6
        Me.B13.Text = "0"
        '
        'B7
        '
        Me.B7.AutoSize = True
        Me.B7.Location = New System.Drawing.Point(127, 377)
        Me.B7.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(13, 13)
        Me.B7.TabIndex = 6
        Me.B7.Text = "0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 504)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 13)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "13"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(15, 377)
        Me.Label49.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "7"
        '
        'b3
        '
        Me.b3.AutoSize = True
        Me.b3.Location = New System.Drawing.Point(127, 293)
        Me.b3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(13, 13)
        Me.b3.TabIndex = 6
        Me.b3.Text = "0"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(165, 379)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 13)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "15"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(15, 293)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "3"
        '
        'B5
        '
        Me.B5.AutoSize = True
        Me.B5.Location = New System.Drawing.Point(127, 335)
        Me.B5.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(13, 13)
        Me.B5.TabIndex = 6
        Me.B5.Text = "0"
        '
        'B18
        '
        Me.B18.AutoSize = True
        Me.B18.Location = New System.Drawing.Point(276, 442)
        Me.B18.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B18.Name = "B18"
        Me.B18.Size = New System.Drawing.Size(13, 13)
        Me.B18.TabIndex = 6
        Me.B18.Text = "0"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(165, 463)
        Me.Label55.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "19"
        '
        'B11
        '
        Me.B11.AutoSize = True
        Me.B11.Location = New System.Drawing.Point(127, 462)
        Me.B11.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(13, 13)
        Me.B11.TabIndex = 6
        Me.B11.Text = "0"
        '
        'B16
        '
        Me.B16.AutoSize = True
        Me.B16.Location = New System.Drawing.Point(276, 399)
        Me.B16.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B16.Name = "B16"
        Me.B16.Size = New System.Drawing.Size(13, 13)
        Me.B16.TabIndex = 6
        Me.B16.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(15, 335)
        Me.Label48.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "5"
        '
        'B9
        '
        Me.B9.AutoSize = True
        Me.B9.Location = New System.Drawing.Point(127, 419)
        Me.B9.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(13, 13)
        Me.B9.TabIndex = 6
        Me.B9.Text = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(15, 462)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "11"
        '
        'B1
        '
        Me.B1.AutoSize = True
        Me.B1.Location = New System.Drawing.Point(127, 251)
        Me.B1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(13, 13)
        Me.B1.TabIndex = 6
        Me.B1.Text = "0"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 419)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(13, 13)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "9"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 251)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "1"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(288, 509)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(56, 13)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "Sekunden"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(151, 509)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(64, 13)
        Me.Label81.TabIndex = 6
        Me.Label81.Text = "Genauigkeit"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(160, 331)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(33, 13)
        Me.Label64.TabIndex = 6
        Me.Label64.Text = "Level"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(209, 331)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 13)
        Me.Label66.TabIndex = 6
        Me.Label66.Text = "Anzahl"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(262, 331)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(81, 13)
        Me.Label68.TabIndex = 6
        Me.Label68.Text = "Benötigte Feste"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(113, 229)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(81, 13)
        Me.Label67.TabIndex = 6
        Me.Label67.Text = "Benötigte Feste"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(67, 229)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(39, 13)
        Me.Label65.TabIndex = 6
        Me.Label65.Text = "Anzahl"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(15, 229)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 13)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Level"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(223, 306)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(120, 19)
        Me.Button17.TabIndex = 5
        Me.Button17.Text = "löschen"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(519, 462)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(158, 53)
        Me.Button20.TabIndex = 5
        Me.Button20.Text = "Rathhausbelegung für großes Fest"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(354, 462)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(158, 53)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = "Rathhausbelegung für kleines Fest"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(354, 405)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(323, 53)
        Me.Button18.TabIndex = 5
        Me.Button18.Text = "Und Los"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(223, 283)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(120, 19)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "Hinzufügen"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(223, 254)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox6.TabIndex = 4
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(221, 507)
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown8.TabIndex = 3
        Me.NumericUpDown8.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'K20
        '
        Me.K20.Location = New System.Drawing.Point(202, 482)
        Me.K20.Name = "K20"
        Me.K20.Size = New System.Drawing.Size(51, 20)
        Me.K20.TabIndex = 3
        '
        'K18
        '
        Me.K18.Location = New System.Drawing.Point(202, 440)
        Me.K18.Name = "K18"
        Me.K18.Size = New System.Drawing.Size(51, 20)
        Me.K18.TabIndex = 3
        '
        'K10
        '
        Me.K10.Location = New System.Drawing.Point(55, 438)
        Me.K10.Name = "K10"
        Me.K10.Size = New System.Drawing.Size(51, 20)
        Me.K10.TabIndex = 3
        '
        'K14
        '
        Me.K14.Location = New System.Drawing.Point(202, 356)
        Me.K14.Name = "K14"
        Me.K14.Size = New System.Drawing.Size(51, 20)
        Me.K14.TabIndex = 3
        '
        'K8
        '
        Me.K8.Location = New System.Drawing.Point(55, 396)
        Me.K8.Name = "K8"
        Me.K8.Size = New System.Drawing.Size(51, 20)
        Me.K8.TabIndex = 3
        '
        'K19
        '
        Me.K19.Location = New System.Drawing.Point(202, 461)
        Me.K19.Name = "K19"
        Me.K19.Size = New System.Drawing.Size(51, 20)
        Me.K19.TabIndex = 3
        '
        'K4
        '
        Me.K4.Location = New System.Drawing.Point(55, 312)
        Me.K4.Name = "K4"
        Me.K4.Size = New System.Drawing.Size(51, 20)
        Me.K4.TabIndex = 3
        '
        'K17
        '
        Me.K17.Location = New System.Drawing.Point(202, 419)
        Me.K17.Name = "K17"
        Me.K17.Size = New System.Drawing.Size(51, 20)
        Me.K17.TabIndex = 3
        '
        'K9
        '
        Me.K9.Location = New System.Drawing.Point(55, 417)
        Me.K9.Name = "K9"
        Me.K9.Size = New System.Drawing.Size(51, 20)
        Me.K9.TabIndex = 3
        '
        'K13
        '
        Me.K13.Location = New System.Drawing.Point(55, 502)
        Me.K13.Name = "K13"
        Me.K13.Size = New System.Drawing.Size(51, 20)
        Me.K13.TabIndex = 3
        '
        'K7
        '
        Me.K7.Location = New System.Drawing.Point(55, 375)
        Me.K7.Name = "K7"
        Me.K7.Size = New System.Drawing.Size(51, 20)
        Me.K7.TabIndex = 3
        '
        'K16
        '
        Me.K16.Location = New System.Drawing.Point(202, 398)
        Me.K16.Name = "K16"
        Me.K16.Size = New System.Drawing.Size(51, 20)
        Me.K16.TabIndex = 3
        '
        'K3
        '
        Me.K3.Location = New System.Drawing.Point(55, 291)
        Me.K3.Name = "K3"
        Me.K3.Size = New System.Drawing.Size(51, 20)
        Me.K3.TabIndex = 3
        '
        'K12
        '
        Me.K12.Location = New System.Drawing.Point(55, 481)
        Me.K12.Name = "K12"
        Me.K12.Size = New System.Drawing.Size(51, 20)
        Me.K12.TabIndex = 3
        '
        'K6
        '
        Me.K6.Location = New System.Drawing.Point(55, 354)
        Me.K6.Name = "K6"
        Me.K6.Size = New System.Drawing.Size(51, 20)
        Me.K6.TabIndex = 3
        '
        'K15
        '
        Me.K15.Location = New System.Drawing.Point(202, 377)
        Me.K15.Name = "K15"
        Me.K15.Size = New System.Drawing.Size(51, 20)
        Me.K15.TabIndex = 3
        '
        'K2
        '
        Me.K2.Location = New System.Drawing.Point(55, 270)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(51, 20)
        Me.K2.TabIndex = 3
        '
        'K11
        '
        Me.K11.Location = New System.Drawing.Point(55, 460)
        Me.K11.Name = "K11"
        Me.K11.Size = New System.Drawing.Size(51, 20)
        Me.K11.TabIndex = 3
        '
        'K5
        '
        Me.K5.Location = New System.Drawing.Point(55, 333)
        Me.K5.Name = "K5"
        Me.K5.Size = New System.Drawing.Size(51, 20)
        Me.K5.TabIndex = 3
        '
        'K1
        '
        Me.K1.Location = New System.Drawing.Point(55, 249)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(51, 20)
        Me.K1.TabIndex = 3
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(225, 180)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown4.TabIndex = 3
        Me.NumericUpDown4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(225, 131)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown2.TabIndex = 3
        Me.NumericUpDown2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(225, 82)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown1.TabIndex = 3
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(15, 182)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(204, 39)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Das wievielte Dorf wollen Sie bauen?"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(15, 133)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(204, 46)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Wieviele Kulturpunkte erhalten Sie pro Tag?"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(15, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(204, 43)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Wieviele Kulturpunkte haben Sie bereits?"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(351, 82)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(326, 297)
        Me.TextBox4.TabIndex = 1
        '
        'latizu
        '
        Me.latizu.AutoSize = True
        Me.latizu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.latizu.Location = New System.Drawing.Point(5, 8)
        Me.latizu.Name = "latizu"
        Me.latizu.Size = New System.Drawing.Size(144, 16)
        Me.latizu.TabIndex = 0
        Me.latizu.Text = "Kulturpunkterechner"
        '
        'WegZeitRechner
        '
        Me.WegZeitRechner.Controls.Add(Me.TextBox10)
        Me.WegZeitRechner.Controls.Add(Me.TabControl2)
        Me.WegZeitRechner.Controls.Add(Me.Button21)
        Me.WegZeitRechner.Controls.Add(Me.CheckBox2)
        Me.WegZeitRechner.Controls.Add(Me.Label73)
        Me.WegZeitRechner.Controls.Add(Me.Label72)
        Me.WegZeitRechner.Controls.Add(Me.ComboBox7)
        Me.WegZeitRechner.Controls.Add(Me.Label71)
        Me.WegZeitRechner.Controls.Add(Me.Label70)
        Me.WegZeitRechner.Controls.Add(Me.TextBox9)
        Me.WegZeitRechner.Controls.Add(Me.TextBox7)
        Me.WegZeitRechner.Controls.Add(Me.TextBox8)
        Me.WegZeitRechner.Controls.Add(Me.TextBox6)
        Me.WegZeitRechner.Controls.Add(Me.Label69)
        Me.WegZeitRechner.Location = New System.Drawing.Point(213, 30)
        Me.WegZeitRechner.Name = "WegZeitRechner"
        Me.WegZeitRechner.Size = New System.Drawing.Size(690, 536)
        Me.WegZeitRechner.TabIndex = 5
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(343, 40)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox10.Size = New System.Drawing.Size(340, 491)
        Me.TextBox10.TabIndex = 20
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(18, 101)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(307, 385)
        Me.TabControl2.TabIndex = 19
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.LinkLabel2)
        Me.TabPage4.Controls.Add(Me.LinkLabel1)
        Me.TabPage4.Controls.Add(Me.NumericUpDown5)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.DataGridView1)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        '
    End Sub

End Class
