Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentKampfsimulator()
        Me.AGold.Size = New System.Drawing.Size(77, 17)
        Me.AGold.TabIndex = 8
        Me.AGold.Text = "+10% Gold"
        Me.AGold.UseVisualStyleBackColor = True
        '
        'AHP
        '
        Me.AHP.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.AHP.InterceptArrowKeys = False
        Me.AHP.Location = New System.Drawing.Point(234, 135)
        Me.AHP.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.AHP.Name = "AHP"
        Me.AHP.Size = New System.Drawing.Size(49, 20)
        Me.AHP.TabIndex = 7
        '
        'AnHBon
        '
        Me.AnHBon.DecimalPlaces = 2
        Me.AnHBon.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.AnHBon.InterceptArrowKeys = False
        Me.AnHBon.Location = New System.Drawing.Point(111, 136)
        Me.AnHBon.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.AnHBon.Name = "AnHBon"
        Me.AnHBon.Size = New System.Drawing.Size(49, 20)
        Me.AnHBon.TabIndex = 7
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(544, 106)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "Dorf löschen"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(544, 58)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 42)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Dorf hinzufügen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'AP10
        '
        Me.AP10.Location = New System.Drawing.Point(487, 51)
        Me.AP10.Name = "AP10"
        Me.AP10.Size = New System.Drawing.Size(16, 16)
        Me.AP10.TabIndex = 5
        Me.AP10.TabStop = False
        '
        'AP9
        '
        Me.AP9.Location = New System.Drawing.Point(440, 51)
        Me.AP9.Name = "AP9"
        Me.AP9.Size = New System.Drawing.Size(16, 16)
        Me.AP9.TabIndex = 5
        Me.AP9.TabStop = False
        '
        'AP8
        '
        Me.AP8.Location = New System.Drawing.Point(393, 51)
        Me.AP8.Name = "AP8"
        Me.AP8.Size = New System.Drawing.Size(16, 16)
        Me.AP8.TabIndex = 5
        Me.AP8.TabStop = False
        '
        'AP7
        '
        Me.AP7.Location = New System.Drawing.Point(346, 51)
        Me.AP7.Name = "AP7"
        Me.AP7.Size = New System.Drawing.Size(16, 16)
        Me.AP7.TabIndex = 5
        Me.AP7.TabStop = False
        '
        'AP6
        '
        Me.AP6.Location = New System.Drawing.Point(299, 51)
        Me.AP6.Name = "AP6"
        Me.AP6.Size = New System.Drawing.Size(16, 16)
        Me.AP6.TabIndex = 5
        Me.AP6.TabStop = False
        '
        'Textbox2
        '
        Me.Textbox2.InterceptArrowKeys = False
        Me.Textbox2.Location = New System.Drawing.Point(418, 23)
        Me.Textbox2.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Textbox2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(100, 20)
        Me.Textbox2.TabIndex = 9
        Me.Textbox2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'AP5
        '
        Me.AP5.Location = New System.Drawing.Point(252, 51)
        Me.AP5.Name = "AP5"
        Me.AP5.Size = New System.Drawing.Size(16, 16)
        Me.AP5.TabIndex = 5
        Me.AP5.TabStop = False
        '
        'AP4
        '
        Me.AP4.Location = New System.Drawing.Point(205, 51)
        Me.AP4.Name = "AP4"
        Me.AP4.Size = New System.Drawing.Size(16, 16)
        Me.AP4.TabIndex = 5
        Me.AP4.TabStop = False
        '
        'AP3
        '
        Me.AP3.Location = New System.Drawing.Point(158, 51)
        Me.AP3.Name = "AP3"
        Me.AP3.Size = New System.Drawing.Size(16, 16)
        Me.AP3.TabIndex = 5
        Me.AP3.TabStop = False
        '
        'AP2
        '
        Me.AP2.Location = New System.Drawing.Point(111, 51)
        Me.AP2.Name = "AP2"
        Me.AP2.Size = New System.Drawing.Size(16, 16)
        Me.AP2.TabIndex = 5
        Me.AP2.TabStop = False
        '
        'AP1
        '
        Me.AP1.Location = New System.Drawing.Point(64, 51)
        Me.AP1.Name = "AP1"
        Me.AP1.Size = New System.Drawing.Size(16, 16)
        Me.AP1.TabIndex = 5
        Me.AP1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(571, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Volk"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Typ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(166, 138)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Off-Punkte"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Off-Bonus"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Held"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Verluste"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Level"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Anzahl"
        '
        'AnV10
        '
        Me.AnV10.Location = New System.Drawing.Point(474, 109)
        Me.AnV10.Name = "AnV10"
        Me.AnV10.Size = New System.Drawing.Size(44, 20)
        Me.AnV10.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(280, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(453, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Einwohner"
        '
        'AnV9
        '
        Me.AnV9.Location = New System.Drawing.Point(427, 109)
        Me.AnV9.Name = "AnV9"
        Me.AnV9.Size = New System.Drawing.Size(44, 20)
        Me.AnV9.TabIndex = 1
        '
        'AnL10
        '
        Me.AnL10.Location = New System.Drawing.Point(474, 89)
        Me.AnL10.Name = "AnL10"
        Me.AnL10.Size = New System.Drawing.Size(44, 20)
        Me.AnL10.TabIndex = 1
        '
        'AnL9
        '
        Me.AnL9.Location = New System.Drawing.Point(427, 89)
        Me.AnL9.Name = "AnL9"
        Me.AnL9.Size = New System.Drawing.Size(44, 20)
        Me.AnL9.TabIndex = 1
        '
        'AnV8
        '
        Me.AnV8.Location = New System.Drawing.Point(380, 109)
        Me.AnV8.Name = "AnV8"
        Me.AnV8.Size = New System.Drawing.Size(44, 20)
        Me.AnV8.TabIndex = 1
        '
        'AnAnz10
        '
        Me.AnAnz10.Location = New System.Drawing.Point(474, 69)
        Me.AnAnz10.Name = "AnAnz10"
        Me.AnAnz10.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz10.TabIndex = 1
        '
        'AnL8
        '
        Me.AnL8.Location = New System.Drawing.Point(380, 89)
        Me.AnL8.Name = "AnL8"
        Me.AnL8.Size = New System.Drawing.Size(44, 20)
        Me.AnL8.TabIndex = 1
        '
        'AnV7
        '
        Me.AnV7.Location = New System.Drawing.Point(333, 109)
        Me.AnV7.Name = "AnV7"
        Me.AnV7.Size = New System.Drawing.Size(44, 20)
        Me.AnV7.TabIndex = 1
        '
        'AnAnz9
        '
        Me.AnAnz9.Location = New System.Drawing.Point(427, 69)
        Me.AnAnz9.Name = "AnAnz9"
        Me.AnAnz9.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz9.TabIndex = 1
        '
        'AnL7
        '
        Me.AnL7.Location = New System.Drawing.Point(333, 89)
        Me.AnL7.Name = "AnL7"
        Me.AnL7.Size = New System.Drawing.Size(44, 20)
        Me.AnL7.TabIndex = 1
        '
        'AnV6
        '
        Me.AnV6.Location = New System.Drawing.Point(286, 109)
        Me.AnV6.Name = "AnV6"
        Me.AnV6.Size = New System.Drawing.Size(44, 20)
        Me.AnV6.TabIndex = 1
        '
        'AnAnz8
        '
        Me.AnAnz8.Location = New System.Drawing.Point(380, 69)
        Me.AnAnz8.Name = "AnAnz8"
        Me.AnAnz8.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz8.TabIndex = 1
        '
        'AnL6
        '
        Me.AnL6.Location = New System.Drawing.Point(286, 89)
        Me.AnL6.Name = "AnL6"
        Me.AnL6.Size = New System.Drawing.Size(44, 20)
        Me.AnL6.TabIndex = 1
        '
        'AnV5
        '
        Me.AnV5.Location = New System.Drawing.Point(239, 109)
        Me.AnV5.Name = "AnV5"
        Me.AnV5.Size = New System.Drawing.Size(44, 20)
        Me.AnV5.TabIndex = 1
        '
        'AnAnz7
        '
        Me.AnAnz7.Location = New System.Drawing.Point(333, 69)
        Me.AnAnz7.Name = "AnAnz7"
        Me.AnAnz7.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz7.TabIndex = 1
        '
        'AnL5
        '
        Me.AnL5.Location = New System.Drawing.Point(239, 89)
        Me.AnL5.Name = "AnL5"
        Me.AnL5.Size = New System.Drawing.Size(44, 20)
        Me.AnL5.TabIndex = 1
        '
        'AnV4
        '
        Me.AnV4.Location = New System.Drawing.Point(192, 109)
        Me.AnV4.Name = "AnV4"
        Me.AnV4.Size = New System.Drawing.Size(44, 20)
        Me.AnV4.TabIndex = 1
        '
        'AnAnz6
        '
        Me.AnAnz6.Location = New System.Drawing.Point(286, 69)
        Me.AnAnz6.Name = "AnAnz6"
        Me.AnAnz6.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz6.TabIndex = 1
        '
        'AnL4
        '
        Me.AnL4.Location = New System.Drawing.Point(192, 89)
        Me.AnL4.Name = "AnL4"
        Me.AnL4.Size = New System.Drawing.Size(44, 20)
        Me.AnL4.TabIndex = 1
        '
        'AnV3
        '
        Me.AnV3.Location = New System.Drawing.Point(145, 109)
        Me.AnV3.Name = "AnV3"
        Me.AnV3.Size = New System.Drawing.Size(44, 20)
        Me.AnV3.TabIndex = 1
        '
        'AnAnz5
        '
        Me.AnAnz5.Location = New System.Drawing.Point(239, 69)
        Me.AnAnz5.Name = "AnAnz5"
        Me.AnAnz5.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz5.TabIndex = 1
        '
        'AnL3
        '
        Me.AnL3.Location = New System.Drawing.Point(145, 89)
        Me.AnL3.Name = "AnL3"
        Me.AnL3.Size = New System.Drawing.Size(44, 20)
        Me.AnL3.TabIndex = 1
        '
        'AnV2
        '
        Me.AnV2.Location = New System.Drawing.Point(98, 109)
        Me.AnV2.Name = "AnV2"
        Me.AnV2.Size = New System.Drawing.Size(44, 20)
        Me.AnV2.TabIndex = 1
        '
        'AnAnz4
        '
        Me.AnAnz4.Location = New System.Drawing.Point(192, 69)
        Me.AnAnz4.Name = "AnAnz4"
        Me.AnAnz4.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz4.TabIndex = 1
        '
        'AnL2
        '
        Me.AnL2.Location = New System.Drawing.Point(98, 89)
        Me.AnL2.Name = "AnL2"
        Me.AnL2.Size = New System.Drawing.Size(44, 20)
        Me.AnL2.TabIndex = 1
        '
        'AnV1
        '
        Me.AnV1.Location = New System.Drawing.Point(51, 109)
        Me.AnV1.Name = "AnV1"
        Me.AnV1.Size = New System.Drawing.Size(44, 20)
        Me.AnV1.TabIndex = 1
        '
        'AnAnz3
        '
        Me.AnAnz3.Location = New System.Drawing.Point(145, 69)
        Me.AnAnz3.Name = "AnAnz3"
        Me.AnAnz3.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz3.TabIndex = 1
        '
        'AnL1
        '
        Me.AnL1.Location = New System.Drawing.Point(51, 89)
        Me.AnL1.Name = "AnL1"
        Me.AnL1.Size = New System.Drawing.Size(44, 20)
        Me.AnL1.TabIndex = 1
        '
        'AnAnz2
        '
        Me.AnAnz2.Location = New System.Drawing.Point(98, 69)
        Me.AnAnz2.Name = "AnAnz2"
        Me.AnAnz2.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz2.TabIndex = 1
        '
        'AnAnz1
        '
        Me.AnAnz1.Location = New System.Drawing.Point(51, 69)
        Me.AnAnz1.Name = "AnAnz1"
        Me.AnAnz1.Size = New System.Drawing.Size(44, 20)
        Me.AnAnz1.TabIndex = 1
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(9, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(199, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'AHTyp
        '
        Me.AHTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AHTyp.FormattingEnabled = True
        Me.AHTyp.Location = New System.Drawing.Point(325, 134)
        Me.AHTyp.Name = "AHTyp"
        Me.AHTyp.Size = New System.Drawing.Size(121, 21)
        Me.AHTyp.TabIndex = 3
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(526, 23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(214, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(177, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 431)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 10
        Me.Button13.Text = "Berechnen"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(550, 229)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(109, 23)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Verteidiger leeren"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(243, 214)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Einwohner"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.InterceptArrowKeys = False
        Me.NumericUpDown7.Location = New System.Drawing.Point(56, 230)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown7.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(383, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Aktuelle Verteidiger"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 233)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Mauer"
        '
        'Textbox6_1
        '
        Me.Textbox6_1.InterceptArrowKeys = False
        Me.Textbox6_1.Location = New System.Drawing.Point(225, 230)
        Me.Textbox6_1.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Textbox6_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Textbox6_1.Name = "Textbox6_1"
        Me.Textbox6_1.Size = New System.Drawing.Size(100, 20)
        Me.Textbox6_1.TabIndex = 9
        Me.Textbox6_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.InterceptArrowKeys = False
        Me.NumericUpDown3.Location = New System.Drawing.Point(165, 230)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown3.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.VGold)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.VerHKav)
        Me.GroupBox2.Controls.Add(Me.VerHInf)
        Me.GroupBox2.Controls.Add(Me.VerHBon)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.VP10)
        Me.GroupBox2.Controls.Add(Me.VP9)
        Me.GroupBox2.Controls.Add(Me.VP8)
        Me.GroupBox2.Controls.Add(Me.VP7)
        Me.GroupBox2.Controls.Add(Me.VP6)
        Me.GroupBox2.Controls.Add(Me.VP5)
        Me.GroupBox2.Controls.Add(Me.VP4)
        Me.GroupBox2.Controls.Add(Me.VP3)
        Me.GroupBox2.Controls.Add(Me.VP2)
        Me.GroupBox2.Controls.Add(Me.VP1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.VerV10)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.VerV9)
        Me.GroupBox2.Controls.Add(Me.VerL10)
        Me.GroupBox2.Controls.Add(Me.VerL9)
        Me.GroupBox2.Controls.Add(Me.VerV8)
        Me.GroupBox2.Controls.Add(Me.VerAnz10)
        Me.GroupBox2.Controls.Add(Me.VerL8)
        Me.GroupBox2.Controls.Add(Me.VerV7)
        Me.GroupBox2.Controls.Add(Me.VerAnz9)
        Me.GroupBox2.Controls.Add(Me.VerL7)
        Me.GroupBox2.Controls.Add(Me.VerV6)
        Me.GroupBox2.Controls.Add(Me.VerAnz8)
        Me.GroupBox2.Controls.Add(Me.VerL6)
        Me.GroupBox2.Controls.Add(Me.VerV5)
        Me.GroupBox2.Controls.Add(Me.VerAnz7)
        Me.GroupBox2.Controls.Add(Me.VerL5)
        Me.GroupBox2.Controls.Add(Me.VerV4)
        Me.GroupBox2.Controls.Add(Me.VerAnz6)
        Me.GroupBox2.Controls.Add(Me.VerL4)
        Me.GroupBox2.Controls.Add(Me.VerV3)
        Me.GroupBox2.Controls.Add(Me.VerAnz5)
        Me.GroupBox2.Controls.Add(Me.VerL3)
        Me.GroupBox2.Controls.Add(Me.VerV2)
        Me.GroupBox2.Controls.Add(Me.VerAnz4)
        Me.GroupBox2.Controls.Add(Me.VerL2)
        Me.GroupBox2.Controls.Add(Me.VerV1)
        Me.GroupBox2.Controls.Add(Me.VerAnz3)
        Me.GroupBox2.Controls.Add(Me.VerL1)
        Me.GroupBox2.Controls.Add(Me.VerAnz2)
        Me.GroupBox2.Controls.Add(Me.VerAnz1)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox2.Location = New System.Drawing.Point(6, 257)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(653, 168)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Verteidiger"
        '
        'VGold
        '
        Me.VGold.AutoSize = True
        Me.VGold.Location = New System.Drawing.Point(430, 137)
        Me.VGold.Name = "VGold"
        Me.VGold.Size = New System.Drawing.Size(77, 17)
        Me.VGold.TabIndex = 8
        Me.VGold.Text = "+10% Gold"
        Me.VGold.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(397, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "angegriffenes Dorf"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'VerHKav
        '
        Me.VerHKav.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.VerHKav.InterceptArrowKeys = False
        Me.VerHKav.Location = New System.Drawing.Point(367, 135)
        Me.VerHKav.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.VerHKav.Name = "VerHKav"
        Me.VerHKav.Size = New System.Drawing.Size(49, 20)
        Me.VerHKav.TabIndex = 7
        '
        'VerHInf
        '
        Me.VerHInf.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.VerHInf.InterceptArrowKeys = False
        Me.VerHInf.Location = New System.Drawing.Point(239, 135)
        Me.VerHInf.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.VerHInf.Name = "VerHInf"
        Me.VerHInf.Size = New System.Drawing.Size(49, 20)
        Me.VerHInf.TabIndex = 7
        '
        'VerHBon
        '
        Me.VerHBon.DecimalPlaces = 2
        Me.VerHBon.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.VerHBon.InterceptArrowKeys = False
        Me.VerHBon.Location = New System.Drawing.Point(111, 136)
        Me.VerHBon.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.VerHBon.Name = "VerHBon"
        Me.VerHBon.Size = New System.Drawing.Size(49, 20)
        Me.VerHBon.TabIndex = 7
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(516, 136)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(131, 23)
        Me.Button12.TabIndex = 6
        Me.Button12.Text = "Verteidiger hinzufügen"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(544, 106)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Dorf löschen"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(544, 58)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 42)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "Dorf hinzufügen"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'VP10
        '
        Me.VP10.Location = New System.Drawing.Point(487, 51)
        Me.VP10.Name = "VP10"
        Me.VP10.Size = New System.Drawing.Size(16, 16)
        Me.VP10.TabIndex = 5
        Me.VP10.TabStop = False
        '
        'VP9
        '
        Me.VP9.Location = New System.Drawing.Point(440, 51)
        Me.VP9.Name = "VP9"
        Me.VP9.Size = New System.Drawing.Size(16, 16)
        Me.VP9.TabIndex = 5
        Me.VP9.TabStop = False
        '
        'VP8
        '
        Me.VP8.Location = New System.Drawing.Point(393, 51)
        Me.VP8.Name = "VP8"
        Me.VP8.Size = New System.Drawing.Size(16, 16)
        Me.VP8.TabIndex = 5
        Me.VP8.TabStop = False
        '
        'VP7
        '
        Me.VP7.Location = New System.Drawing.Point(346, 51)
        Me.VP7.Name = "VP7"
        Me.VP7.Size = New System.Drawing.Size(16, 16)
        Me.VP7.TabIndex = 5
        Me.VP7.TabStop = False
        '
        'VP6
        '
        Me.VP6.Location = New System.Drawing.Point(299, 51)
        Me.VP6.Name = "VP6"
        Me.VP6.Size = New System.Drawing.Size(16, 16)
        Me.VP6.TabIndex = 5
        Me.VP6.TabStop = False
        '
        'VP5
        '
        Me.VP5.Location = New System.Drawing.Point(252, 51)
        Me.VP5.Name = "VP5"
        Me.VP5.Size = New System.Drawing.Size(16, 16)
        Me.VP5.TabIndex = 5
        Me.VP5.TabStop = False
        '
        'VP4
        '
        Me.VP4.Location = New System.Drawing.Point(205, 51)
        Me.VP4.Name = "VP4"
        Me.VP4.Size = New System.Drawing.Size(16, 16)
        Me.VP4.TabIndex = 5
        Me.VP4.TabStop = False
        '
        'VP3
        '
        Me.VP3.Location = New System.Drawing.Point(158, 51)
        Me.VP3.Name = "VP3"
        Me.VP3.Size = New System.Drawing.Size(16, 16)
        Me.VP3.TabIndex = 5
        Me.VP3.TabStop = False
        '
        'VP2
        '
        Me.VP2.Location = New System.Drawing.Point(111, 51)
        Me.VP2.Name = "VP2"
        Me.VP2.Size = New System.Drawing.Size(16, 16)
        Me.VP2.TabIndex = 5
        Me.VP2.TabStop = False
        '
        'VP1
        '
        Me.VP1.Location = New System.Drawing.Point(64, 51)
        Me.VP1.Name = "VP1"
        Me.VP1.Size = New System.Drawing.Size(16, 16)
        Me.VP1.TabIndex = 5
        Me.VP1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(571, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Volk"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(294, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Deff-Kavalerie"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(166, 138)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Deff-Infanterie"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(51, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Deff-Bonus"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Held"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Verluste"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Level"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Anzahl"
        '
        'VerV10
        '
        Me.VerV10.Location = New System.Drawing.Point(474, 109)
        Me.VerV10.Name = "VerV10"
        Me.VerV10.Size = New System.Drawing.Size(44, 20)
        Me.VerV10.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(284, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Name"
        '
        'VerV9
        '
        Me.VerV9.Location = New System.Drawing.Point(427, 109)
        Me.VerV9.Name = "VerV9"
        Me.VerV9.Size = New System.Drawing.Size(44, 20)
        Me.VerV9.TabIndex = 1
        '
        'VerL10
        '
        Me.VerL10.Location = New System.Drawing.Point(474, 89)
        Me.VerL10.Name = "VerL10"
        Me.VerL10.Size = New System.Drawing.Size(44, 20)
        Me.VerL10.TabIndex = 1
        '
        'VerL9
        '
        Me.VerL9.Location = New System.Drawing.Point(427, 89)
        Me.VerL9.Name = "VerL9"
        Me.VerL9.Size = New System.Drawing.Size(44, 20)
        Me.VerL9.TabIndex = 1
        '
        'VerV8
        '
        Me.VerV8.Location = New System.Drawing.Point(380, 109)
        Me.VerV8.Name = "VerV8"
        Me.VerV8.Size = New System.Drawing.Size(44, 20)
        Me.VerV8.TabIndex = 1
        '
        'VerAnz10
        '
        Me.VerAnz10.Location = New System.Drawing.Point(474, 69)
        Me.VerAnz10.Name = "VerAnz10"
        Me.VerAnz10.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz10.TabIndex = 1
        '
        'VerL8
        '
        Me.VerL8.Location = New System.Drawing.Point(380, 89)
        Me.VerL8.Name = "VerL8"
        Me.VerL8.Size = New System.Drawing.Size(44, 20)
        Me.VerL8.TabIndex = 1
        '
        'VerV7
        '
        Me.VerV7.Location = New System.Drawing.Point(333, 109)
        Me.VerV7.Name = "VerV7"
        Me.VerV7.Size = New System.Drawing.Size(44, 20)
        Me.VerV7.TabIndex = 1
        '
        'VerAnz9
        '
        Me.VerAnz9.Location = New System.Drawing.Point(427, 69)
        Me.VerAnz9.Name = "VerAnz9"
        Me.VerAnz9.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz9.TabIndex = 1
        '
        'VerL7
        '
        Me.VerL7.Location = New System.Drawing.Point(333, 89)
        Me.VerL7.Name = "VerL7"
        Me.VerL7.Size = New System.Drawing.Size(44, 20)
        Me.VerL7.TabIndex = 1
        '
        'VerV6
        '
        Me.VerV6.Location = New System.Drawing.Point(286, 109)
        Me.VerV6.Name = "VerV6"
        Me.VerV6.Size = New System.Drawing.Size(44, 20)
        Me.VerV6.TabIndex = 1
        '
        'VerAnz8
        '
        Me.VerAnz8.Location = New System.Drawing.Point(380, 69)
        Me.VerAnz8.Name = "VerAnz8"
        Me.VerAnz8.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz8.TabIndex = 1
        '
        'VerL6
        '
        Me.VerL6.Location = New System.Drawing.Point(286, 89)
        Me.VerL6.Name = "VerL6"
        Me.VerL6.Size = New System.Drawing.Size(44, 20)
        Me.VerL6.TabIndex = 1
        '
        'VerV5
        '
        Me.VerV5.Location = New System.Drawing.Point(239, 109)
        Me.VerV5.Name = "VerV5"
        Me.VerV5.Size = New System.Drawing.Size(44, 20)
        Me.VerV5.TabIndex = 1
        '
        'VerAnz7
        '
        Me.VerAnz7.Location = New System.Drawing.Point(333, 69)
        Me.VerAnz7.Name = "VerAnz7"
        Me.VerAnz7.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz7.TabIndex = 1
        '
        'VerL5
        '
        Me.VerL5.Location = New System.Drawing.Point(239, 89)
        Me.VerL5.Name = "VerL5"
        Me.VerL5.Size = New System.Drawing.Size(44, 20)
        Me.VerL5.TabIndex = 1
        '
        'VerV4
        '
        Me.VerV4.Location = New System.Drawing.Point(192, 109)
        Me.VerV4.Name = "VerV4"
        Me.VerV4.Size = New System.Drawing.Size(44, 20)
        Me.VerV4.TabIndex = 1
        '
        'VerAnz6
        '
        Me.VerAnz6.Location = New System.Drawing.Point(286, 69)
        Me.VerAnz6.Name = "VerAnz6"
        Me.VerAnz6.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz6.TabIndex = 1
        '
        'VerL4
        '
        Me.VerL4.Location = New System.Drawing.Point(192, 89)
        Me.VerL4.Name = "VerL4"
        Me.VerL4.Size = New System.Drawing.Size(44, 20)
        Me.VerL4.TabIndex = 1
        '
        'VerV3
        '
        Me.VerV3.Location = New System.Drawing.Point(145, 109)
        Me.VerV3.Name = "VerV3"
        Me.VerV3.Size = New System.Drawing.Size(44, 20)
        Me.VerV3.TabIndex = 1
        '
        'VerAnz5
        '
        Me.VerAnz5.Location = New System.Drawing.Point(239, 69)
        Me.VerAnz5.Name = "VerAnz5"
        Me.VerAnz5.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz5.TabIndex = 1
        '
        'VerL3
        '
        Me.VerL3.Location = New System.Drawing.Point(145, 89)
        Me.VerL3.Name = "VerL3"
        Me.VerL3.Size = New System.Drawing.Size(44, 20)
        Me.VerL3.TabIndex = 1
        '
        'VerV2
        '
        Me.VerV2.Location = New System.Drawing.Point(98, 109)
        Me.VerV2.Name = "VerV2"
        Me.VerV2.Size = New System.Drawing.Size(44, 20)
        Me.VerV2.TabIndex = 1
        '
        'VerAnz4
        '
        Me.VerAnz4.Location = New System.Drawing.Point(192, 69)
        Me.VerAnz4.Name = "VerAnz4"
        Me.VerAnz4.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz4.TabIndex = 1
        '
        'VerL2
        '
        Me.VerL2.Location = New System.Drawing.Point(98, 89)
        Me.VerL2.Name = "VerL2"
        Me.VerL2.Size = New System.Drawing.Size(44, 20)
        Me.VerL2.TabIndex = 1
        '
        'VerV1
        '
        Me.VerV1.Location = New System.Drawing.Point(51, 109)
        Me.VerV1.Name = "VerV1"
        Me.VerV1.Size = New System.Drawing.Size(44, 20)
        Me.VerV1.TabIndex = 1
        '
        'VerAnz3
        '
        Me.VerAnz3.Location = New System.Drawing.Point(145, 69)
        Me.VerAnz3.Name = "VerAnz3"
        Me.VerAnz3.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz3.TabIndex = 1
        '
        'VerL1
        '
        Me.VerL1.Location = New System.Drawing.Point(51, 89)
        Me.VerL1.Name = "VerL1"
        Me.VerL1.Size = New System.Drawing.Size(44, 20)
        Me.VerL1.TabIndex = 1
        '
        'VerAnz2
        '
        Me.VerAnz2.Location = New System.Drawing.Point(98, 69)
        Me.VerAnz2.Name = "VerAnz2"
        Me.VerAnz2.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz2.TabIndex = 1
        '
        'VerAnz1
        '
        Me.VerAnz1.Location = New System.Drawing.Point(51, 69)
        Me.VerAnz1.Name = "VerAnz1"
        Me.VerAnz1.Size = New System.Drawing.Size(44, 20)
        Me.VerAnz1.TabIndex = 1
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(9, 24)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(199, 21)
        Me.ComboBox3.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(214, 24)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(177, 20)
        Me.TextBox3.TabIndex = 1
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(526, 25)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox4.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(123, 233)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Palast"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(331, 230)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(208, 21)
        Me.ComboBox5.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.NumericUpDown_05)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.NumericUpDown_04)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.NumericUpDown_03)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.NumericUpDown_02)
        Me.TabPage2.Controls.Add(Me.NumericUpDown_01)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Button15)
        Me.TabPage2.Controls.Add(Me.TextBox64)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(671, 468)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Katapulte"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(41, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 15)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Optional:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(41, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(185, 15)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Notwendig (min. 1 Angabe):"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label40.Location = New System.Drawing.Point(53, 185)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(135, 13)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "Einwohner des Verteidigers"
        '
        'NumericUpDown_05
        '
        Me.NumericUpDown_05.Location = New System.Drawing.Point(207, 183)
        Me.NumericUpDown_05.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumericUpDown_05.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_05.Name = "NumericUpDown_05"
        Me.NumericUpDown_05.Size = New System.Drawing.Size(59, 20)
        Me.NumericUpDown_05.TabIndex = 9
        Me.NumericUpDown_05.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label41.Location = New System.Drawing.Point(53, 159)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(127, 13)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "Einwohner des Angreifers"
        '
        'NumericUpDown_04
        '
        Me.NumericUpDown_04.Location = New System.Drawing.Point(207, 157)
        Me.NumericUpDown_04.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumericUpDown_04.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_04.Name = "NumericUpDown_04"
        Me.NumericUpDown_04.Size = New System.Drawing.Size(59, 20)
        Me.NumericUpDown_04.TabIndex = 6
        Me.NumericUpDown_04.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(53, 133)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 13)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "Waffenlevel der Katapulte"
        '
        'NumericUpDown_03
        '
        Me.NumericUpDown_03.Location = New System.Drawing.Point(207, 131)
        Me.NumericUpDown_03.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_03.Name = "NumericUpDown_03"
        Me.NumericUpDown_03.Size = New System.Drawing.Size(59, 20)
        Me.NumericUpDown_03.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(53, 75)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(118, 13)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "Gebäudelevel des Ziels"
        '
        'NumericUpDown_02
        '
        Me.NumericUpDown_02.Location = New System.Drawing.Point(207, 73)
        Me.NumericUpDown_02.Name = "NumericUpDown_02"
        Me.NumericUpDown_02.Size = New System.Drawing.Size(59, 20)
        Me.NumericUpDown_02.TabIndex = 8
        '
        'NumericUpDown_01
        '
        Me.NumericUpDown_01.Location = New System.Drawing.Point(207, 49)
        Me.NumericUpDown_01.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown_01.Name = "NumericUpDown_01"
        Me.NumericUpDown_01.Size = New System.Drawing.Size(59, 20)
        Me.NumericUpDown_01.TabIndex = 7
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(53, 51)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Katapulte"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(62, 232)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "Berechnen"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(6, 302)
    End Sub
End Class
