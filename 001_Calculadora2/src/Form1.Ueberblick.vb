' Reads the page shown in WebBrowser1 and parses the village name, the four current resource
' stocks, the four production rates and the building list out of its HTML, in one of three
' layouts. For each building name it finds in the language table, it scales the base costs from
' the Gebäude table to the parsed level with gebaudress. It then adds a DataGridView3 row with
' gebzeit's waiting time, computed from the parsed stocks and production. The parsed values are
' kept in Label124 to Label134, and clicking a row's column 1 copies them back into the calculator
' inputs before running Button25's handler.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything runs inside one Try, so any failed Substring, regex index or conversion jumps to
    ''' the Catch. Rows added before the failure stay in the grid until the next click clears it.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Try
            DataGridView3.Rows.Clear()
            ' Shared by all three indices 30, 31 and 32. After the first row with any of them is
            ' added, every later building with any of those indices is skipped, not only repeats
            ' of the same one.
            Dim wiederholung As Boolean = False
            Dim dorfname As String
            If WebBrowser1.Document.Body.InnerHtml = "" Then Exit Sub
            Dim source As String = WebBrowser1.Document.Body.InnerHtml
            ' Decodes the umlaut and ß entities so the parsed building names can equal the
            ' database names that namenderliste.Contains compares against.
            source = source.Replace("&Uuml;", "Ü") : source = source.Replace("&Auml;", "Ä") : source = source.Replace("&Ouml;", "Ö")
            source = source.Replace("&uuml;", "ü") : source = source.Replace("&auml;", "ä") : source = source.Replace("&ouml;", "ö")
            source = source.Replace("&szlig;", "ß")
            Dim prodres(3) As Long
            Dim aktres(3) As Long
            Dim grundress As New List(Of String)
            ' Set from the absence of class=dyn1. The villageNameField branch overwrites it with
            ' T4 later.
            Dim Volkstyp As String : If Not source.Contains("class=dyn1") Then Volkstyp = "T3.5" Else Volkstyp = "T3 oder Älter"
            Dim resvordorf As New List(Of Integer())
            ' Each Gebäude row supplies columns 1 to 5 as an integer array. Only the first four
            ' are passed on as base costs.
            Dim befehl As New Data.OleDb.OleDbCommand("Select * From Gebäude", datenbank)
            datenbank.Open()
            Dim reader As Data.OleDb.OleDbDataReader
            reader = befehl.ExecuteReader
            Do While reader.Read
                resvordorf.Add({CInt(reader(1)), CInt(reader(2)), CInt(reader(3)), CInt(reader(4)), CInt(reader(5))})
            Loop
            datenbank.Close()
            Dim namenderliste As New List(Of String)
            ' The column name comes from ComboBox14. Any "]" is doubled so the name cannot close
            ' the bracket early. IDs 216 to 255 give the building names. A name's position in this
            ' list is used as the row index into resvordorf, so both queries must return rows in
            ' matching order.
            befehl = New Data.OleDb.OleDbCommand("Select [" & ComboBox14.Text.Replace("]", "]]") & "] From Sprache where ID > 215 and ID < 256", datenbank)
            datenbank.Open()
            reader = befehl.ExecuteReader
            Do While reader.Read
                namenderliste.Add(reader(0))
            Loop
            datenbank.Close()
            ' This branch handles the layout with a villageNameField span. The next branch handles
            ' a page without build.php?id=37, and the last handles a page containing it.
            If source.Contains("<SPAN id=villageNameField>") Then
                'die Daten werden aus der Dorfansicht ausgelesen
                Dim dorfnameMuster As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("<SPAN id=villageNameField>(.*?)</SPAN>")
                dorfname = dorfnameMuster.Match(source).Groups.Item(1).Value
                Volkstyp = "T4" : Dim muster As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("<SPAN id=l\d class=""value "">(\d+)/\d+</SPAN>")
                ' The first four l-digit value spans fill aktres in page order. Fewer than four
                ' matches throws and ends in the Catch.
                Dim i As Short : For i = 0 To 3 : aktres(i) = CLng(muster.Matches(source).Item(i).Groups.Item(1).Value) : Next
                Dim produktionMuster As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("<TD class=num>(\d+) </TD></TR>")
                If produktionMuster.Match(source).Success Then
                    For i = 0 To 3 : prodres(i) = CLng(produktionMuster.Matches(source).Item(i).Groups.Item(1).Value) : Next
                    Dim gebaeudeMuster As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("<AREA href=""http://.*?\.travian\..*?/build.php\?id=\d+"" shape=circle alt=""(.*?) .*? (\d+)"" coords=\d+,\d+,\d+>")
                    Dim gid As Short, gebid As String, gebstufe As Short, gebkosten() As Long
                    ' Exactly 18 area matches are read. Group 1 is the name and group 2 the level.
                    For gid = 0 To 17
                        gebstufe = CInt(gebaeudeMuster.Matches(source).Item(gid).Groups.Item(2).Value) : gebid = gebaeudeMuster.Matches(source).Item(gid).Groups.Item(1).Value
                        If Not namenderliste.Contains(gebid) Then Continue For
                        Dim grundkosten() As Integer = resvordorf(namenderliste.IndexOf(gebid))
                        gebkosten = gebaudress(namenderliste.IndexOf(gebid), gebstufe, New Long() {grundkosten(0), grundkosten(1), grundkosten(2), grundkosten(3)})
                        If {30, 31, 32}.Contains(namenderliste.IndexOf(gebid)) AndAlso wiederholung = True Then
                            Continue For
                        ElseIf {30, 31, 32}.Contains(namenderliste.IndexOf(gebid)) Then
                            wiederholung = True
                        End If
                        DataGridView3.Rows.Add(namenderliste.IndexOf(gebid), "", gebid, gebstufe, gebkosten(0), gebkosten(1), gebkosten(2), gebkosten(3), gebzeit(gebkosten, aktres, prodres))
                    Next
                Else : MsgBox("Ab T4 kann die Produktion aus der Dorfansicht nicht ausgelesen werden! Bitte manuell eintragen!")
                    ' Without parsed production, each rate becomes 100 so gebzeit still has a
                    ' nonzero divisor.
                    For i = 0 To 3 : prodres(i) = 100 : Next
                    muster = New Text.RegularExpressions.Regex("class=""building g\d+"" alt=""(.*?) .*? (\d+)")
                    For Each item In muster.Matches(source)
                        Dim gebstufe As Short = CInt(item.Groups(2).Value), gebid As String = item.Groups(1).Value
                        If Not namenderliste.Contains(gebid) Then Continue For
                        Dim grundkosten() As Integer = resvordorf(namenderliste.IndexOf(gebid))
                        Dim gebkosten() As Long = gebaudress(namenderliste.IndexOf(gebid), gebstufe, New Long() {grundkosten(0), grundkosten(1), grundkosten(2), grundkosten(3)})
                        If {30, 31, 32}.Contains(namenderliste.IndexOf(gebid)) AndAlso wiederholung = True Then
                            Continue For
                        ElseIf {30, 31, 32}.Contains(namenderliste.IndexOf(gebid)) Then
                            wiederholung = True
                        End If
                        DataGridView3.Rows.Add(namenderliste.IndexOf(gebid), "", gebid, gebstufe, gebkosten(0), gebkosten(1), gebkosten(2), gebkosten(3), gebzeit(gebkosten, aktres, prodres))
                    Next
                End If : Beep()
            ElseIf Not source.Contains("build.php?id=37") Then
                'die map wird ausgelesen
                dorfname = source.Substring(source.IndexOf("<H1") + 4, source.IndexOf("</H1>") - source.IndexOf("<H1>") - 4).Replace("<BR>", "")
                ' Keeps the text between the first " name=rx>" and the last "</MAP>". The 18-slot
                ' loop below walks through it.
                Dim grundressauslese As String = source.Substring(source.IndexOf(" name=rx>") + " name=rx>".Length, source.LastIndexOf("</MAP>") - source.IndexOf(" name=rx>") - " name=rx>".Length)
                Dim dorfressauslese As String, gebressauslese As String
                ' Iterates l4 down to l1 and stores each at 4 - i, so l4 lands in index 0 and l1
                ' in index 3. The stock is the text after ">" up to "/". The production is the
                ' text after "title=" up to ">".
                For i As Short = 4 To 1 Step -1
                    dorfressauslese = source.Substring(source.IndexOf("<TD id=l" & i))
                    gebressauslese = dorfressauslese.Substring(dorfressauslese.IndexOf("title=") + 6)
                    dorfressauslese = dorfressauslese.Substring(dorfressauslese.IndexOf(">") + 1)
                    aktres(4 - i) = CLng(dorfressauslese.Substring(0, dorfressauslese.IndexOf("/")))
                    prodres(4 - i) = CLng(gebressauslese.Substring(0, gebressauslese.IndexOf(">")))
                Next
                For gid As Short = 0 To 17
                    ' Takes the title text of the current area and expects "name x level". Split
                    ' element 0 is the name and element 2 the level. Cutting past "coords=" makes
                    ' the next IndexOf find the following area.
                    grundress.Add(grundressauslese.Substring(grundressauslese.IndexOf("title=") + 7, grundressauslese.IndexOf(" shape=") - 1 - grundressauslese.IndexOf("title=") - 7))
                    grundressauslese = grundressauslese.Substring(grundressauslese.IndexOf("coords=") + 5)
                    If Not namenderliste.Contains(grundress(gid).Split(" "c)(0)) Then Continue For
                    Dim grundkosten() As Integer = resvordorf(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)))
                    ' Val reads the leading number of the level word and gives 0 when there is
                    ' none.
                    Dim gebkosten() As Long = gebaudress(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)), Val(grundress(gid).Split(" "c)(2)), New Long() {grundkosten(0), grundkosten(1), grundkosten(2), grundkosten(3)})
                    'removes the duplicates of the Marketplace,Embassy and Barrack from the gridview
                    If {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(gid).Split(" "c)(0))) AndAlso wiederholung = True Then
                        Continue For
                    ElseIf {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(gid).Split(" "c)(0))) Then
                        wiederholung = True
                    End If
                    DataGridView3.Rows.Add(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)), "", grundress(gid).Split(" "c)(0), Val(grundress(gid).Split(" "c)(2)), gebkosten(0), gebkosten(1), gebkosten(2), gebkosten(3), gebzeit(gebkosten, aktres, prodres))
                Next
            ElseIf source.Contains("build.php?id=37") Then
                'die map wird ausgelesen
                Dim grundressauslese As String = source.Substring(source.IndexOf(" name=rx>") + " name=rx>".Length, source.LastIndexOf("</MAP>") - source.IndexOf(" name=rx>") - " name=rx>".Length)
                Dim dorfressauslese As String, gebressauslese As String
                For i As Short = 4 To 1 Step -1
                    dorfressauslese = source.Substring(source.IndexOf("<TD id=l" & i))
                    gebressauslese = dorfressauslese.Substring(dorfressauslese.IndexOf("title=") + 6)
                    dorfressauslese = dorfressauslese.Substring(dorfressauslese.IndexOf(">") + 1)
                    aktres(4 - i) = CLng(dorfressauslese.Substring(0, dorfressauslese.IndexOf("/")))
                    prodres(4 - i) = CLng(gebressauslese.Substring(0, gebressauslese.IndexOf(">")))
                Next
                If source.Contains("class=village2") Then
                    ' The name is taken from the first H1 after the village2 content div.
                    dorfname = source.Substring(source.IndexOf("<DIV id=content class=village2>"))
                    dorfname = dorfname.Substring(dorfname.IndexOf("<H1>") + "<H1>".Length)
                    dorfname = dorfname.Substring(0, dorfname.IndexOf("</H1>"))
                    Dim voranstext As String, stelltext As String
                    ' Reads the 20 slots building d1 to d20. The +5 skips alt=" including the
                    ' quote, and the text runs up to the closing quote.
                    For gid As Short = 0 To 19
                        voranstext = "class=""building d" & gid + 1
                        stelltext = source.Substring(source.IndexOf(voranstext) + voranstext.Length)
                        stelltext = stelltext.Substring(stelltext.IndexOf("alt=") + 5)
                        stelltext = stelltext.Substring(0, stelltext.IndexOf(""""c))
                        grundress.Add(stelltext)
                        If Not namenderliste.Contains(grundress(gid).Split(" "c)(0)) Then Continue For
                        Dim grundkosten() As Integer = resvordorf(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)))
                        Dim gebkosten() As Long = gebaudress(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)), grundress(gid).Split(" "c)(2), New Long() {grundkosten(0), grundkosten(1), grundkosten(2), grundkosten(3)})
                        'removes the duplicates of the Marketplace,Embassy and Barrack from the gridview
                        If {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(gid).Split(" "c)(0))) AndAlso wiederholung = True Then
                            Continue For
                        ElseIf {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(gid).Split(" "c)(0))) Then
                            wiederholung = True
                        End If
                        DataGridView3.Rows.Add(namenderliste.IndexOf(grundress(gid).Split(" "c)(0)), "", grundress(gid).Split(" "c)(0), grundress(gid).Split(" "c)(2), gebkosten(0), gebkosten(1), gebkosten(2), gebkosten(3), gebzeit(gebkosten, aktres, prodres))
                    Next
                    ' This g16 entry is appended to grundress only and gets no grid row.
                    voranstext = "class=""dx1 g16" : stelltext = source.Substring(source.IndexOf(voranstext) + voranstext.Length)
                    stelltext = stelltext.Substring(stelltext.IndexOf("alt=") + 4)
                    stelltext = stelltext.Substring(0, stelltext.IndexOf(" "))
                    grundress.Add(stelltext)
                Else
                    dorfname = source.Substring(source.IndexOf("<H1") + 4, source.IndexOf("</H1>") - source.IndexOf("<H1>") - 4)
                    Dim voranstext As String, stelltext As String
                    ' Checks slots with build.php ids 20 to 40. Only titles of exactly three words
                    ' are kept, so skipped slots add nothing to grundress. For that reason the
                    ' entry just added is addressed as Count - 1 rather than gid.
                    For gid As Short = 0 To 20
                        voranstext = "build.php?id=" & gid + 20 & """><AREA title="""
                        stelltext = source.Substring(source.IndexOf(voranstext) + voranstext.Length)
                        stelltext = stelltext.Substring(0, stelltext.IndexOf(""""c))
                        If stelltext.Split(" "c).Count = 3 Then grundress.Add(stelltext) Else Continue For
                        If Not namenderliste.Contains(grundress(grundress.Count - 1).Split(" "c)(0)) Then Continue For
                        Dim grundkosten() As Integer = resvordorf(namenderliste.IndexOf(grundress(grundress.Count - 1).Split(" "c)(0)))
                        Dim gebkosten() As Long = gebaudress(namenderliste.IndexOf(grundress(grundress.Count - 1).Split(" "c)(0)), grundress(grundress.Count - 1).Split(" "c)(2), New Long() {grundkosten(0), grundkosten(1), grundkosten(2), grundkosten(3)})
                        'removes the duplicates of the Marketplace,Embassy and Barrack from the gridview
                        If {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(grundress.Count - 1).Split(" "c)(0))) AndAlso wiederholung = True Then
                            Continue For
                        ElseIf {30, 31, 32}.Contains(namenderliste.IndexOf(grundress(grundress.Count - 1).Split(" "c)(0))) Then
                            wiederholung = True
                        End If
                        DataGridView3.Rows.Add(namenderliste.IndexOf(grundress(grundress.Count - 1).Split(" "c)(0)), "", grundress(grundress.Count - 1).Split(" "c)(0), grundress(grundress.Count - 1).Split(" "c)(2), gebkosten(0), gebkosten(1), gebkosten(2), gebkosten(3), gebzeit(gebkosten, aktres, prodres))
                    Next
                    ' The first title in map1 is appended to grundress without a grid row.
                    voranstext = "<MAP name=map1><AREA title=""" : stelltext = source.Substring(source.IndexOf(voranstext) + voranstext.Length)
                    stelltext = stelltext.Substring(0, stelltext.IndexOf(""""c))
                    grundress.Add(stelltext)
                End If
            End If

            'nur für den obligatorischen Nichtsinnigen Teil, in dem viele Daten die gleichen, unrelevanten Daten wiederholen
            Label124.Text = dorfname
            ' Volkstyp stays in this label so the row click handler can choose the same radio
            ' button later.
            Label125.Text = Volkstyp
            Label126.Text = aktres(0)
            Label127.Text = aktres(1)
            Label128.Text = aktres(2)
            Label129.Text = aktres(3)
            Label131.Text = prodres(0)
            Label132.Text = prodres(1)
            Label133.Text = prodres(2)
            Label134.Text = prodres(3)
            If CheckBox3.Checked Then
                ' A village name missing from ComboBox8 first goes through Button23's handler and
                ' then TextBox15's LostFocus handler. Only after that is it selected below.
                If Not ComboBox8.Items.Contains(dorfname) Then Button23_Click(Button23, System.EventArgs.Empty) : TextBox15.Text = dorfname : TextBox15_LostFocus(TextBox15, System.EventArgs.Empty)
                ComboBox8.SelectedItem = dorfname
                NumericUpDown9.Value = aktres(0)
                NumericUpDown10.Value = aktres(1)
                NumericUpDown11.Value = aktres(2)
                NumericUpDown12.Value = aktres(3)
                NumericUpDown13.Value = prodres(0)
                NumericUpDown14.Value = prodres(1)
                NumericUpDown15.Value = prodres(2)
                NumericUpDown16.Value = prodres(3)
                If Volkstyp <> "T3 oder Älter" Then RadioButton9.Checked = True Else RadioButton8.Checked = True
            End If
        Catch ex As Exception : datenbank.Close() : MsgBox(Sprache(312)) : End Try
    End Sub
    ''' <summary>
    ''' Picks the growth factor from the building index. The base is 1.28, indices 0 to 3 use 1.67,
    ''' 4 to 8 use 1.8, 36 uses 1.33 and 39 uses 1.0275. The kosten array is changed in place and
    ''' returned.
    ''' </summary>
    Private Function gebaudress(ByVal id As Short, ByVal stufe As Short, ByVal kosten() As Long) As Long()
        Dim multi As Double = 1.28
        If id <= 3 Then multi = 1.67
        If id = 36 Then multi = 1.33
        If id >= 4 And id <= 8 Then multi = 1.8
        If id = 39 Then multi = 1.0275
        For i As Short = 0 To 3
            ' Each cost is scaled by multi to the power of the level and then rounded to the
            ' nearest multiple of 5. For example, base 100 at level 2 with 1.28 gives 163.84,
            ' which is stored as 164 in the Long. (164 \ 5) * 5 is 160, and Round(4 / 5) * 5 adds 5,
            ' so the result is 165. A remainder of 1 or 2 rounds down and 3 or 4 rounds up.
            kosten(i) *= multi ^ stufe : kosten(i) = (kosten(i) \ 5) * 5 + Math.Round((kosten(i) Mod 5) / 5) * 5
            ' Any cost above 1,000,000 is capped. At level 100 the first three costs are forced to
            ' 1,000,000 while the fourth keeps its computed value.
            If kosten(i) > 1000000 Or (i < 3 And stufe = 100) Then kosten(i) = 1000000
        Next
        Return kosten
    End Function
    ''' <summary>
    ''' Returns the longest wait over the four resources as a TimeSpan string. For each resource the
    ''' wait is the missing amount divided by the hourly production, floored at 0. For example, cost
    ''' 500, stock 200 and production 100 give 3 hours, shown as 03:00:00.
    ''' </summary>
    Private Function gebzeit(ByVal kosten() As Long, ByVal lager() As Long, ByVal produktion() As Long) As String
        Dim res(3) As Double
        For i As Short = 0 To 3
            res(i) = (kosten(i) - lager(i)) / produktion(i)
            If res(i) < 0 Then res(i) = 0
        Next
        ' Hours are converted to whole seconds. Resources already in stock count as 0, so an
        ' affordable building shows 00:00:00.
        Return New TimeSpan(0, 0, CInt(res.Max * 60 * 60)).ToString
    End Function
    Private Sub DataGridView3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        ' Only the grid's column 1 reacts. Its cells were filled with an empty string when each
        ' row was added.
        If e.ColumnIndex = 1 Then
            ' The ID cell holds the namenderliste index, which is used directly as ComboBox9's
            ' item index. This runs before the level check, so the selection changes even when the
            ' handler exits early.
            ComboBox9.SelectedIndex = DataGridView3.Rows(e.RowIndex).Cells("ID").Value
            'der Nächste Bau-level ist größer als das Max level, also gibt es keinen nächsten Level
            If DataGridView3.Rows(e.RowIndex).Cells(3).Value + 1 > NumericUpDown17.Maximum Then Exit Sub
            'der Nächste Bau-level ist innerhalb der UpDwn, also wird der Level berechnet
            TabControl4.SelectedIndex = 0 : RadioButton6.Checked = True
            ComboBox8.SelectedItem = Label124.Text
            ' The label texts are converted implicitly to the NumericUpDown values. These are the
            ' stocks and production from the last parse.
            NumericUpDown9.Value = Label126.Text : NumericUpDown10.Value = Label127.Text : NumericUpDown11.Value = Label128.Text : NumericUpDown12.Value = Label129.Text
            NumericUpDown13.Value = Label131.Text : NumericUpDown14.Value = Label132.Text : NumericUpDown15.Value = Label133.Text : NumericUpDown16.Value = Label134.Text
            ' The four cost cells go into NumericUpDown22 down to NumericUpDown19, in that reverse
            ' control order.
            NumericUpDown22.Value = DataGridView3.Rows(e.RowIndex).Cells(4).Value : NumericUpDown21.Value = DataGridView3.Rows(e.RowIndex).Cells(5).Value : NumericUpDown20.Value = DataGridView3.Rows(e.RowIndex).Cells(6).Value : NumericUpDown19.Value = DataGridView3.Rows(e.RowIndex).Cells(7).Value
            ' Setting the level raises NumericUpDown17's ValueChanged, which calls resser(True)
            ' before Button25's handler runs.
            NumericUpDown17.Value = DataGridView3.Rows(e.RowIndex).Cells(3).Value + 1
            ' As in the transfer above, T3.5 and T4 select RadioButton9 and only T3 oder Älter RadioButton8.
            If Label125.Text <> "T3 oder Älter" Then RadioButton9.Checked = True Else RadioButton8.Checked = True
            Button25_Click(Button25, System.EventArgs.Empty)
        End If
    End Sub
    Private Sub WebBrowser1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.GotFocus
        ' The key is sent from a separate thread after a 30 ms sleep. This lets the focus handler
        ' return before SendWait delivers character code 1.
        Dim newthread As New Threading.Thread(AddressOf marker)
        WebBrowser1.Document.Body.Focus() : newthread.Start()
    End Sub
    Private Sub marker()
        Threading.Thread.Sleep(30) : SendKeys.SendWait(Chr(1))
    End Sub
    Private Sub NumericUpDown17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged
        ' Runs on every level change, including the one made by the grid click handler.
        resser(True)
    End Sub
End Class
