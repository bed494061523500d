''' <summary>The calculators of Form1 and the data they keep, worked as the user does after the start.</summary>
Public Class RechnerTests
    Private Shared Function Liste(ByVal box As ComboBox) As String()
        ' Cast(Of String) throws if any item is not a string.
        Return box.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>Runs the click handler of a button on a tab not shown and returns the result field's text.</summary>
    Private Shared Function Klick(ByVal f As Form1, ByVal knopf As Button, ByVal ergebnis As Control) As String
        ' The handler name comes from the button name plus "_Click"; calling it directly works
        ' where PerformClick would not raise Click on a control that cannot be selected.
        Aufruf(f, knopf.Name & "_Click", knopf, EventArgs.Empty)
        Return ergebnis.Text
    End Function

    <Fact>
    Public Sub Katapulte()
        ' S is the form's language table, so every expected text is built from its entries plus
        ' the numbers, whatever language is loaded.
        Dim f = Starten(), S = f.Sprache
        f.NumericUpDown_02.Value = 10
        ' Each click rebuilds the text from the current field values; with only NumericUpDown_02
        ' at 10 the text is S(122) with 14.
        Assert.Equal(S(122) & "14" & S(123), Klick(f, f.Button15, f.TextBox64))
        f.NumericUpDown_01.Value = 14
        ' With NumericUpDown_01 at 14 the text switches to the S(126) form and shows 10 and 14; at
        ' 5 (next assert) it uses S(127) with 5 and 14.
        Assert.Equal(S(126) & vbCrLf & vbCrLf & S(128) & "10" & S(129) & "14" & S(130), Klick(f, f.Button15, f.TextBox64))
        f.NumericUpDown_01.Value = 5
        Assert.Equal(S(127) & vbCrLf & vbCrLf & S(128) & "5" & S(129) & "14" & S(130), Klick(f, f.Button15, f.TextBox64))
        f.NumericUpDown_02.Value = 0
        ' With NumericUpDown_02 back at 0 the text is S(124) around the value 5 of
        ' NumericUpDown_01.
        Assert.Equal(S(124) & "5" & S(125), Klick(f, f.Button15, f.TextBox64))
        ' Waffenlevel 10: 0,98^10 = 0,817; 115*0,817/8 = 11,7 und Wurzel(14*8/0,817-4,75)-0,5 = 11,0.
        f.NumericUpDown_02.Value = 10 : f.NumericUpDown_01.Value = 14 : f.NumericUpDown_03.Value = 10
        ' Setting the third field to 10 moves the two numbers from 10 and 14 to 11 and 12, while
        ' the first two fields keep their earlier values.
        Assert.Equal(S(126) & vbCrLf & vbCrLf & S(128) & "11" & S(129) & "12" & S(130), Klick(f, f.Button15, f.TextBox64))
        Schliessen(f)
    End Sub

    ''' <summary>100 scouts against 50; then 10, who all die. The scouts needed stay 29 however many the user has.</summary>
    <Fact>
    Public Sub Spaeher()
        Dim f = Starten(), S = f.Sprache
        f.NumericUpDown_1.Value = 100 : f.NumericUpDown_2.Value = 50
        ' Three parts are separated by blank lines; 100 against 50 gives 85, 175 and 29.
        Assert.Equal(S(116) & "85" & S(117) & vbCrLf & vbCrLf & S(118) & "175" & S(119) & vbCrLf & vbCrLf & S(120) & "29" & S(121), Klick(f, f.Button16, f.TextBox65))
        f.NumericUpDown_1.Value = 10
        ' With 10 scouts the first part becomes S(115) alone, with no number, and the second part
        ' falls from 175 to 18.
        Assert.Equal(S(115) & vbCrLf & vbCrLf & S(118) & "18" & S(119) & vbCrLf & vbCrLf & S(120) & "29" & S(121), Klick(f, f.Button16, f.TextBox65))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub KulturDoerfer()
        Dim f = Starten(), S = f.Sprache
        ' Button2 brings up the tab that holds K5 and ComboBox6 before any of its fields are used.
        f.Button2.PerformClick()
        ' K5 is 3 before Button9 adds the second village, and it is set to 4 only after the
        ' rename; selecting index 0 gives back 3 and index 1 gives 4, so each village keeps its
        ' own value.
        f.K5.Value = 3 : f.Button9.PerformClick()
        ' The rename goes through the LostFocus handler, as it would when the user leaves the box.
        Verlassen(f, "TextBox5_LostFocus", f.TextBox5, "Zweites")
        f.K5.Value = 4
        Assert.Equal({"Neues Dorf", "Zweites"}, Liste(f.ComboBox6))
        f.ComboBox6.SelectedIndex = 0 : Assert.Equal(3D, f.K5.Value)
        f.ComboBox6.SelectedIndex = 1 : Assert.Equal(4D, f.K5.Value)
        ' Antwort is set before each click; both clicks show the prompt S(159), but only one
        ' village (Zweites, selected at index 1) is removed, so only one of the two answers
        ' carries out the deletion.
        Antwort = 1 : f.Button17.PerformClick()
        Antwort = 0 : f.Button17.PerformClick()
        Assert.Equal({S(159), S(159)}, Meldungen)
        Assert.Equal({"Neues Dorf"}, Liste(f.ComboBox6))
        ' Deleting all villages still leaves the default entry and resets K5 to 0.
        f.DörferLöschenToolStripMenuItem1.PerformClick()
        Assert.Equal({"Neues Dorf"}, Liste(f.ComboBox6))
        Assert.Equal(0D, f.K5.Value)
        Schliessen(f)
    End Sub

    ''' <summary>5000 points missing at 1000 a day; town halls at K1 and K11 hold the festivals of resource Fest.</summary>
    <Fact>
    Public Sub KulturUndLos()
        Dim f = Starten(), S = f.Sprache
        f.Button2.PerformClick()
        ' 3000 and 1000 per day, with town hall levels at K1 and K11, give the 5000 missing points
        ' and the day counts checked below.
        f.NumericUpDown1.Value = 3000 : f.NumericUpDown2.Value = 1000 : f.NumericUpDown4.Value = 3
        f.K1.Value = 1 : f.K11.Value = 1 : f.NumericUpDown8.Value = 100 : f.CheckBox5.Checked = True
        f.Button18.PerformClick()
        Assert.Equal(S(169) & "5000" & vbCrLf & S(170) & "0" & S(171) & vbCrLf & vbCrLf &
            S(163) & "5" & S(164) & "0:0:0" & S(165) & vbCrLf & vbCrLf &
            S(166) & "0" & S(164) & "12:0:0" & S(167) & vbCrLf & S(168) & "2" & S(164) & "0:0:0" & S(167) & vbCrLf & vbCrLf &
            S(200) & "2.12:01:40" & vbCrLf & S(201) & "32000" & S(204) & "33250" & S(205) & "29700" & S(206) & "6700" & S(207) & vbCrLf & vbCrLf &
            S(202) & "3.00:01:40" & vbCrLf & S(203) & "29700" & S(204) & "33250" & S(205) & "32000" & S(206) & "6700" & S(207), f.TextBox4.Text)
        ' belegung joins the texts of fields B1 to B20 into one string, one character per field,
        ' so a digit's position names its field.
        Dim belegung = Function() String.Join("", Enumerable.Range(1, 20).Select(Function(i) f.Kulturpunkterechner.Controls("B" & i).Text))
        f.Button19.PerformClick()
        ' After Button19, B1 reads 2 and B11 reads 3; after Button20, only B11 is left, with 1.
        Assert.Equal("20000000003000000000", belegung())
        f.Button20.PerformClick()
        Assert.Equal("00000000001000000000", belegung())
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub WegZeit()
        Dim f = Starten(), S = f.Sprache
        f.Button3.PerformClick()
        f.ComboBox7.SelectedIndex = 0
        ' The link handler is called with a LinkLabel.Link of Nothing, because no real click on a
        ' link takes place.
        Aufruf(f, "LinkLabel1_LinkClicked", f.LinkLabel1, New LinkLabelLinkClickedEventArgs(Nothing))
        ' Offsets of 30 and 40 give a distance of 50 (the square root of 900 + 1600), which is the
        ' first number in the result.
        f.TextBox8.Value = 30 : f.TextBox9.Value = 40 : f.NumericUpDown5.Value = 2
        f.Button21.PerformClick()
        Assert.Equal(S(175) & "50" & S(176) & "0" & S(164) & "15:33:20" & S(177) & vbCrLf & vbCrLf & S(178) & "Feuerkatapult" & S(179) & "3" & S(180) & vbCrLf & vbCrLf & S(181) & "Equites Legati" & S(179) & "16" & S(180), f.TextBox10.Text)
        ' The second tab finds the Feuerkatapult at the first tab's time at Turnierplatz level 2.
        f.TabControl2.SelectedIndex = 1
        f.TextBox12.Value = 15 : f.TextBox13.Value = 33 : f.TextBox14.Value = 20
        f.Button21.PerformClick()
        Assert.Contains(S(196) & "2:" & vbNewLine & "Feuerkatapult    3    15:33:20" & vbNewLine, f.TextBox10.Text)
        ' With TextBox9 at 0 the distance falls to 30, and the 6:00:00 asked for on the second tab
        ' yields the S(197) list of units.
        f.TextBox9.Value = 0 : f.TextBox12.Value = 6 : f.TextBox13.Value = 0 : f.TextBox14.Value = 0
        f.Button21.PerformClick()
        Assert.Equal(S(197) & vbNewLine & vbNewLine & "Prätorianer    5    06:00:00" & vbNewLine & "Siedler    5    06:00:00" & vbNewLine, f.TextBox10.Text)
        Schliessen(f)
    End Sub

    ''' <summary>"Berechnen" straight after the start: no unit checked yet; Holzfäller level 1 from nothing in stock.</summary>
    <Fact>
    Public Sub BerechnenNachDemStart()
        Dim f = Starten(), S = f.Sprache
        ' Button21 right after switching tabs, with no unit checked, gives S(174) and nothing
        ' more.
        f.Button3.PerformClick() : f.Button21.PerformClick()
        Assert.Equal(S(174), f.TextBox10.Text)
        f.Button4.PerformClick() : f.Button25.PerformClick()
        ' vbCr is removed so the check holds whether lines end in CRLF or LF.
        Assert.StartsWith(S(292) & "1:" & vbLf & "40" & S(204), f.Textbox16.Text.Replace(vbCr, ""))
        ' Level 20 with the production the fields start with (1 an hour) waits 1704565 hours for the clay.
        f.NumericUpDown17.Value = 20 : f.Button25.PerformClick()
        ' 1704565 hours is 71023 days (1704552 hours) plus 13 hours, which is printed as 13:0:0
        ' without zero padding.
        Assert.Contains(S(256) & "71023" & S(164) & "13:0:0" & S(165), f.Textbox16.Text)
        Schliessen(f)
    End Sub

    ''' <summary>Ten Legionäre, then Rohstofflager level 10, from 1000 of each in stock, 100 an hour, hideout 1500.</summary>
    <Fact>
    Public Sub Ressourcen()
        Dim f = Starten(), S = f.Sprache
        f.Button4.PerformClick()
        Dim felder = {f.NumericUpDown9, f.NumericUpDown10, f.NumericUpDown11, f.NumericUpDown12, f.NumericUpDown13, f.NumericUpDown14, f.NumericUpDown15, f.NumericUpDown16}
        ' The first four fields (9 to 12) get 1000 in stock, and the last four (13 to 16) get 100
        ' an hour.
        For i = 0 To 7 : felder(i).Value = If(i < 4, 1000, 100) : Next
        f.NumericUpDown24.Value = 1500
        f.RadioButton7.Checked = True
        f.ComboBox10.SelectedIndex = 0 : f.NumericUpDown18.Value = 10
        ' kosten reads the four cost fields in the order 22, 21, 20, 19, and is re-evaluated after
        ' each change of selection.
        Dim kosten = Function() {f.NumericUpDown22.Value, f.NumericUpDown21.Value, f.NumericUpDown20.Value, f.NumericUpDown19.Value}
        Assert.Equal({1200D, 1000D, 1500D, 300D}, kosten())
        f.Button25.PerformClick()
        Dim text = f.Textbox16.Text.Replace(vbCr, "")
        ' Each figure is cost minus stock: 1200-1000=200, 0, 1500-1000=500, 300-1000=-700; the
        ' largest shortfall, 500 at 100 an hour, takes 5:0:0.
        Assert.StartsWith(S(260) & "10" & S(261) & "Legionär" & S(262) & vbLf & "200" & S(204) & "0" & S(205) & "500" & S(206) & "-700" & S(207) & vbLf & vbLf & S(256) & "0" & S(164) & "5:0:0" & S(165) & vbLf & vbLf & S(263) & "6" & S(264), text)
        ' Zip pairs the sections S(287) to S(290) with the hours 15, 12, 5 and 2, each written as
        ' h:0:0 followed by a tab.
        For Each abschnitt In {287, 288, 289, 290}.Zip({"15", "12", "5", "2"}, Function(a, h) S(a) & vbLf & S(278) & ": " & h & ":0:0" & vbTab)
            Assert.Contains(abschnitt, text)
        Next
        f.RadioButton6.Checked = True
        f.ComboBox9.SelectedIndex = 9 : f.NumericUpDown17.Value = 10
        ' Rohstofflager level 10 leaves shortfalls of 200, 475, -170 and -630; 475 at 100 an hour
        ' is 4.75 hours, which is shown as 4:45:0.
        Assert.Equal({1200D, 1475D, 830D, 370D}, kosten())
        f.Button25.PerformClick()
        Assert.StartsWith(S(292) & "10:" & vbLf & "200" & S(204) & "475" & S(205) & "-170" & S(206) & "-630" & S(207) & vbLf & vbLf & S(256) & "0" & S(164) & "4:45:0" & S(165) & vbLf & vbLf & S(258) & "5" & S(259) & vbLf & vbLf & vbLf & S(265) & vbLf & S(266), f.Textbox16.Text.Replace(vbCr, ""))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub RessourcenDoerfer()
        Dim f = Starten()
        f.Button4.PerformClick()
        ' 500 belongs to Dorf 1 because it is set before Button23 adds the second entry; the 700
        ' set afterwards belongs to the new entry, which is then renamed Lager.
        f.NumericUpDown9.Value = 500 : f.Button23.PerformClick()
        f.NumericUpDown9.Value = 700
        Verlassen(f, "TextBox15_LostFocus", f.TextBox15, "Lager")
        Assert.Equal({"Dorf 1", "Lager"}, Liste(f.ComboBox8))
        f.ComboBox8.SelectedIndex = 0 : Assert.Equal("Dorf 1 500", f.TextBox15.Text & " " & f.NumericUpDown9.Value)
        f.ComboBox8.SelectedIndex = 1 : Assert.Equal("Lager 700", f.TextBox15.Text & " " & f.NumericUpDown9.Value)
        ' Button24 removes the selected entry (index 1, Lager); together with the menu deletion
        ' below, it accounts for the messages S(135) and S(313), in that order.
        f.Button24.PerformClick()
        Assert.Equal({"Dorf 1"}, Liste(f.ComboBox8))
        f.Button23.PerformClick()
        ' The entry added just before is removed again by the delete-all menu item, and Dorf 1
        ' stays.
        f.DörferLöschenToolStripMenuItem2.PerformClick()
        Assert.Equal({"Dorf 1"}, Liste(f.ComboBox8))
        Assert.Equal({f.Sprache(135), f.Sprache(313)}, Meldungen)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub GespeicherteDaten()
        ' The folder is captured before Schliessen so that Starten(ordner) reads back what this
        ' session saved.
        Dim f = Starten(), ordner = Environment.CurrentDirectory
        f.Button2.PerformClick()
        f.K3.Value = 2 : f.Button9.PerformClick()
        Verlassen(f, "TextBox5_LostFocus", f.TextBox5, "Heimat")
        f.K15.Value = 1
        f.Button4.PerformClick() : f.Button23.PerformClick()
        Verlassen(f, "TextBox15_LostFocus", f.TextBox15, "Lager")
        f.NumericUpDown9.Value = 800
        ' Negative coordinates are included to check that they come back with their signs as text.
        f.TextBox6.Value = 10 : f.TextBox7.Value = -20 : f.TextBox8.Value = 30 : f.TextBox9.Value = -40
        Schliessen(f)
        f = Starten(ordner)
        Assert.Equal({"Neues Dorf", "Heimat"}, Liste(f.ComboBox6))
        Assert.Equal({"Dorf 1", "Lager"}, Liste(f.ComboBox8))
        Assert.Equal({"10", "-20", "30", "-40"}, {f.TextBox6.Text, f.TextBox7.Text, f.TextBox8.Text, f.TextBox9.Text})
        f.ComboBox6.SelectedIndex = 1 : f.ComboBox8.SelectedIndex = 1
        ' The saved levels and stock appear only after the saved entries at index 1 are selected
        ' in both combo boxes.
        Assert.Equal({2D, 1D, 800D}, {f.K3.Value, f.K15.Value, f.NumericUpDown9.Value})
        Schliessen(f)
    End Sub

    ''' <summary>A village renamed after a restart keeps its own levels in Speicher.xml.</summary>
    <Fact>
    Public Sub UmbenanntesDorfGespeichert()
        Dim f = Starten(), ordner = Environment.CurrentDirectory
        f.Button2.PerformClick() : f.Button9.PerformClick()
        f.K15.Value = 1
        Schliessen(f)
        ' Each Starten(ordner) reads the save written by the Schliessen before it, so the three
        ' sessions chain through one folder.
        f = Starten(ordner)
        Verlassen(f, "TextBox5_LostFocus", f.TextBox5, "Erstes")
        Schliessen(f)
        f = Starten(ordner)
        f.ComboBox6.SelectedItem = "Erstes"
        Assert.Equal(0D, f.K15.Value)
        Schliessen(f)
    End Sub

    ''' <summary>Without Daten.mdb the start creates it from the resources, with all four tables.</summary>
    <Fact>
    Public Sub DatenbankNeu()
        ' Daten.mdb lives beside the Form1 assembly, not in the working folder; it is deleted so
        ' that the start has to create it.
        Dim mdb = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "Daten.mdb")
        File.Delete(mdb)
        Dim f = Starten()
        Assert.True(File.Exists(mdb))
        ' ermittler is called by name with a count query and 1, and the result is converted to
        ' Long so that it compares with 40, 314, 40 and 1.
        Assert.Equal({40L, 314L, 40L, 1L}, {"Truppen", "Sprache", "Gebäude", "Sonder"}.Select(Function(t) CLng(Aufruf(f, "ermittler", "Select count(*) from " & t, 1))))
        Assert.Equal({40, 31}, {f.ComboBox9.Items.Count, f.ComboBox10.Items.Count})
        ' Two of the unit at index 30 cost 12000 of each resource.
        f.NumericUpDown18.Value = 2 : f.ComboBox10.SelectedIndex = 30
        Assert.Equal({12000D, 12000D, 12000D, 12000D}, {f.NumericUpDown22.Value, f.NumericUpDown21.Value, f.NumericUpDown20.Value, f.NumericUpDown19.Value})
        Schliessen(f)
    End Sub

    ''' <summary>Mistakes the calculators catch: empty or taken village names, no unit checked.</summary>
    <Fact>
    Public Sub Fehleingaben()
        Dim f = Starten()
        f.Button2.PerformClick() : f.Button9.PerformClick()
        ' Both the empty name and the name already taken leave the text at Dorf1, and the list
        ' keeps two entries, so neither attempt adds or renames anything.
        For Each falsch In {"", "Neues Dorf"}
            Verlassen(f, "TextBox5_LostFocus", f.TextBox5, falsch)
            Assert.Equal("Dorf1", f.TextBox5.Text)
        Next
        Assert.Equal({"Neues Dorf", "Dorf1"}, Liste(f.ComboBox6))
        f.Button4.PerformClick() : f.Button23.PerformClick()
        ' In the resource tool a taken name raises S(134), while an empty one (next call) silently
        ' becomes Dorf 2.
        Verlassen(f, "TextBox15_LostFocus", f.TextBox15, "Dorf 1")
        Assert.Equal({f.Sprache(134)}, Meldungen)
        Verlassen(f, "TextBox15_LostFocus", f.TextBox15, "")
        Assert.Equal("Dorf 2", f.TextBox15.Text)
        Assert.Equal({"Dorf 1", "Dorf 2"}, Liste(f.ComboBox8))
        f.Button3.PerformClick() : f.ComboBox7.SelectedIndex = 1
        Aufruf(f, "LinkLabel1_LinkClicked", f.LinkLabel1, New LinkLabelLinkClickedEventArgs(Nothing))
        Aufruf(f, "LinkLabel2_LinkClicked", f.LinkLabel2, New LinkLabelLinkClickedEventArgs(Nothing))
        ' After the two link handlers, Button21 gives the same S(174) that BerechnenNachDemStart
        ' expects when no unit is checked.
        f.Button21.PerformClick()
        Assert.Equal(f.Sprache(174), f.TextBox10.Text)
        Schliessen(f)
    End Sub

End Class
