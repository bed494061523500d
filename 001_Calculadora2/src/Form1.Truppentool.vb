' Event handlers for a form page that keeps accounts on a web server script and shows troop data
' from it. Every server call here goes through verb, which POSTs form-encoded fields to the script
' and returns its reply text, or the codes -3 and -4, which verbindungsfehler turns into messages.
' Creating an alliance, registering or logging in appends, on success, an entry to allis and a
' matching item to ComboBox12 and ComboBox13, so the three lists stay aligned by index; Button30
' removes from all three. The Modus=7 and Modus=8 requests send the selected account's credentials
' built by anmeldung; replies to Modus=7 are stored in trupinfs and drawn into DataGridView2 by
' aktual.
Imports System.Net, System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        resser(False)
    End Sub


    Private Sub NumericUpDown18_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown18.ValueChanged
        resser(False)
    End Sub

    Private Sub NumericUpDown24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown24.ValueChanged
        ' Writes the value into slot 8 of the resdorf entry looked up by the village selected in
        ' ComboBox8.
        resdorf(ComboBox8.SelectedItem)(8) = NumericUpDown24.Value
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim fenster As New client
        fenster.ShowDialog()
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If ComboBox8.SelectedItem Is Nothing Then Exit Sub
        ' Slot 9 of the selected village's resdorf entry holds 1 when RadioButton9 is checked and
        ' 0 otherwise.
        Dim t35 As Int16 = 0
        If RadioButton9.Checked Then t35 = 1
        resdorf(ComboBox8.SelectedItem)(9) = t35
    End Sub

    Private Sub DörferLöschenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DörferLöschenToolStripMenuItem2.Click
        ' Only after a Yes are resdorf and ComboBox8 emptied; Button23's click handler then runs
        ' on the emptied lists.
        If MsgBox(Sprache(313),MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        resdorf.Clear()
        ComboBox8.Items.Clear()
        Me.Button23_Click(Me.Button23, System.EventArgs.Empty)
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Walks R5 to R8 on TabPage6 and enables each PanelN only while its RN is checked; the
        ' first missing RN ends the walk, so the pairs after it are left as they are.
        Dim i As Int16 = 5, rad As RadioButton
        Do
            rad = TabPage6.Controls("R" & i)
            If rad Is Nothing Then Exit Do
            TabPage6.Controls("Panel" & i).Enabled = rad.Checked
            i += 1
        Loop Until i > 8
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' The server address is checked and remembered in servli and both server lists before the
        ' form fields are, so it is kept even when a later check stops the request.
        If Not httpAdresse(ComboBox18.Text) Then Exit Sub
        If Not servli.Contains(ComboBox18.Text) Then
            servli.Add(ComboBox18.Text)
            ComboBox18.Items.Add(ComboBox18.Text)
            ComboBox17.Items.Add(ComboBox18.Text)
        End If
        If TextBox19.Text = "" Then MsgBox("Geben Sie einen Allianz-Namen an!") : Exit Sub
        If TextBox21.Text = "" Then MsgBox("Geben Sie einen Spieler-Namen an!") : Exit Sub
        If TextBox26.Text = "" Then MsgBox("Geben Sie eine Spielwelt an!") : Exit Sub
        ' The world must have three or four dot-separated parts with travian second:
        ' welt1.travian.de gives three parts and passes, travian.de gives two and is rejected.
        If TextBox26.Text.Split(".").Count < 3 OrElse TextBox26.Text.Split(".").Count > 4 OrElse TextBox26.Text.Split(".")(1) <> "travian" Then MsgBox("Geben Sie die Spielwelt im Format welt1.travian.de an!") : Exit Sub
        ' Modus=3 asks the script to create the alliance; every typed field is URL-encoded, and
        ' Art is the index chosen in ComboBox15.
        Dim post As String = "aut=" & WebUtility.UrlEncode(TextBox18.Text) & "&Modus=3&AName=" & WebUtility.UrlEncode(TextBox19.Text) & "&APW=" & WebUtility.UrlEncode(TextBox20.Text) & "&Name=" & WebUtility.UrlEncode(TextBox21.Text) & "&PW=" & WebUtility.UrlEncode(TextBox22.Text) & "&Welt=" & WebUtility.UrlEncode(TextBox26.Text) & "&Art=" & ComboBox15.SelectedIndex & "&Lead=9"
        Dim antwort As String = verb(ComboBox18.Text, post)
        ' -2 and -1 are the script's own answers for a name clash, distinct from verb's -3 and -4;
        ' a numeric reply that is none of these counts as success.
        If antwort = "-2" Then MsgBox("Spieler schon vorhanden!") : Exit Sub
        If antwort = "-1" Then MsgBox("Allianzname in Welt bereits vorhanden!") : Exit Sub
        If verbindungsfehler(antwort) Then Exit Sub
        ' Any other text from the server is its message that nothing was created.
        If Not IsNumeric(antwort) Then MsgBox(antwort) : Exit Sub
        MsgBox("Allianz erfolgreich angelegt!")
        ' Entries hold server, alliance name, alliance password, world, player name, player
        ' password and a flag (False here, CheckBox4 in Button28 and Button29); anmeldung and
        ' Button30 read them by these positions.
        allis.Add({ComboBox18.Text, TextBox19.Text, TextBox20.Text, TextBox26.Text, TextBox21.Text, TextBox22.Text, False})
        ' The same text goes into ComboBox12 and ComboBox13, so their new index matches the new
        ' allis entry.
        ComboBox13.Items.Add(TextBox21.Text & " - " & TextBox19.Text & " - " & TextBox26.Text)
        ComboBox12.Items.Add(TextBox21.Text & " - " & TextBox19.Text & " - " & TextBox26.Text)
    End Sub
    ''' <summary>
    ''' Sends post as the body of a POST to prov plus /Truppen/Calculadora.php and returns the whole
    ''' reply. A WebException whose message contains 404 gives -3, any other failure -4; the String
    ''' return type turns these numbers into the text -3 and -4 that callers compare.
    ''' </summary>
    Private Function verb(ByVal prov As String, ByVal post As String) As String
        Try
            Dim req As Net.HttpWebRequest = Net.WebRequest.Create(prov & "/Truppen/Calculadora.php")
            req.Method = "POST"
            req.ContentType = "application/x-www-form-urlencoded"
            Dim response As Net.HttpWebResponse
            Dim sr As StreamReader
            ' The body must be written and the writer closed before GetResponse, which completes
            ' the request.
            Dim post_data As New StreamWriter(req.GetRequestStream)
            post_data.Write(post)
            post_data.Close()
            response = req.GetResponse
            sr = New StreamReader(response.GetResponseStream)
            verb = sr.ReadToEnd
            response.Close()
        Catch er As Net.WebException
            ' The 404 test reads the exception's message text, not a status code.
            If er.Message.Contains("404") Then Return -3
            Return -4
        Catch ex As Exception
            Return -4
        End Try
    End Function

    ' True for an absolute http or https address; for anything else the message is shown.
    Private Function httpAdresse(ByVal adresse As String) As Boolean
        Dim uri As System.Uri = Nothing
        If System.Uri.TryCreate(adresse, UriKind.Absolute, uri) AndAlso (uri.Scheme = Uri.UriSchemeHttp OrElse uri.Scheme = Uri.UriSchemeHttps) Then Return True
        MsgBox("Bitte geben Sie den Server im HTTP-Format an!")
        Return False
    End Function

    ' True when antwort is one of verb's own codes: -3 (no script at the address) or -4 (no
    ' connection); its message is shown.
    Private Function verbindungsfehler(ByVal antwort As String) As Boolean
        If antwort = "-3" Then MsgBox("Server ist nicht eingerichtet!") : Return True
        If antwort = "-4" Then MsgBox("Ein Unbekannter Fehler trat bei dem Verbindungsversuch auf!") : Return True
        Return False
    End Function
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If Not httpAdresse(ComboBox17.Text) Then Exit Sub
        ' The reply to Modus=1 is a list of alliances, each ending in Chr(2). The trailing one is
        ' trimmed so no empty item is added. The error codes and an empty reply (one empty item)
        ' are checked on the first item.
        Dim ant() As String = verb(ComboBox17.Text, "Modus=1").TrimEnd(Chr(2)).Split(Chr(2))
        If verbindungsfehler(ant(0)) Then Exit Sub
        If ant(0) = "" Then
            MsgBox("Keine Allianzen auf diesem Server!")
        Else
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ant)
            ' Selecting the first alliance and enabling Button28 and Button29 here means those
            ' handlers find an item in ComboBox11 once this list has loaded.
            ComboBox11.SelectedIndex = 0
            Button28.Enabled = True
            Button29.Enabled = True
        End If
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If Not httpAdresse(ComboBox17.Text) Then Exit Sub
        ' As in Button26, the server is remembered before the player name is checked.
        If Not servli.Contains(ComboBox17.Text) Then
            servli.Add(ComboBox17.Text)
            ComboBox17.Items.Add(ComboBox17.Text)
            ComboBox18.Items.Add(ComboBox17.Text)
        End If
        If TextBox23.Text = "" Then MsgBox("Geben Sie einen Spieler-Namen an!") : Exit Sub
        ' A ComboBox11 item is read as alliance - world: replacing the separator with Chr(1) gives
        ' alleng(0) as alliance name and alleng(1) as world; an alliance name that itself contains
        ' " - " would shift these parts.
        Dim alleng() As String = ComboBox11.SelectedItem.replace(" - ", Chr(1)).split(Chr(1))
        ' Compares the new entry field by field, in allis order, with the stored ones before the
        ' server is contacted.
        If allis.Exists(Function(x) x.SequenceEqual({ComboBox17.Text, alleng(0), TextBox25.Text, alleng(1), TextBox23.Text, TextBox24.Text, CStr(CheckBox4.Checked)})) Then
            MsgBox("Eintrag bereits vorhanden!")
        Else
            ' Modus=4 registers a new player in an existing alliance; Rang is always sent as 0.
            Dim post As String = "Modus=4&AName=" & WebUtility.UrlEncode(alleng(0)) & "&Welt=" & WebUtility.UrlEncode(alleng(1)) & "&APW=" & WebUtility.UrlEncode(TextBox25.Text) & "&Name=" & WebUtility.UrlEncode(TextBox23.Text) & "&PW=" & WebUtility.UrlEncode(TextBox24.Text) & "&Art=" & ComboBox16.SelectedIndex & "&Rang=0"
            Dim antwort As String = verb(ComboBox17.Text, post)
            ' Here -1 means the name is taken in that alliance; any reply other than -1, -2, -3
            ' and -4 counts as success.
            If antwort = "-2" Then
                MsgBox("Allianz-Passwort falsch!")
            ElseIf antwort = "-1" Then
                MsgBox("Spieler mit dem selben Namen bereits in Ally vorhanden! Bitte einloggen!")
            ElseIf Not verbindungsfehler(antwort) Then
                MsgBox("Erfolgreich registriert!")
                allis.Add({ComboBox17.Text, alleng(0), TextBox25.Text, alleng(1), TextBox23.Text, TextBox24.Text, CheckBox4.Checked})
                ComboBox13.Items.Add(TextBox23.Text & " - " & ComboBox11.SelectedItem)
                ComboBox12.Items.Add(TextBox23.Text & " - " & ComboBox11.SelectedItem)
            End If
        End If
    End Sub
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If Not httpAdresse(ComboBox17.Text) Then Exit Sub
        If Not servli.Contains(ComboBox17.Text) Then
            servli.Add(ComboBox17.Text)
            ComboBox17.Items.Add(ComboBox17.Text)
            ComboBox18.Items.Add(ComboBox17.Text)
        End If
        If TextBox23.Text = "" Then MsgBox("Geben Sie einen Spieler-Namen an!") : Exit Sub
        Dim alleng() As String = ComboBox11.SelectedItem.replace(" - ", Chr(1)).split(Chr(1))
        If allis.Exists(Function(x) x.SequenceEqual({ComboBox17.Text, alleng(0), TextBox25.Text, alleng(1), TextBox23.Text, TextBox24.Text, CStr(CheckBox4.Checked)})) Then
            MsgBox("Eintrag bereits vorhanden!")
        Else
            ' Modus=6 logs an existing player in with the same fields as the Modus=4 request of
            ' Button29.
            Dim post As String = "Modus=6&AName=" & WebUtility.UrlEncode(alleng(0)) & "&Welt=" & WebUtility.UrlEncode(alleng(1)) & "&APW=" & WebUtility.UrlEncode(TextBox25.Text) & "&Name=" & WebUtility.UrlEncode(TextBox23.Text) & "&PW=" & WebUtility.UrlEncode(TextBox24.Text) & "&Art=" & ComboBox16.SelectedIndex & "&Rang=0"
            Dim antwort As String = verb(ComboBox17.Text, post)
            ' Unlike in Button29, -1 here means a wrong player name or password.
            If antwort = "-2" Then
                MsgBox("Allianz-Passwort falsch!")
            ElseIf antwort = "-1" Then
                MsgBox("Spieler-Name oder -Passwort falsch!")
            ElseIf Not verbindungsfehler(antwort) Then
                MsgBox("Erfolgreich eingeloggt!")
                allis.Add({ComboBox17.Text, alleng(0), TextBox25.Text, alleng(1), TextBox23.Text, TextBox24.Text, CheckBox4.Checked})
                ComboBox13.Items.Add(TextBox23.Text & " - " & ComboBox11.SelectedItem)
                ComboBox12.Items.Add(TextBox23.Text & " - " & ComboBox11.SelectedItem)
            End If
        End If
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' RadioButton10 chooses between deleting the account on the server and only removing it
        ' from the local lists; each path asks its own question first.
        If RadioButton10.Checked = False Then
            If MsgBox("Wenn Sie den Spieler nicht in der Allianz löschen, wird er nur aus der Calculadora-Liste gelöscht! Fortfahren?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Else
            If MsgBox("Wollen Sie ihren Account auf dem Server wirklich löschen? Alle gespeicherten Daten gehen dabei verloren!", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        ' ComboBox12, ComboBox13 and allis share one index per account, so the selected index of
        ' ComboBox12 picks the allis entry. Only the deletion in the alliance asks the server.
        If RadioButton10.Checked Then
            Dim post As String = "Modus=5&AName=" & WebUtility.UrlEncode(allis(ComboBox12.SelectedIndex)(1)) & "&APW=" & WebUtility.UrlEncode(allis(ComboBox12.SelectedIndex)(2)) & "&Name=" & WebUtility.UrlEncode(allis(ComboBox12.SelectedIndex)(4)) & "&PW=" & WebUtility.UrlEncode(allis(ComboBox12.SelectedIndex)(5)) & "&Welt=" & WebUtility.UrlEncode(allis(ComboBox12.SelectedIndex)(3)) & "&losch="
            ' This last question comes before losch=1 is appended, so a No sends nothing.
            If MsgBox("Sie sind dabei, die Allianz auf dem Server zu löschen, wenn dort keine anderen Mitglieder mehr registriert sind! Fortfahren?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            post &= "1"
            Dim antwort As String = verb(allis(ComboBox12.SelectedIndex)(0), post)
            ' Only the exact reply 1 counts as success; any other text, including verb's -3 or -4,
            ' is shown and the local entry is kept.
            If antwort <> "1" Then MsgBox(antwort) : Exit Sub
            MsgBox("Spieler erfolgreich gelöscht!")
        End If
        ' allis and ComboBox13 must go first, because their index is read from ComboBox12,
        ' and removing the ComboBox12 item changes SelectedIndex.
        allis.RemoveAt(ComboBox12.SelectedIndex)
        ComboBox13.Items.RemoveAt(ComboBox12.SelectedIndex)
        ComboBox12.Items.RemoveAt(ComboBox12.SelectedIndex)


    End Sub

    Private Sub Button31_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button31.Click
        Dim x As String = WebBrowser2.Document.Body.InnerHtml
        x = x.Replace("&Uuml;", "Ü")
        x = x.Replace("&Auml;", "Ä")
        x = x.Replace("&Ouml;", "Ö")
        x = x.Replace("&uuml;", "ü")
        x = x.Replace("&auml;", "ä")
        x = x.Replace("&ouml;", "ö")
        x = x.Replace("&szlig;", "ß")

    End Sub
    Private Sub aktual()
        ' All rows are rebuilt from trupinfs, so the grid shows the dictionary as it is after each
        ' change.
        DataGridView2.Rows.Clear()
        For i As Int16 = 0 To trupinfs.count - 1
            Dim st(DataGridView2.ColumnCount) As Object
            ' Keys are two coordinate parts joined by _, values the troop text, Chr(7), then two
            ' names joined by _. Example: key 12 Chr(5) 34 _ 56 Chr(5) 78 with value troops Chr(7)
            ' Dorf A_Dorf B gives Dorf A (12|34) and Dorf B (56|78). A name or coordinate
            ' containing _ would shift these parts.
            st(0) = trupinfs.Values.ElementAt(i).Split(Chr(7))(1).Split("_")(0) & " (" & trupinfs.keys.ElementAt(i).Split("_")(0).Replace(Chr(5), "|") & ")"
            st(1) = trupinfs.Values.ElementAt(i).Split(Chr(7))(1).Split("_")(1) & " (" & trupinfs.keys.ElementAt(i).split("_")(1).Replace(Chr(5), "|") & ")"
            ' Only the first Chr(6) group of the troop text is shown: its ten Chr(5)-separated
            ' values fill columns 2 to 11, and fewer than ten values fail the index.
            For j As Int16 = 0 To 9
                st(j + 2) = trupinfs.Values.ElementAt(i).Split(Chr(7))(0).split(Chr(6))(0).Split(Chr(5))(j)
            Next
            DataGridView2.Rows.Add(st)
        Next
    End Sub
    Private Sub TabControl3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged
        ' Nothing is fetched while no account is chosen in ComboBox13, whose index picks the allis
        ' entry.
        If ComboBox13.SelectedIndex = -1 Then Exit Sub
        If TabControl3.SelectedIndex = 1 Then
            ' Switching to the second tab asks the server with Modus=7 for the selected account's
            ' troop data.
            Dim antwort As String = verb(allis(ComboBox13.SelectedIndex)(0), "Modus=7&" & anmeldung())
            Dim teile() As String = antwort.Split(Chr(2))
            ' An error code or a message from the server has no three parts: it is shown.
            If teile.Count < 3 Then MsgBox(antwort) : Exit Sub
            ' teile(1) and teile(2) are each a name, Chr(6), coordinates; the coordinates form the
            ' key and the names go after Chr(7) in the value, the layout aktual splits.
            Dim schluessel As String = teile(1).Split(Chr(6))(1) & "_" & teile(2).Split(Chr(6))(1)
            Dim wert() As String = {teile(0), Chr(7), teile(1).split(Chr(6))(0), "_", teile(2).Split(Chr(6))(0)}
            teile(0) = String.Concat(wert)
            ' A reply for a coordinate pair already stored replaces that row's data instead of
            ' adding a second row.
            If trupinfs.ContainsKey(schluessel) Then trupinfs(schluessel) = teile(0) Else trupinfs.Add(schluessel, teile(0))
            aktual()
        End If
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' The first click unlocks the fields; the next click sends them and locks them again.
        If Button32.Text = "Editieren" Then
            panelag(True)
        ElseIf Button32.Text = "Hinzufügen" Then
            Dim zeilen(2) As String
            ' i runs 2 to 11, so the three rows read Textbox32 to 41, Textbox42 to 51 and
            ' Textbox52 to 61. Val turns text that does not start with a number into 0: an empty
            ' field gives 0, 12a gives 12.
            For i As Int16 = 2 To 11
                zeilen(0) &= Val(Panel5.Controls("Textbox" & i + 30).Text) & Chr(5)
                zeilen(1) &= Val(Panel5.Controls("Textbox" & i + 40).Text) & Chr(5)
                zeilen(2) &= Val(Panel5.Controls("Textbox" & i + 50).Text) & Chr(5)
            Next
            ' Each row's trailing Chr(5) is trimmed and rows are joined by Chr(6); Standort and
            ' Herkunft go as name, Chr(6), x, Chr(5), y, the layout the Modus=7 handling splits in
            ' its reply.
            Dim antwort As String = verb(allis(ComboBox13.SelectedIndex)(0), "Modus=8&" & anmeldung() & "&Trupp=" & WebUtility.UrlEncode(zeilen(0).Trim(Chr(5)) & Chr(6) & zeilen(1).Trim(Chr(5)) & Chr(6) & zeilen(2).Trim(Chr(5))) & "&Standort=" & WebUtility.UrlEncode(TextBox17.Text & Chr(6) & TextBox27.Text & Chr(5) & TextBox28.Text) & "&Herkunft=" & WebUtility.UrlEncode(TextBox29.Text & Chr(6) & TextBox30.Text & Chr(5) & TextBox31.Text))
            ' The reply is shown as it is and the fields are locked again whatever it says; they
            ' keep their values for another Editieren.
            MsgBox(antwort)
            panelag(False)

        End If
    End Sub

    ' Die Anmeldedaten des in ComboBox13 gewählten Eintrags, in der Reihenfolge von Button30.
    Private Function anmeldung() As String
        ' Callers need an account selected in ComboBox13; TabControl3 checks for -1 before
        ' calling.
        Dim i As Int16 = ComboBox13.SelectedIndex
        Return "AName=" & WebUtility.UrlEncode(allis(i)(1)) & "&APW=" & WebUtility.UrlEncode(allis(i)(2)) & "&Name=" & WebUtility.UrlEncode(allis(i)(4)) & "&PW=" & WebUtility.UrlEncode(allis(i)(5)) & "&Welt=" & WebUtility.UrlEncode(allis(i)(3))
    End Function

    ' Öffnet (True) oder sperrt (False) die Truppenfelder in Panel5; die Beschriftung von
    ' Button32 entscheidet in Button32_Click, ob editiert oder hinzugefügt wird.
    Private Sub panelag(ByVal b As Boolean)
        For Each tb As TextBox In Panel5.Controls.OfType(Of TextBox)()
            tb.ReadOnly = Not b
            ' The WhiteSmoke background marks fields that are locked.
            tb.BackColor = If(b, SystemColors.Window, Color.WhiteSmoke)
        Next
        Button32.Text = If(b, "Hinzufügen", "Editieren")
    End Sub

End Class
