' Backs the calculator form. It rounds the unit input fields, runs OleDb commands on the shared
' connection `datenbank`, and swaps unit pictures when a people is chosen. It works out two
' calculator results, loads one language column into the list `Sprache` and pushes those texts
' into the controls, and switches the tool panels. `Sprache` is filled by `lan` and indexed by
' almost every handler, so `lan` has to run before any text is shown. Each database step opens
' `datenbank` and closes it again before returning.
Imports System.Data.OleDb
Imports System.Xml
Imports System.Windows

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rounds each count and level field with banker's rounding, so "2.5" becomes 2; non-numeric
    ''' text becomes 0 through `Val`. The `AnV`/`VerV` fields are then set to count times
    ''' `proA`/`proV`, e.g. 7 × 0.5 = 3.5, which rounds to 4.
    ''' </summary>
    Private Sub init()
        For i As Int16 = 1 To 10
            Me.GroupBox1.Controls("AnAnz" & i).Text = Math.Round(Val(Me.GroupBox1.Controls("AnAnz" & i).Text))
            Me.GroupBox1.Controls("AnL" & i).Text = Math.Round(Val(Me.GroupBox1.Controls("AnL" & i).Text))
            ' This reads `AnAnz` after it was rounded just above, so the product uses the whole
            ' count.
            Me.GroupBox1.Controls("AnV" & i).Text = Math.Round(Val(Me.GroupBox1.Controls("AnAnz" & i).Text) * proA)
            Me.GroupBox2.Controls("VerAnz" & i).Text = Math.Round(Val(Me.GroupBox2.Controls("VerAnz" & i).Text))
            Me.GroupBox2.Controls("VerL" & i).Text = Math.Round(Val(Me.GroupBox2.Controls("VerL" & i).Text))
            Me.GroupBox2.Controls("VerV" & i).Text = Math.Round(Val(Me.GroupBox2.Controls("VerAnz" & i).Text) * proV)
        Next
    End Sub
    ''' <summary>
    ''' `Tiefe` picks the result shape: 0 returns the affected row count, 1 the first column of the
    ''' first row, and 2 a list with one list of values per row. Any other `Tiefe` returns Nothing.
    ''' </summary>
    Private Function ermittler(Befehl As String, Tiefe As Integer)
        Dim befragen As OleDbCommand
        Dim reader As OleDbDataReader
        Dim returnobject
        Dim values As Object()
        Select Case Tiefe
            Case 0
                befragen = New OleDbCommand(Befehl)
                befragen.Connection = Me.datenbank
                Me.datenbank.Open()
                returnobject = befragen.ExecuteNonQuery()
                Me.datenbank.Close()
            Case 1
                befragen = New OleDbCommand(Befehl)
                befragen.Connection = Me.datenbank
                Me.datenbank.Open()
                returnobject = befragen.ExecuteScalar()
                Me.datenbank.Close()
            Case 2
                Dim listereturn As New List(Of List(Of Object))
                befragen = New OleDbCommand(Befehl)
                befragen.Connection = Me.datenbank
                Me.datenbank.Open()
                reader = befragen.ExecuteReader()
                While reader.Read()
                    ' The VB upper bound is FieldCount - 1, so each row list holds exactly the fields.
                    ReDim values(reader.FieldCount - 1)
                    ' `ReDim` gives each row a fresh array before `GetValues` fills it.
                    reader.GetValues(values)
                    listereturn.Add(values.ToList)
                End While
                Me.datenbank.Close()
                returnobject = listereturn
        End Select
        Return returnobject
    End Function

    ''' <summary>
    ''' Nothing happens until `aktoff` has a `Held`.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If aktoff.Held Is Nothing Then
            Exit Sub
        End If

        For i As Int16 = 1 To 10
            Dim bild As PictureBox
            bild = Me.GroupBox1.Controls("AP" & i)
            ' `&` binds looser than `+`, so index 2 and i = 3 load resource "_23".
            bild.Image = My.Resources.ResourceManager.GetObject("_" & (Me.ComboBox1.SelectedIndex * 10) + i)
        Next
        aktoff.art(0) = Me.ComboBox1.SelectedIndex

        If Me.ComboBox2.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' The chosen people is stored both in `aktoff` and in the `offer` entry of the hero picked
        ' in `ComboBox2`.
        Dim satz As kampfsatz = offer.Item(Me.ComboBox2.SelectedItem)
        satz.art(0) = Me.ComboBox1.SelectedIndex


    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Dim satz As kampfsatz
        If Me.ComboBox3.SelectedItem Is Nothing Then
            Exit Sub
        End If

        For i As Int16 = 1 To 10
            Dim bild As PictureBox
            bild = Me.GroupBox2.Controls("VP" & i)
            bild.Image = My.Resources.ResourceManager.GetObject("_" & (Me.ComboBox4.SelectedIndex * 10) + i)
        Next

        ' The defender entry in `deffer` is always updated; the copy in `aktdeffer` is updated
        ' only when that key exists.
        satz = Me.deffer.Item(Me.ComboBox3.SelectedItem)
        satz.art(0) = Me.ComboBox4.SelectedIndex

        If aktdeffer.ContainsKey(Me.ComboBox3.SelectedItem) Then
            satz = Me.aktdeffer.Item(Me.ComboBox3.SelectedItem)
            satz.art(0) = Me.ComboBox4.SelectedIndex
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Me.ToolStripStatusLabel1.Text = Me.Sprache(49)
        Me.ToolStripProgressBar1.Value = 0

        Application.DoEvents()

        Dim W1, W2, LV As Integer
        Dim W4, ENM, NM0, Schaden1 As Double
        Dim ergebnis As String
        W1 = NumericUpDown_1.Value
        W2 = NumericUpDown_2.Value
        W4 = 1.029542
        ENM = 1.021
        NM0 = -0.303579124

        Dim werte As Integer
        ' `Schaden1` grows when `NumericUpDown_5` exceeds `NumericUpDown_6`, because the exponent
        ' is negative. A ratio of 0.5 gives about 1.234, and the cap of 1.85 is reached below a
        ' ratio of about 0.132.
        If NumericUpDown_5.Value > NumericUpDown_6.Value Then
            Schaden1 = (NumericUpDown_6.Value / NumericUpDown_5.Value) ^ NM0
        Else
            Schaden1 = 1
        End If

        If Schaden1 > 1.85 Then Schaden1 = 1.85

        ' The attack strength A = W2·20·W4^N4 and the defence D = W1·35·ENM^N3. For W1=10, W2=5
        ' and both levels 0: (100/350)^1.5·10 = 1.53, rounded to 2, so `werte` is 2.
        werte = (Schaden1 * Math.Round((((W2 * 20 * W4 ^ NumericUpDown_4.Value) / (W1 * 35 * ENM ^ NumericUpDown_3.Value)) ^ 1.5) * W1))

        Me.ToolStripProgressBar1.Value = 50
        Application.DoEvents()

        ' If A exceeds D, or the computed count reaches W1, text 115 is shown. Otherwise the
        ' remaining count is shown; in the example that is 10−2 = 8, because `-` binds tighter
        ' than `&`.
        If W2 * 20 * W4 ^ NumericUpDown_4.Value > W1 * 35 * ENM ^ NumericUpDown_3.Value Or werte >= W1 Then
            ergebnis = Sprache(115)
        Else
            ergebnis = Sprache(116) & W1 - werte & Sprache(117)
        End If
        ergebnis = ergebnis & vbCrLf & vbCrLf

        ' Assigning to the Integer rounds the value: with W1=10 and levels 0, 350/20 = 17.5
        ' becomes 18.
        LV = W1 * 35 * ENM ^ NumericUpDown_3.Value / (20 * W4 ^ NumericUpDown_4.Value) / (Schaden1 ^ ((1 / 3) * 2))
        ergebnis = ergebnis & Sprache(118) & LV & Sprache(119)
        ergebnis = ergebnis & vbCrLf & vbCrLf

        Dim angriffe As Int32
        ' This is a first estimate of how many units are needed. With W2=5 and levels 0: 5·20/35 =
        ' 2.86, rounded up to 3.
        angriffe = Math.Ceiling(W2 * ((20 * W4 ^ NumericUpDown_4.Value) / (35 * ENM ^ NumericUpDown_3.Value)) * (Schaden1 ^ ((1 / 3) * 2)))

        Dim werte2 As Integer

        werte2 = (Schaden1 * Math.Round((((W2 * 20 * W4 ^ NumericUpDown_4.Value) / (angriffe * 35 * ENM ^ NumericUpDown_3.Value)) ^ 1.5) * angriffe))
        ' The estimate is checked with the same formula as `werte`. With 3 units, (100/105)^1.5·3
        ' = 2.79 rounds to 3, which is ≥ 3, so `angriffe` rises to 4.
        If werte2 >= angriffe Or W2 * 20 * W4 ^ NumericUpDown_4.Value > angriffe * 35 * ENM ^ NumericUpDown_3.Value Then angriffe += 1
        ergebnis = ergebnis & Sprache(120) & angriffe & Sprache(121)

        Me.TextBox65.Text = ergebnis

        Me.ToolStripStatusLabel1.Text = Sprache(50)
        Me.ToolStripProgressBar1.Value = 100

        Application.DoEvents()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Me.ToolStripStatusLabel1.Text = Me.Sprache(49)
        Me.ToolStripProgressBar1.Value = 0

        Application.DoEvents()

        Dim Level As Int16
        Dim ergebnis As String

        Dim techl1 As Int16
        techl1 = Me.NumericUpDown_04.Value
        Dim techl2 As Int16
        techl2 = Me.NumericUpDown_05.Value
        Dim rLML As Int16
        rLML = Me.NumericUpDown_03.Value
        Dim rLCP As Int32
        rLCP = Me.NumericUpDown_01.Value
        Dim W2 As Int16
        W2 = Me.NumericUpDown_02.Value
        Dim CB As Double
        CB = 1

        Dim minLCP As Int32

        ' For W2=10 and rLML=0, (100+10+5)/8 = 14.375, stored as 14. Each rLML step multiplies by
        ' 0.98.
        minLCP = (((W2 ^ 2 + W2 + 5) * (0.98 ^ rLML)) / 8)

        If rLCP > 0 Then
            ' This inverts the `minLCP` formula: L²+L+5 = x gives L = √(x−4.75) − 0.5. With
            ' rLCP=14 and rLML=0: √107.25 − 0.5 = 9.86, stored as 10. `Level` stays 0 when rLCP is
            ' 0.
            Level = System.Math.Sqrt(-4.75 + (rLCP * (8 / 0.98 ^ rLML))) - 0.5
        End If
        Me.ToolStripProgressBar1.Value = 50
        Application.DoEvents()

        If rLCP = 0 Then
            ergebnis = Sprache(122) & minLCP & Sprache(123)
        End If

        ' When both inputs are 0, this message replaces the `minLCP` message above.
        If W2 = 0 Then
            ergebnis = Sprache(124) & Level & Sprache(125)
        End If

        If rLCP > 0 And W2 > 0 Then

            If Level >= W2 Then
                ergebnis = Sprache(126)
            Else
                ergebnis = Sprache(127)
            End If
            ergebnis = ergebnis & vbCrLf & vbCrLf & Sprache(128) & Level & Sprache(129) & minLCP & Sprache(130)
        End If

        Me.TextBox64.Text = ergebnis

        Me.ToolStripStatusLabel1.Text = Sprache(50)
        Me.ToolStripProgressBar1.Value = 100

        Application.DoEvents()
    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter, Button4.MouseEnter, Button5.MouseEnter
        ' The number after "Button" picks the hint: `Button3` shows `Sprache(46)`. Leaving a
        ' button restores `Sprache(43)`.
        Me.Label1.Text = Sprache(Val(sender.name.substring("Button".Length)) + 43)
    End Sub

    Private Sub Button1_Mouseleave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button3.MouseLeave, Button4.MouseLeave, Button5.MouseLeave
        Me.Label1.Text = Sprache(43)
    End Sub

    ''' <summary>
    ''' Puts the texts of the loaded language into the window. Entries are replaced in place, so a
    ''' selection that a list had stays.
    ''' </summary>
    Private Sub initialize()
        Label1.Text = Sprache(43)
        ' The Volk order is that of Button13: Römer, Germanen, Gallier, Natur.
        For Each liste As ComboBox In {ComboBox1, ComboBox4, ComboBox7}
            listefuellen(liste, Sprache.GetRange(51, 4))
        Next
        ' Gebäude IDs 1–40 carry the names at Sprache IDs 216–255.
        listefuellen(ComboBox9, Sprache.GetRange(215, 40))
        ' The 30 trainable units in Truppen id order, then the special unit of table Sonder.
        Dim einheiten As New List(Of String)
        For i As Int16 = 0 To 29
            ' Column 13 of a `Truppen` row holds a Sprache ID. `Sprache` is zero-based in ID
            ' order, hence the −1.
            einheiten.Add(Sprache(Truppen(i)(13) - 1))
        Next
        einheiten.Add(Sprache(60))
        listefuellen(ComboBox10, einheiten)
        listefuellen(AHTyp, Sprache.GetRange(57, 3))
        ' The language columns of table Sprache, all but ID.
        Dim spalten As New List(Of String)
        ' Only the column names are read; the row with ID 1 just gives the reader a shape.
        Dim befragen As New OleDbCommand("Select * from Sprache where ID = 1", datenbank)
        datenbank.Open()
        Dim reader As OleDbDataReader = befragen.ExecuteReader()
        ' Starting at 1 skips column 0, the ID column.
        For i As Int16 = 1 To reader.FieldCount - 1
            spalten.Add(reader.GetName(i))
        Next
        datenbank.Close()
        listefuellen(ComboBox14, spalten)
        ComboBox14.SelectedItem = glospra
    End Sub

    ''' <summary>
    ''' Existing items are overwritten and missing ones appended; items beyond `texte.Count` are
    ''' kept. With 3 items and 5 texts, 3 are replaced and 2 are added.
    ''' </summary>
    Private Sub listefuellen(ByVal liste As ComboBox, ByVal texte As List(Of String))
        For i As Int16 = 0 To texte.Count - 1
            If i < liste.Items.Count Then liste.Items(i) = texte(i) Else liste.Items.Add(texte(i))
        Next
    End Sub

    Private Sub vorer(ByVal werkzeug As Integer)
        ' 0–4 are the tools of Button1–Button5; their panels lie at one place on the form.
        Dim panels() As Panel = {Kampfsimulator, Kulturpunkterechner, WegZeitRechner, Resplan, Truppentool}
        For i As Int16 = 0 To 4
            ' Only the panel at index `werkzeug` stays visible; a value outside 0–4 hides all
            ' five.
            panels(i).Visible = (i = werkzeug)
        Next
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' The user pastes the copied game page into the empty document (Label119).
        WebBrowser1.Document.Body.SetAttribute("contentEditable", "true")
    End Sub

    Private Sub AnleitungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnleitungToolStripMenuItem.Click
        ' CalcUp downloads the manual beside the program.
        oeffnen(IO.Path.Combine(My.Application.Info.DirectoryPath, "Calc2Hilfe.pdf"))
    End Sub

    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
        oeffnen("http://calc-updates.example/")
    End Sub

    Private Sub oeffnen(ByVal ziel As String)
        ' Mono's shell execute does not hand documents and web addresses to the desktop; xdg-open does.
        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & ziel & """") Else Process.Start(ziel)
    End Sub

    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberToolStripMenuItem.Click
        ' The product version is the one CalcUp compares with the server's.
        MsgBox(My.Application.Info.ProductName & vbCrLf & "Version " & Application.ProductVersion, MsgBoxStyle.Information, ÜberToolStripMenuItem.Text)
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
        ' CalcUp compares the version of Calculadora.2.exe in its working folder with the server's.
        Process.Start(New ProcessStartInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "CalcUp.exe")) With {.WorkingDirectory = My.Application.Info.DirectoryPath})
    End Sub

    Private Sub lan(ByVal Sprech As String)
        Sprache.Clear()
        Dim befragen As OleDbCommand
        Dim reader As OleDbDataReader
        ' Brackets are stripped from the language name so it cannot close the `[...]` column name
        ' early.
        befragen = New OleDbCommand("Select [" & Replace(Replace(Sprech, "[", ""), "]", "") & "] from Sprache ORDER BY ID")
        befragen.Connection = Me.datenbank
        Me.datenbank.Open()
        reader = befragen.ExecuteReader()
        While reader.Read()
            Dim wert As Object = reader.GetValue(0)
            Dim eintrag As String
            ' An empty cell becomes "", so every ID still takes one slot and the later indexes do
            ' not shift.
            If wert IsNot DBNull.Value Then
                eintrag = wert
            Else
                eintrag = ""
            End If
            Sprache.Add(eintrag)
        End While
        Me.datenbank.Close()
        ' The controls are refilled once the new texts are in `Sprache`.
        Me.initialize()
    End Sub

    Private Sub kasimdorfex()
        ' The relative path resolves against the current working directory. `xmlers` runs only
        ' when the file is absent, and `xmlakt` always runs after it.
        If My.Computer.FileSystem.FileExists("Speicher.xml") = False Then
            Me.xmlers()
        End If
        Me.xmlakt()
    End Sub
End Class
