' Plans four resources against a target. It reads stock, hourly production and cost for each
' resource from numeric inputs, works out each resource's shortfall and the hours until production
' closes it, and writes a localized report into Textbox16 from Sprache texts. Each section is
' written with AppendText first and then styled through marker calls; the position each call
' returns is passed to the next one. A pooled estimate spreads the total shortfall over the total
' production rate. An optional target from NumericUpDown24 is timed four ways through restim and
' konver, and the earliest finisher in each section is marked red.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Rebuilds the whole report on each click. RadioButton6 chooses between the header built with
    ''' stufenbest and the one naming NumericUpDown18 and ComboBox10. The pooled-time section and
    ''' the NumericUpDown24 section follow in both cases.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        ' Clearing first matters because later marker calls start from offset 0 or from IndexOf
        ' results, which would otherwise land in the previous run's report.
        Textbox16.Clear()

        'Declaration and Initialisation of Variables
        Dim restag As Int16
        Dim zeit, zeitverbl1 As TimeSpan
        ' The signed amount still needed per resource, cost minus stock. A positive value is a
        ' shortfall; zero or a negative value means stock already covers it.
        Dim resvernicht() As Long
        Dim stundenverbl As Double

        'darstellungsvariablen
        Dim position As Integer

        ' The three arrays are form-level fields, not locals, and stay index-aligned: index i is
        ' the same resource in stock, production and cost. Convert.ToInt64 rounds the decimal
        ' control values to whole numbers.
        reslager = {Convert.ToInt64(NumericUpDown9.Value), Convert.ToInt64(NumericUpDown10.Value), Convert.ToInt64(NumericUpDown11.Value), Convert.ToInt64(NumericUpDown12.Value)}
        resprod = {Convert.ToInt64(NumericUpDown13.Value), Convert.ToInt64(NumericUpDown14.Value), Convert.ToInt64(NumericUpDown15.Value), Convert.ToInt64(NumericUpDown16.Value)}
        ' The cost controls are read in descending order, so index 0 comes from NumericUpDown22
        ' and index 3 from NumericUpDown19.
        reskosten = {Convert.ToInt64(NumericUpDown22.Value), Convert.ToInt64(NumericUpDown21.Value), Convert.ToInt64(NumericUpDown20.Value), Convert.ToInt64(NumericUpDown19.Value)}

        'fehler abfangen damit sich kein divisionsfehler ergibt
        'TimeSpan Berechnung für Stundengesamt

        'restbestimmung durch differenz
        ReDim resvernicht(3)
        ' Both branches compute the same shortfalls and time. They differ only in the header text
        ' and in whether stufenbest or truppenbest supplies the closing figure.
        If RadioButton6.Checked = True Then
            For i As Int16 = 0 To 3
                ' Example: a cost of 1000 and stock of 400 give 600 still needed; a cost of 300
                ' and stock of 500 give -200, a surplus.
                resvernicht(i) = reskosten(i) - reslager(i)
            Next
            ' Only the fourth rate is tested. Max takes the largest of the four hours-needed
            ' values, so the slowest resource sets the time. Example: needs {600, 500, 200, 0} at
            ' rates {100, 50, 40, 10} give hours {6, 10, 5, 0}. Max is 10, so zeit becomes 36000
            ' seconds, printed as 0 days and 10:0:0.
            If resprod(3) <> 0 Then
                Dim StundenArray() As Double = {resvernicht(0) / resprod(0), resvernicht(1) / resprod(1), resvernicht(2) / resprod(2), resvernicht(3) / resprod(3)}
                ' The seconds are rounded to whole seconds; FromSeconds takes more than the
                ' Integer.MaxValue seconds (about 596523 hours) that New TimeSpan(0, 0, s) takes. When
                ' resprod(3) is zero this is skipped and zeit keeps its default of zero.
                zeit = TimeSpan.FromSeconds(Math.Round(StundenArray.Max * 60 * 60))
            End If
            restag = stufenbest()
            Textbox16.Text = Sprache(292) & NumericUpDown17.Value & ":" & vbNewLine & resvernicht(0) & Sprache(204) & resvernicht(1) & Sprache(205) & resvernicht(2) & Sprache(206) & resvernicht(3) & Sprache(207)
            Textbox16.AppendText(vbNewLine & vbNewLine)
            'Zeit berechnen
            If resprod(3) <> 0 Or resvernicht(3) >= reslager(3) Then Textbox16.AppendText(Sprache(256) & zeit.Days & Sprache(164) & zeit.Hours & ":" & zeit.Minutes & ":" & zeit.Seconds & Sprache(165))
            If resprod(3) = 0 And resvernicht(3) < reslager(3) Then Textbox16.AppendText(Sprache(257))
            'Optimierter Textbox1 Text + Farbe
            Textbox16.AppendText(vbNewLine & vbNewLine)
            ' restag holds the stufenbest result as an Int16; it is printed here and marked last
            ' in the list below.
            Textbox16.AppendText(Sprache(258) & restag & Sprache(259))
            Textbox16.AppendText(vbNewLine & vbNewLine & vbNewLine)
            'Textbox1 positions auflisten
            position = marker(Textbox16, 0, NumericUpDown17.Value, FontStyle.Bold, Color.Black, False)
            ' A value is green only when the need is strictly positive; zero and a surplus are
            ' both red here.
            If resvernicht(0) > 0 Then position = marker(Textbox16, position, resvernicht(0), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(0), FontStyle.Bold, Color.Red, False)
            If resvernicht(1) > 0 Then position = marker(Textbox16, position, resvernicht(1), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(1), FontStyle.Bold, Color.Red, False)
            If resvernicht(2) > 0 Then position = marker(Textbox16, position, resvernicht(2), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(2), FontStyle.Bold, Color.Red, False)
            If resvernicht(3) > 0 Then position = marker(Textbox16, position, resvernicht(3), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(3), FontStyle.Bold, Color.Red, False)
            position = marker(Textbox16, position, zeit.Days, FontStyle.Bold, Color.Black, False)
            ' The time string is rebuilt with the same Hours:Minutes:Seconds concatenation used in
            ' the text, so the marked string matches the printed one exactly.
            position = marker(Textbox16, position, zeit.Hours & ":" & zeit.Minutes & ":" & zeit.Seconds, FontStyle.Bold, Color.Black, False)
            position = marker(Textbox16, position, restag, FontStyle.Bold, Color.Black, False)
        Else
            'rest abziehen
            For i As Int16 = 0 To 3
                resvernicht(i) = reskosten(i) - reslager(i)
            Next
            ' This is the same slowest-resource time as in the other branch, kept in zeitverbl1.
            ' The pooled estimate overwrites it further down, after it has been printed and
            ' marked.
            If resprod(3) <> 0 Then
                Dim StundenArray() As Double = {resvernicht(0) / resprod(0), resvernicht(1) / resprod(1), resvernicht(2) / resprod(2), resvernicht(3) / resprod(3)}
                zeitverbl1 = TimeSpan.FromSeconds(Math.Round(StundenArray.Max * 60 * 60))
            End If
            Textbox16.Text = Sprache(260) & NumericUpDown18.Value & Sprache(261) & ComboBox10.SelectedItem & Sprache(262) & vbCrLf & resvernicht(0) & Sprache(204) & resvernicht(1) & Sprache(205) & resvernicht(2) & Sprache(206) & resvernicht(3) & Sprache(207)
            Textbox16.AppendText(vbNewLine & vbNewLine)
            'Zeit berechnen
            If resprod(3) <> 0 Or resvernicht(3) >= reslager(3) Then Textbox16.AppendText(Sprache(256) & zeitverbl1.Days & Sprache(164) & zeitverbl1.Hours & ":" & zeitverbl1.Minutes & ":" & zeitverbl1.Seconds & Sprache(165))
            If resprod(3) = 0 And resvernicht(3) < reslager(3) Then Textbox16.AppendText(Sprache(257))
            Textbox16.AppendText(vbNewLine & vbNewLine)
            'Optimierter Textbox1 Text + Farbe
            Textbox16.AppendText(Sprache(263) & truppenbest(reskosten, reslager) & Sprache(264))
            Textbox16.AppendText(vbNewLine & vbNewLine & vbNewLine)
            'Textbox1 positions auflisten
            position = marker(Textbox16, 0, NumericUpDown18.Value, FontStyle.Bold, Color.Black, False)
            position = marker(Textbox16, position, ComboBox10.SelectedItem, FontStyle.Bold, Color.Black, False)
            If resvernicht(0) > 0 Then position = marker(Textbox16, position, resvernicht(0), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(0), FontStyle.Bold, Color.Red, False)
            If resvernicht(1) > 0 Then position = marker(Textbox16, position, resvernicht(1), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(1), FontStyle.Bold, Color.Red, False)
            If resvernicht(2) > 0 Then position = marker(Textbox16, position, resvernicht(2), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(2), FontStyle.Bold, Color.Red, False)
            If resvernicht(3) > 0 Then position = marker(Textbox16, position, resvernicht(3), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, resvernicht(3), FontStyle.Bold, Color.Red, False)
            position = marker(Textbox16, position, zeitverbl1.Days, FontStyle.Bold, Color.Black, False)
            position = marker(Textbox16, position, zeitverbl1.Hours & ":" & zeitverbl1.Minutes & ":" & zeitverbl1.Seconds, FontStyle.Bold, Color.Black, False)
            position = marker(Textbox16, position, truppenbest(reskosten, reslager), FontStyle.Bold, Color.Black, False)
        End If


        'Restbestimmung durch zeit
        Textbox16.AppendText(Sprache(265) & vbCrLf)
        ' The heading has just been appended. Passing the running position makes marker look past
        ' the earlier sections.
        position = marker(Textbox16, position, Sprache(265), FontStyle.Bold, Color.Black, False)
        ' Pools all four resources: total cost minus total stock, divided by total hourly
        ' production. Example: a stock sum of 1000, a cost sum of 4000 and a production sum of 300
        ' give (1000 - 4000) / -300 = 10 hours. With positive production, a negative result means
        ' stock already exceeds total cost.
        stundenverbl = (reslager.Sum - reskosten.Sum) / (-1 * resprod.Sum)
        ' Continuing the example, 10 hours becomes 36000 seconds. The seconds are rounded to whole
        ' seconds before the TimeSpan is built.
        zeitverbl1 = TimeSpan.FromSeconds(Math.Round(stundenverbl * 3600))

        ' The array has four elements, indices 0 to 3, one per resource.
        Dim resdurchsvergangezeit As Long() = New Long(3) {}
        ' Each resource's balance after the pooled time is the amount produced plus stock minus
        ' cost, rounded from Double to Long on assignment. The pooled time balances the totals, so
        ' the four balances add up to about zero, with surpluses offsetting shortfalls. Example:
        ' stock 250, cost 1000 and rate 75 over 10 hours give 750 + 250 - 1000 = 0.
        resdurchsvergangezeit(0) = stundenverbl * resprod(0) + reslager(0) - reskosten(0)
        resdurchsvergangezeit(1) = stundenverbl * resprod(1) + reslager(1) - reskosten(1)
        resdurchsvergangezeit(2) = stundenverbl * resprod(2) + reslager(2) - reskosten(2)
        resdurchsvergangezeit(3) = stundenverbl * resprod(3) + reslager(3) - reskosten(3)

        'optimierte Textbox2 ausgabe +Optimierte Farbe
        If zeitverbl1.TotalDays < 0 Then
            Textbox16.AppendText(Sprache(266))
        Else
            Textbox16.AppendText(Sprache(267) & zeitverbl1.Days & Sprache(164) & zeitverbl1.Hours & ":" & zeitverbl1.Minutes & ":" & zeitverbl1.Seconds & Sprache(165) & vbNewLine & vbNewLine)
            Textbox16.AppendText(Sprache(268))
            'farbe
            position = marker(Textbox16, position, zeitverbl1.Days, FontStyle.Bold, Color.Black, False)
            position = marker(Textbox16, position, zeitverbl1.Hours & ":" & zeitverbl1.Minutes & ":" & zeitverbl1.Seconds, FontStyle.Bold, Color.Black, False)
            ' A negative balance is printed as its absolute value with one text, and a zero or
            ' positive balance with the other. The wording, not a minus sign, carries the sign.
            If resdurchsvergangezeit(0) < 0 Then Textbox16.AppendText(Math.Abs(resdurchsvergangezeit(0)) & Sprache(269)) Else Textbox16.AppendText(resdurchsvergangezeit(0) & Sprache(270))
            If resdurchsvergangezeit(1) < 0 Then Textbox16.AppendText(Math.Abs(resdurchsvergangezeit(1)) & Sprache(271)) Else Textbox16.AppendText(resdurchsvergangezeit(1) & Sprache(272))
            If resdurchsvergangezeit(2) < 0 Then Textbox16.AppendText(Math.Abs(resdurchsvergangezeit(2)) & Sprache(273)) Else Textbox16.AppendText(resdurchsvergangezeit(2) & Sprache(274))
            If resdurchsvergangezeit(3) < 0 Then Textbox16.AppendText(Math.Abs(resdurchsvergangezeit(3)) & Sprache(275)) Else Textbox16.AppendText(resdurchsvergangezeit(3) & Sprache(276))
            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(277))
            'restliste farbe
            If resdurchsvergangezeit(0) >= 0 Then position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(0)), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(0)), FontStyle.Bold, Color.Red, False)
            If resdurchsvergangezeit(1) >= 0 Then position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(1)), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(1)), FontStyle.Bold, Color.Red, False)
            If resdurchsvergangezeit(2) >= 0 Then position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(2)), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(2)), FontStyle.Bold, Color.Red, False)
            If resdurchsvergangezeit(3) >= 0 Then position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(3)), FontStyle.Bold, Color.Green, False) Else position = marker(Textbox16, position, Math.Abs(resdurchsvergangezeit(3)), FontStyle.Bold, Color.Red, False)
        End If

        'Berechnung befehl Textbox 3 ausgabe
        If NumericUpDown24.Value <> 0 Then
            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(286) & ":")
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(286)), Sprache(286), FontStyle.Bold, Color.Black, True)
            'Arraygröße für Res festlegen
            Dim resnumproczeitverbl1() As TimeSpan
            Dim resnumproczeitverbl2() As TimeSpan
            Dim resnumproczeitstat() As TimeSpan
            Dim resnumproczeitstat2() As TimeSpan

            'Berechnungsmethode welche über mehrere übergabe prozeduren geht

            resnumproczeitverbl1 = restim({NumericUpDown24.Value, NumericUpDown24.Value, NumericUpDown24.Value, NumericUpDown24.Value}, {0, 0, 0, 0}, resprod)
            ' The reduced target is two thirds of the target with RadioButton8 or 80 percent with
            ' RadioButton9; for example, 300 becomes 200 or 240. The verbl2 and stat2 arrays are
            ' filled only when one of these two is checked, and the code below indexes them, so
            ' one of the two must be checked.
            If RadioButton8.Checked = True Then resnumproczeitverbl2 = restim({(NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3}, {0, 0, 0, 0}, resprod)
            If RadioButton9.Checked = True Then resnumproczeitverbl2 = restim({NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8}, {0, 0, 0, 0}, resprod)

            ' This uses the same full target as the first call but starts from the current stock
            ' in reslager instead of zero.
            resnumproczeitstat = restim({NumericUpDown24.Value, NumericUpDown24.Value, NumericUpDown24.Value, NumericUpDown24.Value}, reslager, resprod)
            If RadioButton8.Checked = True Then resnumproczeitstat2 = restim({(NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3, (NumericUpDown24.Value * 2) / 3}, reslager, resprod)
            If RadioButton9.Checked = True Then resnumproczeitstat2 = restim({NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8, NumericUpDown24.Value * 0.8}, reslager, resprod)


            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(287))
            ' Each line shows the span through konver and the finish moment as Now plus that span.
            ' Now is read again for each line.
            Textbox16.AppendText(vbNewLine & Sprache(278) & ": " & konver(resnumproczeitverbl1(0)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl1(0))))
            Textbox16.AppendText(vbNewLine & Sprache(279) & ": " & konver(resnumproczeitverbl1(1)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl1(1))))
            Textbox16.AppendText(vbNewLine & Sprache(280) & ": " & konver(resnumproczeitverbl1(2)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl1(2))))
            Textbox16.AppendText(vbNewLine & Sprache(281) & ": " & konver(resnumproczeitverbl1(3)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl1(3))))
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(286)), Sprache(42), FontStyle.Bold, Color.Black, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(286)), Sprache(40), FontStyle.Bold, Color.Black, True)

            'Damit der schneller terminierte angestrichen wird
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(286)), konver(resnumproczeitverbl1.Min), FontStyle.Bold, Color.Red, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(286)), konver(Now.Add(resnumproczeitverbl1.Min)), FontStyle.Bold, Color.Red, True)

            'Berechnungsmethode welche über mehrere übergabe prozeduren geht
            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(288))

            Textbox16.AppendText(vbNewLine & Sprache(278) & ": " & konver(resnumproczeitverbl2(0)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl2(0))))
            Textbox16.AppendText(vbNewLine & Sprache(279) & ": " & konver(resnumproczeitverbl2(1)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl2(1))))
            Textbox16.AppendText(vbNewLine & Sprache(280) & ": " & konver(resnumproczeitverbl2(2)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl2(2))))
            Textbox16.AppendText(vbNewLine & Sprache(281) & ": " & konver(resnumproczeitverbl2(3)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitverbl2(3))))
            ' The reduced-target sections mark only Sprache(41), while the full-target sections
            ' mark Sprache(42) and Sprache(40).
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(288)), Sprache(41), FontStyle.Bold, Color.Black, True)            'Damit der schneller terminierte angestrichen wird
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(288)), konver(resnumproczeitverbl2.Min), FontStyle.Bold, Color.Red, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(288)), konver(Now.Add(resnumproczeitverbl2.Min)), FontStyle.Bold, Color.Red, True)


            'Berechnungsmethode welche über mehrere übergabe prozeduren geht
            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(289))
            ' This section uses the full target starting from current stock.
            Textbox16.AppendText(vbNewLine & Sprache(278) & ": " & konver(resnumproczeitstat(0)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat(0))))
            Textbox16.AppendText(vbNewLine & Sprache(279) & ": " & konver(resnumproczeitstat(1)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat(1))))
            Textbox16.AppendText(vbNewLine & Sprache(280) & ": " & konver(resnumproczeitstat(2)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat(2))))
            Textbox16.AppendText(vbNewLine & Sprache(281) & ": " & konver(resnumproczeitstat(3)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat(3))))
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(289)), Sprache(42), FontStyle.Bold, Color.Black, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(289)), Sprache(40), FontStyle.Bold, Color.Black, True)

            'Damit der schneller terminierte angestrichen wird
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(289)), konver(resnumproczeitstat.Min), FontStyle.Bold, Color.Red, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(289)), konver(Now.Add(resnumproczeitstat.Min)), FontStyle.Bold, Color.Red, True)

            'Berechnungsmethode welche über mehrere übergabe prozeduren geht
            Textbox16.AppendText(vbNewLine & vbNewLine & Sprache(290))
            ' This section uses the reduced target starting from current stock.
            Textbox16.AppendText(vbNewLine & Sprache(278) & ": " & konver(resnumproczeitstat2(0)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat2(0))))
            Textbox16.AppendText(vbNewLine & Sprache(279) & ": " & konver(resnumproczeitstat2(1)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat2(1))))
            Textbox16.AppendText(vbNewLine & Sprache(280) & ": " & konver(resnumproczeitstat2(2)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat2(2))))
            Textbox16.AppendText(vbNewLine & Sprache(281) & ": " & konver(resnumproczeitstat2(3)) & vbTab & Sprache(291) & " " & konver(Now.Add(resnumproczeitstat2(3))))
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(290)), Sprache(41), FontStyle.Bold, Color.Black, True)
            'Damit der schneller terminierte angestrichen wird
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(290)), konver(resnumproczeitstat2.Min), FontStyle.Bold, Color.Red, True)
            marker(Textbox16, Textbox16.Text.IndexOf(Sprache(290)), konver(Now.Add(resnumproczeitstat2.Min)), FontStyle.Bold, Color.Red, True)
        End If


        'farbe zeit
        marker(Textbox16, 0, Sprache(278), FontStyle.Bold, Color.DarkGoldenrod, True)
        marker(Textbox16, 0, Sprache(279), FontStyle.Bold, Color.Firebrick, True)
        marker(Textbox16, 0, Sprache(280), FontStyle.Bold, Color.DarkGray, True)
        marker(Textbox16, 0, Sprache(281), FontStyle.Bold, Color.Gold, True)
    End Sub
End Class
