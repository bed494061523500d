Partial Class Form1
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentAbschluss()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'TextBox58
        '
        Me.TextBox58.Size = New System.Drawing.Size(47, 20)
        Me.TextBox58.TabIndex = 5
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox40.Location = New System.Drawing.Point(386, 33)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(47, 20)
        Me.TextBox40.TabIndex = 5
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox35.Location = New System.Drawing.Point(151, 33)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(47, 20)
        Me.TextBox35.TabIndex = 5
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox57.Location = New System.Drawing.Point(245, 73)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(47, 20)
        Me.TextBox57.TabIndex = 5
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox48.Location = New System.Drawing.Point(292, 53)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(47, 20)
        Me.TextBox48.TabIndex = 5
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(671, 477)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Sitter"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(671, 477)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Ally-Aktionen"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(671, 477)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "Kontaktdaten"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(671, 477)
        Me.TabPage11.TabIndex = 5
        Me.TabPage11.Text = "Karte"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(671, 477)
        Me.TabPage12.TabIndex = 6
        Me.TabPage12.Text = "Admin-Optionen"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(5, 8)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(92, 16)
        Me.Label90.TabIndex = 13
        Me.Label90.Text = "Truppentool"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(354, 382)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.Text = "Feste berücksichtigen"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 589)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Resplan)
        Me.Controls.Add(Me.Truppentool)
        Me.Controls.Add(Me.WegZeitRechner)
        Me.Controls.Add(Me.Kulturpunkterechner)
        Me.Controls.Add(Me.Kampfsimulator)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Calculadora.2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Kampfsimulator.ResumeLayout(False)
        Me.Kampfsimulator.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnHBon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Textbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Textbox6_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.VerHKav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerHInf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerHBon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NumericUpDown_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.NumericUpDown_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Kulturpunkterechner.ResumeLayout(False)
        Me.Kulturpunkterechner.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WegZeitRechner.ResumeLayout(False)
        Me.WegZeitRechner.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Resplan.ResumeLayout(False)
        Me.Resplan.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Truppentool.ResumeLayout(False)
        Me.Truppentool.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
