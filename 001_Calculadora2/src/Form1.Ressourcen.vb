' Supports resource planning for villages and buildings on the form. It formats times, highlights
' matches in a rich text box, and computes three things: how long stock needs to reach an amount,
' how many troops the stock affords, and which building level the stock reaches. Base costs come
' from the Gebäude, Truppen and Sonder tables through the shared connection datenbank, which is
' opened and closed around each read. Villages are held in resdorf, keyed by the names listed in
' ComboBox8, each as a ten-entry Long array; the handlers keep both in step.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Function konver(ByVal zeit As TimeSpan) As String
            ' Whole days are folded into the hours, so 1 day 2:05:09 becomes "26:5:9"; minutes and
            ' seconds are not zero-padded.
            Return zeit.Hours + zeit.Days * 24 & ":" & zeit.Minutes & ":" & zeit.Seconds
    End Function

    Private Function konver(ByVal zeit As DateTime) As String
        ' Gives day.month.year then time, with no zero padding, for example "3.7.2020 9:5:0".
        Return zeit.Day & "." & zeit.Month & "." & zeit.Year & " " & zeit.Hour & ":" & zeit.Minute & ":" & zeit.Second
    End Function

    ''' <summary>
    ''' With alle False only the first case-sensitive match from wo is styled, and the position just
    ''' after it is returned, or -1 if there is none. With alle True every match from wo onward is
    ''' styled.
    ''' </summary>
    Private Function marker(ByVal worin As RichTextBox, ByVal wo As Integer, ByVal was As String, ByVal fon As FontStyle, ByVal farba As Color, Optional ByVal alle As Boolean = False) As Integer
        'ebenfalls gut
        Dim dort As Integer
        If alle = False Then
            dort = worin.Find(was, wo, RichTextBoxFinds.MatchCase)
            If dort = -1 Then
                Return dort
            Else
                ' Find has selected the match, so the font style and colour apply only to that
                ' text.
                worin.SelectionFont = New Font(worin.Font, fon)
                worin.SelectionColor = farba
                Return dort + was.Length

            End If
        Else
            Dim neu As Integer = wo
            ' Replacing each match with vbStx and splitting yields the match count plus one,
            ' counted over the whole text rather than from wo.
            For i As Integer = 0 To worin.Text.Replace(was, vbStx).Split(vbStx).Count - 1
                neu = worin.Find(was, neu, RichTextBoxFinds.MatchCase) + was.Length
                ' Find returned -1, so no further match exists.
                If neu = -1 + was.Length Then
                    Exit For
                End If
                worin.SelectionFont = New Font(worin.Font, fon)
                worin.SelectionColor = farba
            Next
        End If

    End Function

    ''' <summary>
    ''' For each of the four resources the time until the stock, growing by its hourly production,
    ''' reaches the amount; zero when it already has. For example amount 3000, stock 1000 and 400
    ''' an hour give 5 hours.
    ''' </summary>
    Private Function restim(ByVal menge() As Double, ByVal lager() As Long, ByVal produktion() As Long) As TimeSpan()
        ' Entries stay at zero for resources whose stock already covers the amount.
        Dim zeiten(3) As TimeSpan
        For i As Short = 0 To 3
            ' The shortfall divided by hourly production is in hours, so it is scaled to seconds.
            ' With zero production and a shortfall, the quotient is infinite and its conversion to
            ' the Integer seconds argument throws.
            If lager(i) < menge(i) Then zeiten(i) = New TimeSpan(0, 0, (menge(i) - lager(i)) / produktion(i) * 60 * 60)
        Next
        Return zeiten
    End Function

    ''' <summary>
    ''' kos holds the cost of NumericUpDown18 troops, as resser fills it, so it is first reduced to
    ''' one unit's cost. For each resource the stock is floored over that cost, and the smallest
    ''' count wins. For example, a cost of 1000 for 10 troops and a stock of 2500 give 2500 / 100 =
    ''' 25.
    ''' </summary>
    Private Function truppenbest(ByVal kos As Long(), ByVal res As Long()) As Long
        ' Cloned so the caller's cost array is not divided in place.
        Dim kosnew() As Long = kos.Clone
        Dim anz(3) As Long
        For i As Short = 0 To 3
            kosnew(i) = kosnew(i) / NumericUpDown18.Value
            anz(i) = Math.Floor(res(i) / kosnew(i))
        Next
        Return anz.Min
    End Function
    Private Function stufenbest() As Short
        'gebaeude zu bestimmter ressmenge
        Dim kos(3) As Long
        ' Columns 1 to 4 of the row are the four base costs; column 5 is the maximum level used by
        ' the ComboBox9 handler.
        Dim befehl As New OleDbCommand("Select * from Gebäude where ID = ?")
        befehl.Parameters.AddWithValue("?", ComboBox9.SelectedIndex + 1)
        datenbank.Open()
        befehl.Connection = datenbank
        Dim reader As OleDbDataReader = befehl.ExecuteReader
        reader.Read()
        For i As Short = 0 To 3
            kos(i) = reader.GetValue(i + 1)
        Next
        datenbank.Close()
        Dim ust As Short = 1
        Dim resstand() As Long = New Long() {NumericUpDown9.Value, NumericUpDown10.Value, NumericUpDown11.Value, NumericUpDown12.Value}
        ' Growth per building index is 1.67 for 0–3, 1.8 for 4–8, 1.33 for 36, 1.0275 for 39, and
        ' 1.28 otherwise, the same table resser uses.
        Dim growth As Double = 1.28
        If ComboBox9.SelectedIndex <= 3 Then
            growth = 1.67
        ElseIf ComboBox9.SelectedIndex = 36 Then
            growth = 1.33
        ElseIf ComboBox9.SelectedIndex >= 4 And ComboBox9.SelectedIndex <= 8 Then
            growth = 1.8
        ElseIf ComboBox9.SelectedIndex = 39 Then
            growth = 1.0275
        End If

        ' This subtracts the cost of level 1, 2, 3 and so on from the stock until any of the four
        ' resources reaches zero or below, then returns that level. Level 1 costs the base, as in
        ' resser.
        While True
            For i As Short = 0 To 3
                ' Rounds each level's cost to the nearest multiple of 5. For example, 70 at growth
                ' 1.67 for level 2 is 116.9. The \ operator rounds that to 117 before dividing,
                ' giving 115, and 116.9 Mod 5 = 1.9 rounds to 0, so the total is 115.
                resstand(i) -= ((kos(i) * growth ^ (ust - 1)) \ 5) * 5 + Math.Round((kos(i) * growth ^ (ust - 1) Mod 5) / 5) * 5
            Next
            If resstand(0) <= 0 Or resstand(1) <= 0 Or resstand(2) <= 0 Or resstand(3) <= 0 Then Exit While
            ust += 1
        End While

        Return ust
    End Function

    ''' <summary>
    ''' Creates a village named with Sprache item 131 plus the lowest unused number, stored with the
    ''' current field values. Selecting it then runs the ComboBox8 handler.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        'neues dorf registrieren
        Dim l As Short = 1
        While ComboBox8.Items.Contains(Sprache.Item(131) & " " & l)
            l += 1
        End While
        ComboBox8.Items.Add(Sprache.Item(131) & " " & l)
        Dim t35 As Short = 0
        If RadioButton9.Checked = True Then t35 = 1
        ' Order is eight resource fields (NumericUpDown9–16), NumericUpDown24, then 1 if
        ' RadioButton9 is checked; the loader and the ValueChanged handler index by this order.
        resdorf.Add(Sprache.Item(131) & " " & l, New Long() {NumericUpDown9.Value, NumericUpDown10.Value, NumericUpDown11.Value, NumericUpDown12.Value, NumericUpDown13.Value, NumericUpDown14.Value, NumericUpDown15.Value, NumericUpDown16.Value, NumericUpDown24.Value, t35})
        ComboBox8.SelectedItem = Sprache.Item(131) & " " & l

    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        'neues dorf angeklickt
        ' Mono raises this event with no selection when the selected item is removed.
        If ComboBox8.SelectedItem Is Nothing Then Exit Sub
        NumericUpDown9.Value = resdorf.Item(ComboBox8.SelectedItem)(0)
        NumericUpDown10.Value = resdorf.Item(ComboBox8.SelectedItem)(1)
        NumericUpDown11.Value = resdorf.Item(ComboBox8.SelectedItem)(2)
        NumericUpDown12.Value = resdorf.Item(ComboBox8.SelectedItem)(3)
        NumericUpDown13.Value = resdorf.Item(ComboBox8.SelectedItem)(4)
        NumericUpDown14.Value = resdorf.Item(ComboBox8.SelectedItem)(5)
        NumericUpDown15.Value = resdorf.Item(ComboBox8.SelectedItem)(6)
        NumericUpDown16.Value = resdorf.Item(ComboBox8.SelectedItem)(7)
        NumericUpDown24.Value = resdorf.Item(ComboBox8.SelectedItem)(8)
        If resdorf.Item(ComboBox8.SelectedItem)(9) = 1 Then
            RadioButton9.Checked = True
        Else
            RadioButton8.Checked = True
        End If
        ' The name is copied into TextBox15 so it can be edited and applied on LostFocus.
        TextBox15.Text = ComboBox8.SelectedItem
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        'neues gebaeude angeclickt
        Dim befehl As New OleDbCommand("Select * from Gebäude where ID = ?")
        befehl.Parameters.AddWithValue("?", ComboBox9.SelectedIndex + 1)
        datenbank.Open()
        befehl.Connection = datenbank
        Dim reader As OleDbDataReader = befehl.ExecuteReader
        reader.Read()
        ' Column 5 caps the level field; lowering Maximum can also clamp its current value before
        ' resser recomputes.
        NumericUpDown17.Maximum = Val(reader.GetValue(5))
        datenbank.Close()
        resser(True)
    End Sub
    Private Sub resser(ByVal Gebaude As Boolean)
        'res kosten einer stufe bestimmen
        If Gebaude Then
            If ComboBox9.SelectedIndex = -1 Then Exit Sub

            Dim zaehl As Short
            Dim growth As Double
            Dim befehl As New OleDbCommand("Select * from Gebäude where ID = ?")
            befehl.Parameters.AddWithValue("?", ComboBox9.SelectedIndex + 1)
            ' Closing first means Open does not fail if the connection was left open; Close on a
            ' closed connection does nothing.
            datenbank.Close()
            datenbank.Open()
            befehl.Connection = datenbank
            Dim reader As OleDbDataReader = befehl.ExecuteReader
            reader.Read()
            For i As Short = 0 To 3
                reskosten(i) = reader.GetValue(i + 1)
            Next
            datenbank.Close()
            growth = 1.28
            If ComboBox9.SelectedIndex <= 3 Then
                growth = 1.67
            ElseIf ComboBox9.SelectedIndex = 36 Then
                growth = 1.33
            ElseIf ComboBox9.SelectedIndex >= 4 And ComboBox9.SelectedIndex <= 8 Then
                growth = 1.8
            ElseIf ComboBox9.SelectedIndex = 39 Then
                growth = 1.0275
            End If

            For zaehl = 0 To 3
                ' Level 1 costs the base; each further level multiplies by growth.
                reskosten(zaehl) *= growth ^ (NumericUpDown17.Value - 1)
                reskosten(zaehl) = ((reskosten(zaehl) \ 5) * 5) + (Math.Round((reskosten(zaehl) Mod 5) / 5) * 5)
                If ComboBox9.SelectedIndex = 39 Then
                    ' And binds tighter than Or, so the cap applies when a cost exceeds 1,000,000,
                    ' or to the first three resources at level 100.
                    If reskosten(zaehl) > 1000000 Or zaehl < 3 And NumericUpDown17.Value = 100 Then
                        reskosten(zaehl) = 1000000
                    End If
                End If
            Next
        Else
            'truppen waehlen
            Dim befehl As OleDbCommand
            Dim abfrage As String
            ' Index 30 reads fixed row 1 of Sonder; other troops use the index itself as ID,
            ' without the +1 used for buildings.
            If ComboBox10.SelectedIndex = 30 Then
                abfrage = "Select Holz, Lehm, Eisen, Getreide from Sonder where id = 1"
            ElseIf ComboBox10.SelectedIndex = -1 Then
                Exit Sub
            Else
                abfrage = "Select Holz, Lehm, Eisen, Getreide from Truppen where id = ?"
            End If
            befehl = New OleDbCommand(abfrage)
            If ComboBox10.SelectedIndex <> 30 Then befehl.Parameters.AddWithValue("?", ComboBox10.SelectedIndex)
            befehl.Connection = datenbank
            datenbank.Open()
            Dim anfrage = befehl.ExecuteReader
            anfrage.Read()
            For zaehl As Short = 0 To 3
                reskosten(zaehl) = (anfrage.GetValue(zaehl))
            Next
            datenbank.Close()
            For i As Short = 0 To 3
                ' Scales one unit's cost by the troop count in NumericUpDown18.
                reskosten(i) = NumericUpDown18.Value * reskosten(i)
            Next
        End If

        ' Resources 0 to 3 go to NumericUpDown22 down to 19; a value outside a control's range
        ' makes the assignment throw.
        NumericUpDown22.Value = reskosten(0)
        NumericUpDown21.Value = reskosten(1)
        NumericUpDown20.Value = reskosten(2)
        NumericUpDown19.Value = reskosten(3)

    End Sub

    ''' <summary>
    ''' An unchanged name does nothing, a name used by another village shows a message, and an empty
    ''' name is restored. Otherwise the village is stored under the new name.
    ''' </summary>
    Private Sub TextBox15_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.LostFocus
        If TextBox15.Text = ComboBox8.SelectedItem Then
            Exit Sub
        ElseIf ComboBox8.Items.Contains(TextBox15.Text) Then
            MsgBox(Sprache(134))
        ElseIf TextBox15.Text = "" Then
            TextBox15.Text = ComboBox8.SelectedItem
        Else
            ' Dictionary keys cannot be renamed, so the entry is removed and re-added with the
            ' current field values, and the list item is replaced in place.
            resdorf.Remove(ComboBox8.SelectedItem)
            Dim t35 As Short = 0
            If RadioButton9.Checked = True Then t35 = 1
            resdorf.Add(TextBox15.Text, New Long() {NumericUpDown9.Value, NumericUpDown10.Value, NumericUpDown11.Value, NumericUpDown12.Value, NumericUpDown13.Value, NumericUpDown14.Value, NumericUpDown15.Value, NumericUpDown16.Value, NumericUpDown24.Value, t35})
            ComboBox8.Items.Item(ComboBox8.SelectedIndex) = TextBox15.Text
        End If
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If MsgBox(Sprache.Item(135), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        resdorf.Remove(ComboBox8.SelectedItem)
        ComboBox8.Items.RemoveAt(ComboBox8.SelectedIndex)
        If ComboBox8.Items.Count > 0 Then
            ComboBox8.SelectedIndex = 0
        Else
            ' Removing the last village creates a fresh one, so the list is never left empty.
            Button23_Click(Button23, System.EventArgs.Empty)
        End If
    End Sub

    Private Sub NumericUpDown9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown12.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged
        ' The number after "NumericUpDown" minus 9 gives array index 0–7 for controls 9–16,
        ' updating the selected village's array in place, and only while stoppa is True.
        If stoppa = True Then resdorf.Item(ComboBox8.SelectedItem)(Val(sender.name.substring("NumericUpDown".Length)) - 9) = sender.value
    End Sub

End Class
