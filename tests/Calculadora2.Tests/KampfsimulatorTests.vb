''' <summary>
''' Drives Form1's battle simulator through the Hilfen module. Each test starts a fresh window in
''' its own working folder, fills troop counts, levels and options, and clicks the buttons that add,
''' mark, delete and fight. It then checks the losses shown, private fields read by reflection, the
''' written statistics page and the message boxes answered on the way. The comments above two tests
''' trace the expected values from the inputs, and the asserted losses are those proportions applied
''' to each troop count and rounded. The last tests cover how attacker and defender sets are named,
''' kept through a restart via Speicher.xml, and deleted.
''' </summary>
Public Class KampfsimulatorTests
    ' 100 Legionäre L10 (40 Inf.), 10 Equites Caesaris (180 Kav.): offi 4642, offa 1800. Verteidiger (angegriffen):
    ' 50 Legionäre L5 (35/50); Dorf1 (Germanen): 20 Speerkämpfer (35/60), jeder Verteidiger für sich:
    ' nvert = ((1885*4642+2693*1800)/6442+42+2*5^2)*1,03^10 + (700*4642+1200*1800)/6442+92 = 3892,0, *4^0,2 = 5135,5.
    ' e = 1,5-0,08*log10(0,18) = 1,5596. Raubzug: x = 100*(5135,5/6442)^e = 70,22, proA = x/(x+100) = 0,4125.
    ' Angriff: proA = (5135,5/6442)^e = 0,7022, proV = 1.
    <Fact>
    Public Sub Kampf()
        Dim f = Starten()
        f.AnAnz1.Text = "100" : f.AnL1.Text = "10" : f.AnAnz6.Text = "10" : f.VerAnz1.Text = "50" : f.VerL1.Text = "5"
        f.Button11.PerformClick() : f.ComboBox4.SelectedIndex = 1 : f.VerAnz2.Text = "20" : f.Button12.PerformClick()
        ' NumericUpDown7 = 10 and NumericUpDown3 = 5 give the 1,03^10 and 5^2 terms above, and
        ' Textbox2/Textbox6_1 = 400/100 gives the factor 4^0,2.
        f.NumericUpDown7.Value = 10 : f.NumericUpDown3.Value = 5 : f.Textbox2.Value = 400 : f.Textbox6_1.Value = 100
        f.Button13.PerformClick()
        ' Raid: attackers lose proA of each count, 100*0,4125 = 41,25 gives 41 and 10*0,4125 gives
        ' 4; the defender's 20 lose 1-proA, 20*0,5875 = 11,75, so 12.
        Assert.Equal({"41", "4", "12"}, {f.AnV1.Text, f.AnV6.Text, f.VerV2.Text})
        f.RadioButton2.Checked = True
        f.Button13.PerformClick()
        ' Attack: 100*0,7022 gives 70 and 10*0,7022 gives 7, while proV = 1 takes all 20
        ' defenders.
        Assert.Equal({"70", "7", "20"}, {f.AnV1.Text, f.AnV6.Text, f.VerV2.Text})
        Assert.Equal(f.Sprache(50), f.ToolStripStatusLabel1.Text)
        Assert.Empty(Meldungen)
        Schliessen(f)
    End Sub

    ' Gallier: 100 Phalanx L2 (1545), 40 Schwertkämpfer (2600): 4145. 10 Legionäre L1: 355+42 = 397.
    ' Raubzug: x = 100*(397/4145)^(1,5-0,08*log10(0,15)) = 2,54, proA = x/(x+100) = 0,0248.
    ' Römer 500 Legionäre L5, 300 Prätorianer L10, 100 Equites Caesaris: offi 31991, offa 18000. Germanen 400 Keulenschwinger,
    ' 600 Speerkämpfer L3: (29959*31991+39645*18000)/49991+42+2*5^2 = 33538,6, *1,02^10*2^0,2 = 46962. Ein zweiter
    ' Verteidiger ohne Truppen bringt nur seine 42+2*5^2, *2^0,2 = 106.
    ''' <summary>A second current defender without troops adds no troops of the first once more.</summary>
    <Fact>
    Public Sub LeererZweiterVerteidiger()
        Dim f = Starten()
        f.AnAnz1.Text = "500" : f.AnL1.Text = "5" : f.AnAnz2.Text = "300" : f.AnL2.Text = "10" : f.AnAnz6.Text = "100" : f.Textbox2.Value = 800
        f.ComboBox4.SelectedIndex = 1 : f.VerAnz1.Text = "400" : f.VerAnz2.Text = "600" : f.VerL2.Text = "3" : f.Textbox6_1.Value = 400
        f.NumericUpDown7.Value = 10 : f.NumericUpDown3.Value = 5 : f.RadioButton2.Checked = True
        f.Button13.PerformClick()
        ' deffp is a private Long field holding the last fight's defence value; Feld reads it by
        ' reflection.
        Dim einer = Feld(f, "deffp")
        ' Adds a second current defender without troops.
        f.Button11.PerformClick() : f.Button12.PerformClick()
        f.Button13.PerformClick()
        ' 46962 + 106 = 47068: the empty defender adds only its own share, not the first one's
        ' troops again.
        Assert.Equal({46962L, 47068L}, {einer, Feld(f, "deffp")})
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Statistik()
        Dim f = Starten()
        f.ComboBox1.SelectedIndex = 2
        f.AnAnz1.Text = "100" : f.AnL1.Text = "2" : f.AnAnz2.Text = "40" : f.VerAnz1.Text = "10" : f.VerL1.Text = "1"
        ' Raid with proA = 0,0248: 100*0,0248 = 2,48 gives 2 and 40*0,0248 = 0,99 gives 1 lost;
        ' the 10 defenders lose 10*0,9752 = 9,75, so 10.
        f.Button13.PerformClick()
        ' Schreibt Statistik.html neben das Programm und öffnet sie.
        Dim fehler = Record.Exception(Sub() f.Button14.PerformClick())
        ' The page is written beside the program assembly, not in the working folder Starten made.
        Dim pfad = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "Statistik.html")
        Dim html = File.ReadAllText(pfad)
        Dim nullen = String.Concat(Enumerable.Repeat("<td>0</td>", 8))
        For Each teil In {"<th>Phalanx</th>", "<th>Anzahl</th><td>100</td><td>40</td>" & nullen, "<th>Level</th><td>2</td><td>0</td>" & nullen,
                          "<th>Verluste</th><td>2</td><td>1</td>" & nullen, "<th>Verluste</th><td>10</td><td>0</td>" & nullen, "Angriffswert: 4145", "Verteidigungswert: 397"}
            Assert.Contains(teil, html)
        Next
        Schliessen(f)
        Assert.Null(fehler)
        Assert.Equal(pfad & vbLf, Geoeffnet)
    End Sub

    <Fact>
    Public Sub KampfOhneVerteidigerOderMitZuGrossenWerten()
        Dim f = Starten()
        f.AnAnz1.Text = "100"
        ' Der einzige aktuelle Verteidiger wird gelöscht: nvert = 0.
        f.Button11.PerformClick()
        f.ComboBox3.SelectedItem = "Verteidiger"
        f.Button10.PerformClick()
        Assert.Empty(f.ComboBox5.Items)
        f.Button13.PerformClick()
        Assert.Equal(f.Sprache(50), f.ToolStripStatusLabel1.Text)
        ' 40*9E18 passt in kein Long.
        f.AnAnz1.Text = "9000000000000000000"
        f.Button13.PerformClick()
        ' Exactly these two boxes, in this order; the fight without a defender opened none.
        Assert.Equal({f.Sprache(135), f.Sprache(136)}, Meldungen.ToArray)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub SaetzeAnlegenUmbenennenLoeschenUndNeustart()
        Dim f = Starten()
        ' Angreifer und Verteidiger teilen sich die Namen.
        f.Button11.PerformClick()
        f.Button6.PerformClick()
        Assert.Equal("Dorf2", f.ComboBox2.SelectedItem)
        ' An empty name and Dorf1, already a defender's name, are both refused, and the box goes
        ' back to Dorf2.
        For Each abgelehnt In {"", "Dorf1"}
            Verlassen(f, "TextBox1_LostFocus", f.TextBox1, abgelehnt)
            Assert.Equal("Dorf2", f.TextBox1.Text)
        Next
        Verlassen(f, "TextBox1_LostFocus", f.TextBox1, "Rom")
        f.ComboBox1.SelectedIndex = 2 : f.AnAnz3.Text = "30" : f.AnL3.Text = "4"
        f.AnHBon.Value = 12.5D : f.AHP.Value = 300 : f.AHTyp.SelectedIndex = 2 : f.AGold.Checked = True : f.Textbox2.Value = 400
        f.ComboBox2.SelectedItem = "Angreifer"
        ' Switching sets shows Angreifer's own values, so Rom's entries stayed with Rom.
        Assert.Equal({"0", "0"}, {f.AnAnz3.Text, CStr(f.ComboBox1.SelectedIndex)})
        ' Antwort = 1 answers the delete question with No, so both sets stay; with 0 the selected
        ' Angreifer is deleted.
        Antwort = 1
        f.Button8.PerformClick()
        Assert.Equal({"Angreifer", "Rom"}, f.ComboBox2.Items.Cast(Of String))
        Antwort = 0
        f.Button8.PerformClick()
        Assert.Equal({"Rom"}, f.ComboBox2.Items.Cast(Of String))
        f.ComboBox3.SelectedItem = "Dorf1"
        Verlassen(f, "TextBox3_LostFocus", f.TextBox3, "Rom")
        ' Rom is taken by the attacker set, so the defender rename is refused too.
        Assert.Equal("Dorf1", f.TextBox3.Text)
        Verlassen(f, "TextBox3_LostFocus", f.TextBox3, "Burg")
        f.ComboBox4.SelectedIndex = 1 : f.VerAnz2.Text = "20" : f.VerL2.Text = "7"
        f.VerHBon.Value = 5.25D : f.VerHInf.Value = 100 : f.VerHKav.Value = 200 : f.VGold.Checked = True
        ' Burg wird das angegriffene Dorf.
        f.Button12.PerformClick()
        f.CheckBox1.Checked = True
        Dim ordner = Environment.CurrentDirectory
        ' Closing saves Speicher.xml in this folder; starting again there must bring back the
        ' values checked below.
        Schliessen(f)

        f = Starten(ordner)
        Assert.Equal({"Rom"}, f.ComboBox2.Items.Cast(Of String))
        Assert.Equal({"2", "30", "4", "2", "True"}, {CStr(f.ComboBox1.SelectedIndex), f.AnAnz3.Text, f.AnL3.Text, CStr(f.AHTyp.SelectedIndex), CStr(f.AGold.Checked)})
        Assert.Equal({12.5D, 300, 400}, {f.AnHBon.Value, f.AHP.Value, f.Textbox2.Value})
        Assert.Equal({"Burg"}, f.ComboBox5.Items.Cast(Of String))
        Assert.True(f.CheckBox1.Checked)
        f.ComboBox3.SelectedItem = "Burg"
        Assert.Equal({"1", "20", "7", "True"}, {CStr(f.ComboBox4.SelectedIndex), f.VerAnz2.Text, f.VerL2.Text, CStr(f.VGold.Checked)})
        Assert.Equal({5.25D, 100, 200}, {f.VerHBon.Value, f.VerHInf.Value, f.VerHKav.Value})
        f.ComboBox3.SelectedItem = "Verteidiger"
        f.Button10.PerformClick()
        Assert.Equal({"Burg"}, f.ComboBox3.Items.Cast(Of String))

        ' Daten-Menü: je ein leerer Satz bleibt.
        f.AngreiferLöschenToolStripMenuItem.PerformClick()
        f.VerteidigerLöschenToolStripMenuItem.PerformClick()
        Assert.Equal({"Angreifer"}, f.ComboBox2.Items.Cast(Of String))
        Assert.Equal("0", f.AnAnz3.Text)
        Assert.Equal({"Verteidiger"}, f.ComboBox3.Items.Cast(Of String))
        Assert.Equal({"Verteidiger"}, f.ComboBox5.Items.Cast(Of String))
        Assert.True(f.CheckBox1.Checked)
        ' Three boxes since the second Starten emptied the list, in this order, each answered with
        ' button 0.
        Assert.Equal({f.Sprache(135), f.Sprache(148), f.Sprache(149)}, Meldungen)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub NurDasAngegriffeneDorfIstAngegriffen()
        Dim f = Starten()
        f.Button11.PerformClick()
        f.Button12.PerformClick()
        Assert.False(f.CheckBox1.Checked)
        f.CheckBox1.Checked = True
        f.ComboBox5.SelectedItem = "Verteidiger"
        ' CheckBox1 shows the mark of the village selected in ComboBox5: Verteidiger is unmarked,
        ' while the True set just before stays with Dorf1.
        Assert.False(f.CheckBox1.Checked)
        ' Gelöscht wird der aktuelle Verteidiger vor dem gewählten.
        f.ComboBox5.SelectedItem = "Dorf1"
        f.ComboBox3.SelectedItem = "Verteidiger"
        f.Button10.PerformClick()
        ' Only Dorf1 remains current, and it still carries the attacked mark.
        Assert.Equal({"Dorf1"}, f.ComboBox5.Items.Cast(Of String))
        Assert.True(f.CheckBox1.Checked)
        Schliessen(f)
    End Sub

End Class
