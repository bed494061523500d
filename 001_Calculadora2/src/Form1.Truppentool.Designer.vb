Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentTruppentool()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Column6
        '
        Me.Column6.HeaderText = ""
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Width = 20
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column7.HeaderText = "Name"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 60
        '
        'Column13
        '
        Me.Column13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column13.HeaderText = "Lv"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 44
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column8.HeaderText = "H"
        Me.Column8.Name = "Column8"
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column8.Width = 40
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column9.HeaderText = "L"
        Me.Column9.Name = "Column9"
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column9.Width = 38
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column10.HeaderText = "E"
        Me.Column10.Name = "Column10"
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column10.Width = 39
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column11.HeaderText = "G"
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.Width = 40
        '
        'Column12
        '
        Me.Column12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column12.HeaderText = "Zeit"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 50
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(28, 341)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(230, 21)
        Me.ComboBox14.TabIndex = 10
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(28, 320)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(134, 13)
        Me.Label121.TabIndex = 9
        Me.Label121.Text = "Gespielte Sprache wählen:"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(19, 27)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(302, 54)
        Me.Label119.TabIndex = 4
        Me.Label119.Text = "Kopieren Sie ihre Ressourcen-Ansicht, Ihre Gebäudeansicht oder die aktuell erbaub" & _
            "aren Gebäude eines Leeren Feldes mit strg + a und strg + c und kopieren Sie sie i" & _
            "n das Fenster"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(95, 435)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(163, 23)
        Me.Button35.TabIndex = 2
        Me.Button35.Text = "Verarbeiten"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(6, 438)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(64, 15)
        Me.Label120.TabIndex = 0
        Me.Label120.Text = "Schritt 3:"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(6, 221)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(64, 15)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "Schritt 2:"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(6, 4)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 15)
        Me.Label114.TabIndex = 0
        Me.Label114.Text = "Schritt 1:"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(70, 223)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(230, 97)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = resources.GetString("Label115.Text")
        '
        'Truppentool
        '
        Me.Truppentool.Controls.Add(Me.Label102)
        Me.Truppentool.Controls.Add(Me.ComboBox13)
        Me.Truppentool.Controls.Add(Me.TabControl3)
        Me.Truppentool.Controls.Add(Me.Label90)
        Me.Truppentool.Location = New System.Drawing.Point(213, 30)
        Me.Truppentool.Name = "Truppentool"
        Me.Truppentool.Size = New System.Drawing.Size(690, 536)
        Me.Truppentool.TabIndex = 22
        Me.Truppentool.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(323, 8)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(101, 13)
        Me.Label102.TabIndex = 16
        Me.Label102.Text = "aktuelle Verbindung"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(432, 4)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(254, 21)
        Me.ComboBox13.TabIndex = 15
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Location = New System.Drawing.Point(8, 30)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(679, 503)
        Me.TabControl3.TabIndex = 14
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TabControl5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(671, 477)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Verbindung verwalten"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage15)
        Me.TabControl5.Controls.Add(Me.TabPage16)
        Me.TabControl5.Controls.Add(Me.TabPage17)
        Me.TabControl5.Controls.Add(Me.TabPage18)
        Me.TabControl5.Location = New System.Drawing.Point(10, 9)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(649, 454)
        Me.TabControl5.TabIndex = 9
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.CheckBox4)
        Me.TabPage15.Controls.Add(Me.Button28)
        Me.TabPage15.Controls.Add(Me.ComboBox16)
        Me.TabPage15.Controls.Add(Me.ComboBox17)
        Me.TabPage15.Controls.Add(Me.Label103)
        Me.TabPage15.Controls.Add(Me.ComboBox11)
        Me.TabPage15.Controls.Add(Me.TextBox25)
        Me.TabPage15.Controls.Add(Me.Label105)
        Me.TabPage15.Controls.Add(Me.Label101)
        Me.TabPage15.Controls.Add(Me.Button29)
        Me.TabPage15.Controls.Add(Me.TextBox23)
        Me.TabPage15.Controls.Add(Me.Label100)
        Me.TabPage15.Controls.Add(Me.TextBox24)
        Me.TabPage15.Controls.Add(Me.Button27)
        Me.TabPage15.Controls.Add(Me.Label99)
        Me.TabPage15.Controls.Add(Me.Label107)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(641, 428)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "Einloggen"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(119, 251)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(291, 46)
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "Eintrag beim Schließen von Calculadora.2 entfernen. Erfordert erneutes Einloggen " & _
            "bei jedem Start."
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Enabled = False
        Me.Button28.Location = New System.Drawing.Point(317, 326)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(143, 23)
        Me.Button28.TabIndex = 8
        Me.Button28.Text = "Einloggen"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox16.Location = New System.Drawing.Point(216, 218)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox16.TabIndex = 9
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(216, 80)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox17.TabIndex = 9
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(114, 84)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(79, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Server-Adresse"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(216, 109)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox11.TabIndex = 9
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(216, 138)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(187, 20)
        Me.TextBox25.TabIndex = 2
        Me.TextBox25.UseSystemPasswordChar = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(116, 195)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(50, 13)
        Me.Label105.TabIndex = 7
        Me.Label105.Text = "Passwort"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(116, 114)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(68, 13)
        Me.Label101.TabIndex = 7
        Me.Label101.Text = "Allianz-Name"
        '
        'Button29
        '
        Me.Button29.Enabled = False
        Me.Button29.Location = New System.Drawing.Point(114, 326)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(143, 23)
        Me.Button29.TabIndex = 8
        Me.Button29.Text = "Registrieren"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(216, 165)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(187, 20)
        Me.TextBox23.TabIndex = 2
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(116, 168)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(70, 13)
        Me.Label100.TabIndex = 7
        Me.Label100.Text = "Spieler-Name"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(216, 192)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(187, 20)
        Me.TextBox24.TabIndex = 2
        Me.TextBox24.UseSystemPasswordChar = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(438, 108)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(143, 23)
        Me.Button27.TabIndex = 8
        Me.Button27.Text = "Allianz-Namen erhalten"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(116, 142)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(83, 13)
        Me.Label99.TabIndex = 7
        Me.Label99.Text = "Allianz-Passwort"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(117, 223)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(20, 13)
        Me.Label107.TabIndex = 7
        Me.Label107.Text = "Art"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.RadioButton11)
        Me.TabPage16.Controls.Add(Me.RadioButton10)
        Me.TabPage16.Controls.Add(Me.Button30)
        Me.TabPage16.Controls.Add(Me.ComboBox12)
        Me.TabPage16.Controls.Add(Me.Label104)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(641, 428)
        Me.TabPage16.TabIndex = 1
        Me.TabPage16.Text = "Account löschen"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(112, 134)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(209, 17)
        Me.RadioButton11.TabIndex = 12
        Me.RadioButton11.Text = "Nur Verbindung in Calculadora löschen"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(112, 111)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(141, 17)
        Me.RadioButton10.TabIndex = 12
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Spieler in Allianz löschen"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(110, 188)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(143, 23)
        Me.Button30.TabIndex = 8
        Me.Button30.Text = "Löschen"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(195, 60)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(321, 21)
        Me.ComboBox12.TabIndex = 9
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(110, 63)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(43, 13)
        Me.Label104.TabIndex = 10
        Me.Label104.Text = "Eintrag:"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.ComboBox18)
        Me.TabPage17.Controls.Add(Me.ComboBox15)
        Me.TabPage17.Controls.Add(Me.Button26)
        Me.TabPage17.Controls.Add(Me.TextBox18)
        Me.TabPage17.Controls.Add(Me.Label108)
        Me.TabPage17.Controls.Add(Me.Label97)
        Me.TabPage17.Controls.Add(Me.Label92)
        Me.TabPage17.Controls.Add(Me.Label95)
        Me.TabPage17.Controls.Add(Me.Label106)
        Me.TabPage17.Controls.Add(Me.Label93)
        Me.TabPage17.Controls.Add(Me.Label96)
        Me.TabPage17.Controls.Add(Me.TextBox19)
        Me.TabPage17.Controls.Add(Me.Label94)
        Me.TabPage17.Controls.Add(Me.TextBox20)
        Me.TabPage17.Controls.Add(Me.TextBox26)
        Me.TabPage17.Controls.Add(Me.TextBox21)
        Me.TabPage17.Controls.Add(Me.TextBox22)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(641, 428)
        Me.TabPage17.TabIndex = 2
        Me.TabPage17.Text = "Allianz anlegen"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(273, 49)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox18.TabIndex = 10
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox15.Location = New System.Drawing.Point(272, 238)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox15.TabIndex = 9
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(337, 336)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(123, 23)
        Me.Button26.TabIndex = 8
        Me.Button26.Text = "Allianz erstellen"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(273, 76)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(187, 20)
        Me.TextBox18.TabIndex = 1
        Me.TextBox18.UseSystemPasswordChar = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(162, 243)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(20, 13)
        Me.Label108.TabIndex = 7
        Me.Label108.Text = "Art"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(162, 214)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(50, 13)
        Me.Label97.TabIndex = 7
        Me.Label97.Text = "Passwort"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(161, 52)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(79, 13)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Server-Adresse"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(162, 146)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(83, 13)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Allianz-Passwort"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(162, 284)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 13)
        Me.Label106.TabIndex = 7
        Me.Label106.Text = "Welt"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(161, 81)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(84, 13)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "Server-Passwort"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(162, 185)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(66, 13)
        Me.Label96.TabIndex = 7
        Me.Label96.Text = "Allianz-Leiter"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(273, 115)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(187, 20)
        Me.TextBox19.TabIndex = 2
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(162, 118)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(68, 13)
        Me.Label94.TabIndex = 7
        Me.Label94.Text = "Allianz-Name"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(272, 143)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(187, 20)
        Me.TextBox20.TabIndex = 2
        Me.TextBox20.UseSystemPasswordChar = True
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(272, 280)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(187, 20)
        Me.TextBox26.TabIndex = 2
        Me.TextBox26.Text = "welt1.travian.de"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(272, 182)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(187, 20)
        Me.TextBox21.TabIndex = 2
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(272, 210)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(187, 20)
        Me.TextBox22.TabIndex = 2
        Me.TextBox22.UseSystemPasswordChar = True
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Button22)
        Me.TabPage18.Controls.Add(Me.Label91)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(641, 428)
        Me.TabPage18.TabIndex = 3
        Me.TabPage18.Text = "Server einrichten"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(215, 195)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(154, 23)
        Me.Button22.TabIndex = 2
        Me.Button22.Text = "Neuen Server einrichten"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(17, 133)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(574, 44)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "Um einen neuen Server einzurichten, klicken Sie einfach auf den Button. Sie benöt" & _
            "igen dafür die Anmeldeinformationen zu einem Konto mit ftp-Zugang und einer MySQ" & _
            "L-Datenbank."
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button34)
        Me.TabPage7.Controls.Add(Me.Button33)
        Me.TabPage7.Controls.Add(Me.Button32)
        Me.TabPage7.Controls.Add(Me.Label112)
        Me.TabPage7.Controls.Add(Me.Label135)
        Me.TabPage7.Controls.Add(Me.Label118)
        Me.TabPage7.Controls.Add(Me.Label113)
        Me.TabPage7.Controls.Add(Me.Label111)
        Me.TabPage7.Controls.Add(Me.DataGridView2)
        Me.TabPage7.Controls.Add(Me.Button31)
        Me.TabPage7.Controls.Add(Me.WebBrowser2)
        Me.TabPage7.Controls.Add(Me.Label98)
        Me.TabPage7.Controls.Add(Me.Panel5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(671, 477)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Eigene Truppen"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Enabled = False
        Me.Button34.Location = New System.Drawing.Point(578, 130)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(75, 23)
        Me.Button34.TabIndex = 7
        Me.Button34.Text = "Abbrechen"
        Me.Button34.UseVisualStyleBackColor = True
        Me.Button34.Visible = False
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(578, 101)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(75, 23)
        Me.Button33.TabIndex = 7
        Me.Button33.Text = "Löschen"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(578, 72)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 23)
        Me.Button32.TabIndex = 7
        Me.Button32.Text = "Editieren"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(316, 73)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(48, 13)
        Me.Label112.TabIndex = 6
        Me.Label112.Text = "Herkunft"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(6, 136)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(74, 13)
        Me.Label135.TabIndex = 6
        Me.Label135.Text = "Rüstungslevel"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(6, 116)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(64, 13)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "Waffenlevel"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(8, 96)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(39, 13)
        Me.Label113.TabIndex = 6
        Me.Label113.Text = "Anzahl"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(6, 73)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(47, 13)
        Me.Label111.TabIndex = 6
        Me.Label111.Text = "Standort"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Herkunft, Me.Standort, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26})
        Me.DataGridView2.Location = New System.Drawing.Point(8, 163)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(659, 308)
        Me.DataGridView2.TabIndex = 3
        '
        'Herkunft
        '
        Me.Herkunft.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Herkunft.HeaderText = "Herkunft"
        Me.Herkunft.MinimumWidth = 150
        Me.Herkunft.Name = "Herkunft"
        Me.Herkunft.ReadOnly = True
        Me.Herkunft.Width = 150
        '
        'Standort
        '
        Me.Standort.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Standort.HeaderText = "Standort"
        Me.Standort.MinimumWidth = 150
        Me.Standort.Name = "Standort"
        Me.Standort.ReadOnly = True
        Me.Standort.Width = 150
        '
        'Column14
        '
        Me.Column14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column14.HeaderText = ""
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 19
        '
        'Column15
        '
        Me.Column15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column15.HeaderText = ""
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 19
        '
        'Column16
        '
        Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column16.HeaderText = ""
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Width = 19
        '
        'Column17
        '
        Me.Column17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column17.HeaderText = ""
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Width = 19
        '
        'Column18
        '
        Me.Column18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column18.HeaderText = ""
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Width = 19
        '
        'Column19
        '
        Me.Column19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column19.HeaderText = ""
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Width = 19
        '
        'Column20
        '
        Me.Column20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column20.HeaderText = ""
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        Me.Column20.Width = 19
        '
        'Column21
        '
        Me.Column21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column21.HeaderText = ""
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column21.Width = 19
        '
        'Column22
        '
        Me.Column22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column22.HeaderText = ""
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Width = 19
        '
        'Column23
        '
        Me.Column23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column23.HeaderText = ""
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.Width = 19
        '
        'Column24
        '
        Me.Column24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column24.HeaderText = ""
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.Width = 19
        '
        'Column25
        '
        Me.Column25.HeaderText = ""
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column25.Width = 30
        '
        'Column26
        '
        Me.Column26.HeaderText = ""
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column26.Width = 30
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(460, 12)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(75, 23)
        Me.Button31.TabIndex = 2
        Me.Button31.Text = "test"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.AllowNavigation = False
        Me.WebBrowser2.AllowWebBrowserDrop = False
        Me.WebBrowser2.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser2.Location = New System.Drawing.Point(331, 7)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(322, 49)
        Me.WebBrowser2.TabIndex = 1
        Me.WebBrowser2.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(14, 12)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(307, 48)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "Kopieren Sie hier ihren Versammlungsplatz ein, um die Truppen automatisch erfasse" & _
            "n zu lassen"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TextBox29)
        Me.Panel5.Controls.Add(Me.TextBox17)
        Me.Panel5.Controls.Add(Me.TextBox27)
        Me.Panel5.Controls.Add(Me.TextBox32)
        Me.Panel5.Controls.Add(Me.TextBox42)
        Me.Panel5.Controls.Add(Me.TextBox36)
        Me.Panel5.Controls.Add(Me.TextBox52)
        Me.Panel5.Controls.Add(Me.TextBox43)
        Me.Panel5.Controls.Add(Me.TextBox33)
        Me.Panel5.Controls.Add(Me.TextBox31)
        Me.Panel5.Controls.Add(Me.TextBox53)
        Me.Panel5.Controls.Add(Me.TextBox28)
        Me.Panel5.Controls.Add(Me.TextBox44)
        Me.Panel5.Controls.Add(Me.TextBox30)
        Me.Panel5.Controls.Add(Me.TextBox37)
        Me.Panel5.Controls.Add(Me.TextBox61)
        Me.Panel5.Controls.Add(Me.TextBox54)
        Me.Panel5.Controls.Add(Me.TextBox51)
        Me.Panel5.Controls.Add(Me.TextBox45)
        Me.Panel5.Controls.Add(Me.TextBox60)
        Me.Panel5.Controls.Add(Me.TextBox34)
        Me.Panel5.Controls.Add(Me.TextBox41)
        Me.Panel5.Controls.Add(Me.TextBox55)
        Me.Panel5.Controls.Add(Me.TextBox50)
        Me.Panel5.Controls.Add(Me.TextBox46)
        Me.Panel5.Controls.Add(Me.TextBox59)
        Me.Panel5.Controls.Add(Me.TextBox38)
        Me.Panel5.Controls.Add(Me.TextBox39)
        Me.Panel5.Controls.Add(Me.TextBox56)
        Me.Panel5.Controls.Add(Me.TextBox49)
        Me.Panel5.Controls.Add(Me.TextBox47)
        Me.Panel5.Controls.Add(Me.TextBox58)
        Me.Panel5.Controls.Add(Me.TextBox40)
        Me.Panel5.Controls.Add(Me.TextBox35)
        Me.Panel5.Controls.Add(Me.TextBox57)
        Me.Panel5.Controls.Add(Me.TextBox48)
        Me.Panel5.Location = New System.Drawing.Point(75, 60)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(489, 100)
        Me.Panel5.TabIndex = 8
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox29.Location = New System.Drawing.Point(300, 10)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(100, 20)
        Me.TextBox29.TabIndex = 5
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox17.Location = New System.Drawing.Point(10, 10)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(100, 20)
        Me.TextBox17.TabIndex = 5
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox27.Location = New System.Drawing.Point(112, 10)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(39, 20)
        Me.TextBox27.TabIndex = 5
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox32.Location = New System.Drawing.Point(10, 33)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(47, 20)
        Me.TextBox32.TabIndex = 5
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox42.Location = New System.Drawing.Point(10, 53)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(47, 20)
        Me.TextBox42.TabIndex = 5
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox36.Location = New System.Drawing.Point(198, 33)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(47, 20)
        Me.TextBox36.TabIndex = 5
        '
        'TextBox52
        '
        Me.TextBox52.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox52.Location = New System.Drawing.Point(10, 73)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(47, 20)
        Me.TextBox52.TabIndex = 5
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox43.Location = New System.Drawing.Point(57, 53)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(47, 20)
        Me.TextBox43.TabIndex = 5
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox33.Location = New System.Drawing.Point(57, 33)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(47, 20)
        Me.TextBox33.TabIndex = 5
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox31.Location = New System.Drawing.Point(441, 10)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(39, 20)
        Me.TextBox31.TabIndex = 5
        '
        'TextBox53
        '
        Me.TextBox53.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox53.Location = New System.Drawing.Point(57, 73)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(47, 20)
        Me.TextBox53.TabIndex = 5
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox28.Location = New System.Drawing.Point(151, 10)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(39, 20)
        Me.TextBox28.TabIndex = 5
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox44.Location = New System.Drawing.Point(104, 53)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(47, 20)
        Me.TextBox44.TabIndex = 5
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox30.Location = New System.Drawing.Point(402, 10)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(39, 20)
        Me.TextBox30.TabIndex = 5
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox37.Location = New System.Drawing.Point(245, 33)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(47, 20)
        Me.TextBox37.TabIndex = 5
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox61.Location = New System.Drawing.Point(433, 73)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(47, 20)
        Me.TextBox61.TabIndex = 5
        '
        'TextBox54
        '
        Me.TextBox54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox54.Location = New System.Drawing.Point(104, 73)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(47, 20)
        Me.TextBox54.TabIndex = 5
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox51.Location = New System.Drawing.Point(433, 53)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(47, 20)
        Me.TextBox51.TabIndex = 5
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox45.Location = New System.Drawing.Point(151, 53)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(47, 20)
        Me.TextBox45.TabIndex = 5
        '
        'TextBox60
        '
        Me.TextBox60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox60.Location = New System.Drawing.Point(386, 73)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(47, 20)
        Me.TextBox60.TabIndex = 5
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox34.Location = New System.Drawing.Point(104, 33)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(47, 20)
        Me.TextBox34.TabIndex = 5
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox41.Location = New System.Drawing.Point(433, 33)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(47, 20)
        Me.TextBox41.TabIndex = 5
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox55.Location = New System.Drawing.Point(151, 73)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(47, 20)
        Me.TextBox55.TabIndex = 5
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox50.Location = New System.Drawing.Point(386, 53)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(47, 20)
        Me.TextBox50.TabIndex = 5
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox46.Location = New System.Drawing.Point(198, 53)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(47, 20)
        Me.TextBox46.TabIndex = 5
        '
        'TextBox59
        '
        Me.TextBox59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox59.Location = New System.Drawing.Point(339, 73)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(47, 20)
        Me.TextBox59.TabIndex = 5
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox38.Location = New System.Drawing.Point(292, 33)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(47, 20)
        Me.TextBox38.TabIndex = 5
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox39.Location = New System.Drawing.Point(339, 33)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(47, 20)
        Me.TextBox39.TabIndex = 5
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox56.Location = New System.Drawing.Point(198, 73)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(47, 20)
        Me.TextBox56.TabIndex = 5
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox49.Location = New System.Drawing.Point(339, 53)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(47, 20)
        Me.TextBox49.TabIndex = 5
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox47.Location = New System.Drawing.Point(245, 53)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(47, 20)
        Me.TextBox47.TabIndex = 5
        '
        'TextBox58
        '
        Me.TextBox58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox58.Location = New System.Drawing.Point(292, 73)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
    End Sub

End Class
