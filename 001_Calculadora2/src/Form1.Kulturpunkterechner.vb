' Handles the events of the Kulturpunkterechner panel, the two reset menus and the troop grid.
' Named village profiles live in the shared dictionary kultdorf, each holding twenty Int16 counts
' tied to controls K1 to K20, while ComboBox6 lists the same keys and TextBox5 renames the
' selected one. The flag bearb is True while a profile is loaded into the controls, so the
' ValueChanged handler does not write those values back. Button18 turns the current total, daily
' production and next village number into a point target, then simulates small and large festivals
' in the profile's slots to estimate times and resource costs. ComboBox7 fills DataGridView1 with
' ten rows from Truppen.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub AngreiferLöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AngreiferLöschenToolStripMenuItem.Click
        ' Nothing changes unless the user answers Yes; offer, aktoff and ComboBox2 are all reset
        ' before ersterAngreifer is called, so that call starts from an empty state.
        If MsgBox(Sprache(148), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        offer.Clear()
        aktoff = Nothing
        ComboBox2.Items.Clear()
        ersterAngreifer()
    End Sub
    Private Sub VerteidigerLöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerteidigerLöschenToolStripMenuItem.Click
        If MsgBox(Sprache(149), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        deffer.Clear()
        aktdeffer.Clear()
        ComboBox3.Items.Clear()
        ComboBox5.Items.Clear()
        ersterVerteidiger()
        ' Depends on ersterVerteidiger leaving an item selected in ComboBox5; that item is the key
        ' into deffer, and the first element of its angeg array is set to True.
        deffer(ComboBox5.SelectedItem).angeg(0) = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click
        ' One handler serves Button1 to Button5: the digits after "Button" in the sender's name
        ' give a one-based number, so Button3 calls vorer(2).
        vorer(Val(sender.name.substring("Button".Length)) - 1)
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' Mono raises this event with no selection when the selected item is removed.
        If ComboBox6.SelectedItem Is Nothing Then Exit Sub
        TextBox5.Text = ComboBox6.SelectedItem
        ' bearb stays True while the twenty controls are set, so K1_ValueChanged ignores these
        ' changes and the profile is not overwritten while it loads.
        bearb = True
        Dim ud As NumericUpDown
        For index As Int16 = 1 To 20
            ud = Kulturpunkterechner.Controls.Item("K" & index)
            ' Control Kn shows element n-1 of the stored array.
            ud.Value = kultdorf(ComboBox6.SelectedItem)(index - 1)
        Next
        bearb = False
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim ud As NumericUpDown
        Dim auftr As New List(Of Int16)
        ' Copies the values shown in K1 to K20 into a new array, so the new profile starts as a
        ' copy of the current one.
        For index As Int16 = 1 To 20
            ud = Kulturpunkterechner.Controls.Item("K" & index)
            auftr.Add(Convert.ToInt16(ud.Value))
        Next
        Dim nummer As Integer = 1
        ' Picks the first free name made of Sprache(131) plus a number; if the names ending in 1
        ' and 2 are taken, nummer ends at 3.
        While kultdorf.ContainsKey(Sprache(131) & nummer)
            nummer += 1
        End While
        kultdorf.Add(Sprache(131) & nummer, auftr.ToArray)
        ComboBox6.Items.Add(Sprache(131) & nummer)
        ' Selecting the new entry raises ComboBox6_SelectedIndexChanged, which loads the same
        ' values back and puts the name into TextBox5.
        ComboBox6.SelectedItem = Sprache(131) & nummer
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If MsgBox(Sprache(159), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        kultdorf.Remove(ComboBox6.SelectedItem)
        ComboBox6.Items.Remove(ComboBox6.SelectedItem)
        ' When the last profile is gone, Button9_Click adds one from the current values. Zeroing
        ' the controls while bearb is False then writes zeros into it through K1_ValueChanged, and
        ' TextBox5_LostFocus renames it to Sprache(158). The list therefore has an entry when
        ' SelectedIndex is set to 0.
        If kultdorf.Count = 0 Then
            Button9_Click(Button9, System.EventArgs.Empty)
            Dim ud As NumericUpDown
            For index As Int32 = 1 To 20
                ud = Kulturpunkterechner.Controls.Item("K" & index)
                ud.Value = 0
            Next
            bearb = False
            TextBox5.Text = Sprache(158)
            TextBox5_LostFocus(TextBox5, System.EventArgs.Empty)
        End If
        ' Selecting the first entry loads its values into the controls.
        ComboBox6.SelectedIndex = 0
    End Sub
    Private Sub TextBox5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus
        ' A name already in use, or an empty box, is undone by restoring the selected entry's
        ' name. Any other text renames the entry and keeps its values.
        If kultdorf.ContainsKey(TextBox5.Text) Then
            TextBox5.Text = ComboBox6.SelectedItem
        ElseIf TextBox5.Text = "" Then
            TextBox5.Text = ComboBox6.SelectedItem
        Else
            Dim werte As Int16() = kultdorf(ComboBox6.SelectedItem)
            kultdorf.Remove(ComboBox6.SelectedItem)
            kultdorf.Add(TextBox5.Text, werte)
            ' The new name goes in right after the old one before the old one is removed, so it
            ' keeps the same position in the list.
            ComboBox6.Items.Insert(ComboBox6.SelectedIndex + 1, TextBox5.Text)
            ComboBox6.Items.Remove(ComboBox6.SelectedItem)
            ComboBox6.SelectedItem = TextBox5.Text
        End If
    End Sub
    Private Sub K1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles K1.ValueChanged, K2.ValueChanged, K3.ValueChanged, K4.ValueChanged, K5.ValueChanged, K6.ValueChanged, K7.ValueChanged, K8.ValueChanged, K9.ValueChanged, K10.ValueChanged, K11.ValueChanged, K12.ValueChanged, K13.ValueChanged, K14.ValueChanged, K15.ValueChanged, K16.ValueChanged, K17.ValueChanged, K18.ValueChanged, K19.ValueChanged, K20.ValueChanged, NumericUpDown8.ValueChanged
        Try
            ' Nothing is stored while no profile exists.
            If kultdorf.Count = 0 Then Exit Sub
            If bearb = False Then
                ' The number after the first character of the control name picks the slot, so K7
                ' writes element 6. For NumericUpDown8 that text starts with a letter, so Val
                ' gives 0, the index -1 throws, and the empty Catch ends the handler without
                ' storing anything.
                kultdorf(ComboBox6.SelectedItem)(Val(sender.name.substring(1)) - 1) = sender.value
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ToolStripStatusLabel1.Text = Sprache(49)
        ToolStripProgressBar1.Value = 0
        ' DoEvents lets the status label and progress bar repaint before the long loops below run
        ' on the UI thread.
        Windows.Forms.Application.DoEvents()
        Dim vorhanden As Int64 = Convert.ToInt64(NumericUpDown1.Value)
        Dim kultPunkte As Int64 = Convert.ToInt64(NumericUpDown2.Value)
        Dim nextDorf As Int16 = Convert.ToInt16(NumericUpDown4.Value)
        ' My.Resources.Fest is split at "#" into four sections. The first two are split by line,
        ' one entry per small or large slot, and are read as festival lengths in days. The last
        ' two are split by tabs and give the four cost factors for small and large festivals.
        Dim kleinwer() As String = My.Resources.Fest.Split("#"c)(0).Split(ControlChars.Lf)
        Dim grosswer() As String = My.Resources.Fest.Split("#"c)(1).Split(ControlChars.Lf)
        Dim kleinkost() As String = My.Resources.Fest.Split("#"c)(2).Split(ControlChars.Tab)
        Dim grosskost() As String = My.Resources.Fest.Split("#"c)(3).Split(ControlChars.Tab)
        Dim nextExtra As Int64
        Dim newDorf As Int16
        ' Select Case True takes the first checked radio button, and each branch uses its own cost
        ' curve. With RadioButton4 and nextDorf 3, nextExtra is 2^2*2000 = 8000.
        Select Case True
            Case RadioButton4.Checked
                nextExtra = (nextDorf - 1) ^ 2 * 2000
                ' Inverts the cost curve to count further villages the current total already
                ' covers. Example: vorhanden 8000 and nextDorf 3 give 2 + 1 - 3 + 1 = 1.
                newDorf = Math.Floor((vorhanden / 2000) ^ 0.5 + 1 - nextDorf + 1)
            Case RadioButton3.Checked
                ' With nextDorf 3, 2^2.3 is about 4.92, and times 1.6 about 7.88, which rounds to
                ' 8, so nextExtra is 8000.
                nextExtra = Math.Round((nextDorf - 1) ^ 2.3 * 1.6) * 1000
                newDorf = Math.Floor((vorhanden / 1000 / 1.6) ^ (1 / 2.3) + 1 - nextDorf + 1)
            Case Else
                ' This is the same curve divided by three: for nextDorf 3, 8000/3 rounds to 2667,
                ' and newDorf multiplies vorhanden by 3 to invert it.
                nextExtra = Math.Round(Math.Round((nextDorf - 1) ^ 2.3 * 1.6) * 1000 / 3)
                newDorf = Math.Floor((vorhanden * 3 / 1000 / 1.6) ^ (1 / 2.3) + 1 - nextDorf + 1)
        End Select
        ' Days needed from daily production alone: 8000 missing at 1000 a day gives 8.
        Dim ohneFesteTage As Double = (nextExtra - vorhanden) / kultPunkte
        ' Time to earn 500 and 2000 points: at 1000 a day, 500 points take half of 86400 seconds,
        ' which is 12 hours.
        Dim kleiZeit As New TimeSpan(0, 0, 0, Math.Round(500 / kultPunkte * 60 * 60 * 24))
        Dim grosZeit As New TimeSpan(0, 0, 0, Math.Round(2000 / kultPunkte * 60 * 60 * 24))
        For index As Int16 = 1 To 20 : Kulturpunkterechner.Controls("B" & index).Text = 0 : Next
        'erstellung Liste leere Zeitpunkte
        Dim vorh As New List(Of List(Of TimeSpan))
        Dim anzahl As Integer
        ToolStripProgressBar1.Value = 30
        Windows.Forms.Application.DoEvents()
        ' Each slot K1 to K20 gets a list with one zero TimeSpan per counted instance. A zero
        ' entry means the instance is free, and a positive one is the time left of a running
        ' festival. anzahl is the total of all instances.
        For index As Int16 = 1 To 20 ' für jeden Kultur Punkte beginnen
            Dim ud As NumericUpDown = Kulturpunkterechner.Controls("K" & index)
            Dim kulturpunkte As New List(Of TimeSpan)
            For index2 As Int16 = 0 To ud.Value - 1
                kulturpunkte.Add(New TimeSpan)
                anzahl += 1
            Next
            vorh.Add(kulturpunkte)
            ' kleifest is reset for indices 0 to 19 and grofest for 0 to 9, the ranges the
            ' simulations below use.
            kleifest(index - 1) = 0
            If index < 11 Then grofest(index - 1) = 0
        Next
        Dim fehlend As Double = nextExtra - vorhanden
        Dim genauigkeit As Int16 = Convert.ToInt16(NumericUpDown8.Value)
        Dim time As Double

        ' With no instances at all, both simulations are skipped, and the festival times below
        ' fall back to ohneFeste.
        If anzahl = 0 Then GoTo ausgabe
        '#Aufwertung eingebaut
        '################# Aufwertungszeitpunkte setzten ################################################
        If CheckBox5.Checked Then
            ' Each step advances the clock by genauigkeit seconds and takes off what daily
            ' production covers in that time. Example: 8640 points a day with genauigkeit 10
            ' removes 1 point per step. genauigkeit must be above zero, or running festivals never
            ' count down.
            Do Until fehlend <= 0
                time += genauigkeit
                fehlend -= kultPunkte / 24 / 60 / 60 * genauigkeit
                ' Slots are tried from K20 down to K1. A busy instance counts down. A free one
                ' starts a festival if, after its 500 points, at least one festival length of
                ' production is still missing. Otherwise, if the gap would take longer than that
                ' festival to produce, that festival is the last one: its points and its
                ' production are taken at once, its length is added to time, and the run ends.
                For index3 As Int32 = 20 To 1 Step -1
                    Dim ud As NumericUpDown = Kulturpunkterechner.Controls("K" & index3)
                    'suche freien Punkt
                    For index4 As Int32 = 0 To Val(ud.Value) - 1
                        If vorh(index3 - 1)(index4).TotalSeconds > 0 Then
                            vorh(index3 - 1)(index4) -= New TimeSpan(0, 0, genauigkeit)
                        ElseIf fehlend >= 500 + Val(kleinwer(index3 - 1)) * kultPunkte Then
                            fehlend -= 500
                            kleifest(index3 - 1) += 1
                            ' The instance stays busy for the slot's length from kleinwer, in
                            ' seconds, so 2 days gives 172800.
                            vorh(index3 - 1)(index4) = New TimeSpan(0, 0, Val(kleinwer(index3 - 1)) * 60 * 60 * 24)
                        ElseIf Val(kleinwer(index3 - 1)) < fehlend / kultPunkte Then
                            fehlend -= 500
                            fehlend -= kultPunkte * Val(kleinwer(index3 - 1))
                            time += Val(kleinwer(index3 - 1)) * 24 * 60 * 60
                            kleifest(index3 - 1) += 1
                            GoTo schluss
                        End If
                    Next
                Next
            Loop
        End If
schluss:
        '############################## Leeren der Kulturpunkte Zeiten
        vorh.Clear()
        For index As Int16 = 1 To 20 ' für jeden Kultur Punkte beginnen
            Dim ud As NumericUpDown = Kulturpunkterechner.Controls("K" & index)
            Dim kulturpunkte As New List(Of TimeSpan)
            For index2 As Int16 = 0 To ud.Value - 1
                kulturpunkte.Add(New TimeSpan)
            Next
            vorh.Add(kulturpunkte)
        Next
        ' Keeps the small-festival result before time and fehlend are reset for the second run.
        Dim mitKleinenFesten As New TimeSpan(0, 0, Math.Round(time))
        time = 0
        fehlend = nextExtra - vorhanden
        ToolStripProgressBar1.Value = 70
        Windows.Forms.Application.DoEvents()
        If CheckBox5.Checked Then
            Do Until fehlend <= 0
                time += genauigkeit
                fehlend -= kultPunkte / 24 / 60 / 60 * genauigkeit
                ' Only slots K11 to K20 take part, with grosswer read at 0 to 9 and the lists at
                ' 10 to 19. The rules match the first run, with 2000 points per festival.
                For index3 As Int32 = 9 To 0 Step -1
                    Dim ud As NumericUpDown = Kulturpunkterechner.Controls("K" & 11 + index3)
                    'suche freien Punkt
                    For index4 As Int32 = 0 To Val(ud.Value) - 1
                        If vorh(10 + index3)(index4).TotalSeconds > 0 Then
                            vorh(10 + index3)(index4) -= New TimeSpan(0, 0, genauigkeit)
                        ElseIf fehlend >= 2000 + Val(grosswer(index3)) * kultPunkte Then
                            fehlend -= 2000
                            grofest(index3) += 1
                            vorh(10 + index3)(index4) = New TimeSpan(0, 0, Val(grosswer(index3)) * 60 * 60 * 24)
                        ElseIf Val(grosswer(index3)) < fehlend / kultPunkte Then
                            fehlend -= 2000
                            fehlend -= kultPunkte * Val(grosswer(index3))
                            time += Val(grosswer(index3)) * 24 * 60 * 60
                            grofest(index3) += 1
                            GoTo ausgabe
                        End If
                    Next
                Next
            Loop
        End If
ausgabe:
        Dim mitGrossenFesten As New TimeSpan(0, 0, Math.Round(time))
        Dim ohneFeste As New TimeSpan(0, 0, Math.Round(ohneFesteTage * 60 * 60 * 24))
        ' A festival plan that is not faster than production alone, or one that never ran, is
        ' replaced by the plain time, so neither festival time shown exceeds ohneFeste.
        If mitGrossenFesten.TotalSeconds >= ohneFeste.TotalSeconds Or mitGrossenFesten.TotalSeconds = 0 Then mitGrossenFesten = ohneFeste
        If mitKleinenFesten.TotalSeconds >= ohneFeste.TotalSeconds Or mitKleinenFesten.TotalSeconds = 0 Then mitKleinenFesten = ohneFeste
        ' Each cost multiplies a factor from kleinkost or grosskost, converted from its string, by
        ' the number of festivals counted, so a factor of 100 with 3 small festivals shows 300.
        TextBox4.Text = Sprache(169) & (nextExtra - vorhanden) & vbCrLf &
            Sprache(170) & newDorf & Sprache(171) & vbCrLf & vbCrLf &
            Sprache(163) & ohneFeste.Days & Sprache(164) & ohneFeste.Hours & ":" & ohneFeste.Minutes & ":" & ohneFeste.Seconds & Sprache(165) & vbCrLf & _
            vbCrLf & _
            Sprache(166) & kleiZeit.Days & Sprache(164) & kleiZeit.Hours & ":" & kleiZeit.Minutes & ":" & kleiZeit.Seconds & Sprache(167) & vbCrLf & _
            Sprache(168) & grosZeit.Days & Sprache(164) & grosZeit.Hours & ":" & grosZeit.Minutes & ":" & grosZeit.Seconds & Sprache(167) & vbCrLf & vbCrLf & _
            Sprache(200) & mitKleinenFesten.ToString & vbCrLf & Sprache(201) & kleinkost(0) * kleifest.Sum & Sprache(204) & kleinkost(1) * kleifest.Sum & Sprache(205) & kleinkost(2) * kleifest.Sum & Sprache(206) & kleinkost(3) * kleifest.Sum & Sprache(207) & vbCrLf & vbCrLf & _
            Sprache(202) & mitGrossenFesten.ToString & vbCrLf & Sprache(203) & grosskost(0) * grofest.Sum & Sprache(204) & grosskost(1) * grofest.Sum & Sprache(205) & grosskost(2) * grofest.Sum & Sprache(206) & grosskost(3) * grofest.Sum & Sprache(207)
        ToolStripStatusLabel1.Text = Sprache(50)
        ToolStripProgressBar1.Value = 100
    End Sub

    Private Sub DörferLöschenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DörferLöschenToolStripMenuItem1.Click
        If MsgBox(Sprache(172), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Clears every profile, then does what Button17 does when the last profile is removed: a
        ' new profile is made, zeroed through the controls while bearb is False, renamed to
        ' Sprache(158) and selected.
        kultdorf.Clear()
        ComboBox6.Items.Clear()
        Button9_Click(Button9, System.EventArgs.Empty)
        Dim ud As NumericUpDown
        For index As Int32 = 1 To 20
            ud = Kulturpunkterechner.Controls.Item("K" & index)
            ud.Value = 0
        Next
        bearb = False
        TextBox5.Text = Sprache(158)
        TextBox5_LostFocus(TextBox5, System.EventArgs.Empty)
        ComboBox6.SelectedIndex = 0
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        DataGridView1.Rows.Clear()
        For index As Int16 = 0 To 9
            ' Each choice shows ten Truppen rows starting at SelectedIndex*10, so choice 1 shows
            ' rows 10 to 19. The columns are an unchecked box, the Sprache text at field 13 minus
            ' one, field 2, the sum of fields 5 to 8, and field 10.
            DataGridView1.Rows.Add(False, Sprache(Truppen(ComboBox7.SelectedIndex * 10 + index)(13) - 1), Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(2)), Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(5)) + Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(6)) + Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(7)) + Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(8)), Val(Truppen(ComboBox7.SelectedIndex * 10 + index)(10)))
        Next

    End Sub
End Class
