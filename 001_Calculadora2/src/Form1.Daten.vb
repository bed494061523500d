' Handles Form1's saved data. xmlred reads Speicher.xml into the shared dictionaries offer,
' deffer, kultdorf and resdorf, the lists servli and allis, glospra and several controls, and
' xmlers writes the empty skeleton that xmlred expects. XMLWriter and XMLReader handle separate
' files: one is written to the desktop, and the other is echoed to the console. datenbankerst
' builds a database from embedded resources through the shared connection datenbank, then calls
' langinc, which reopens that connection. In the XML, element names pass through idler, and
' multi-value attributes separate their parts with Chr(2).
Imports System.Data.OleDb
Imports System.Xml
Imports System.Text
Imports System.Windows.Forms
Imports System.Decimal
Imports System.Math

Imports ADOX

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With parsen set, the values are joined with trenner and the leading separator is cut off, so
    ''' {1, 2, 3} with "," gives "1,2,3", and no values give "". Otherwise only was(0) is split.
    ''' </summary>
    Private Function arrayparse(ByVal was() As Object, ByVal trenner As Char, ByVal parsen As Boolean) As String()
        Dim wasl As New List(Of String)
        If parsen Then
            wasl.Add("")
            For i As Short = 0 To was.Count - 1
                wasl(0) &= trenner & was(i)
            Next
            If was.Count > 0 Then wasl(0) = wasl(0).Substring(1)
        Else
            ' Only the first element is used; for example, "a,b" with "," gives {"a", "b"}.
            wasl = was(0).Split(trenner).ToList
        End If
        Return wasl.ToArray
    End Function

    ''' <summary>
    ''' Creates an attribute that belongs to ober but is not attached to any node; the caller has to
    ''' add it to an element.
    ''' </summary>
    Private Function xmlatr(ByVal ober As XmlDocument, ByVal name As String, ByVal value As String) As XmlAttribute
        Dim atrib As XmlAttribute = ober.CreateAttribute(name)
        atrib.Value = value
        Return atrib
    End Function
    ''' <summary>
    ''' Maps a text to an element name and back. Encoding writes "_" plus the character code of each
    ''' character, so "ab" becomes "_97_98", which starts with a character that XML allows in names.
    ''' Decoding trims the outer underscores, splits on "_" and turns each code back into a
    ''' character. wert starts as Nothing, which &amp;= treats as an empty string.
    ''' </summary>
    Private Function idler(ByVal was As String, Optional ByVal verschl As Boolean = True) As String
        Dim wert As String
        Dim tr = was.Trim("_")
        If verschl Then
            For i As Short = 0 To was.Count - 1
                wert &= "_" & Asc(was(i))
            Next
        Else
            For i As Short = 0 To tr.Split("_").Count - 1
                wert &= Chr(tr.Split("_")(i))
            Next
        End If
        Return wert
    End Function
    Private Sub xmlred()
        Dim element As XmlElement
        Dim node As XmlNode

        ' If no file exists nothing is loaded, and all dictionaries and controls keep their
        ' current contents.
        If My.Computer.FileSystem.FileExists("Speicher.xml") = False Then Exit Sub

        Dim doc As New XmlDocument
        doc.Load("Speicher.xml")

        ' Adds any missing section to the in-memory document so the loops below find a node. The
        ' file itself is not saved here.
        node = doc.SelectSingleNode("/Calculadora/KaSim[1]")
        If node Is Nothing Then
            element = doc.CreateElement("KaSim")
            doc.DocumentElement.AppendChild(element)
        End If
        node = doc.SelectSingleNode("/Calculadora/Global[1]")
        If node Is Nothing Then
            element = doc.CreateElement("Global")
            doc.DocumentElement.AppendChild(element)
        End If
        node = doc.SelectSingleNode("/Calculadora/Ressie[1]")
        If node Is Nothing Then
            element = doc.CreateElement("Ressie")
            doc.DocumentElement.AppendChild(element)
        End If
        node = doc.SelectSingleNode("/Calculadora/Kultur[1]")
        If node Is Nothing Then
            element = doc.CreateElement("Kultur")
            doc.DocumentElement.AppendChild(element)
        End If
        node = doc.SelectSingleNode("/Calculadora/WegZeit[1]")
        If node Is Nothing Then
            element = doc.CreateElement("WegZeit")
            doc.DocumentElement.AppendChild(element)
        End If
        node = doc.SelectSingleNode("/Calculadora/Truppen[1]")
        If node Is Nothing Then
            element = doc.CreateElement("Truppen")
            doc.DocumentElement.AppendChild(element)
        End If

        ' Each KaSim child is one attack or defence setup, keyed by its decoded element name.
        ' Dictionary.Add throws if two elements decode to the same key.
        Dim knoten As XmlNode = doc.SelectSingleNode("/Calculadora/KaSim[1]")
        For i As Short = 0 To knoten.ChildNodes.Count - 1
            Dim eintrag As XmlNode = knoten.ChildNodes(i)
            Dim ka As New kampfsatz
            ka.angreifer = eintrag.Attributes("angreifer").Value
            ' An empty angeg leaves ka.angeg unassigned instead of failing in CBool; ka starts empty
            ' for each record.
            If eintrag.Attributes("angeg").Value <> "" Then
                ka.angeg = {CBool(eintrag.Attributes("angeg").Value)}
            End If
            ' Anzahl and Stufe hold one value per unit, separated by Chr(2). Val turns empty or
            ' non-numeric parts into 0.
            ka.Anzahl = array64konvert(eintrag.Attributes("Anzahl").Value.Split(Chr(2)))
            ka.Stufe = array16konvert(eintrag.Attributes("Stufe").Value.Split(Chr(2)))
            ka.art = {CShort(eintrag.Attributes("art").Value)}
            ka.ew = {CInt(Val(eintrag.Attributes("ew").Value))}
            ka.Gold = {CBool(eintrag.Attributes("Gold").Value)}
            ' Held must have at least three Chr(2)-separated parts, in the same order that
            ' XMLWriter writes them.
            ka.Held = {CDbl(eintrag.Attributes("Held").Value.Split(Chr(2))(0)), CDbl(eintrag.Attributes("Held").Value.Split(Chr(2))(1)), CDbl(eintrag.Attributes("Held").Value.Split(Chr(2))(2))}

            ' The angreifer flag decides which dictionary receives the record: offer for
            ' attackers, deffer for defenders.
            If ka.angreifer Then
                offer.Add(idler(eintrag.Name, False), ka)
            Else
                deffer.Add(idler(eintrag.Name, False), ka)
            End If

        Next
        'Global-Dating
        knoten = doc.SelectSingleNode("/Calculadora/Global[1]")
        ' A Global section without Start (written by xmlers, or added above) keeps the defaults.
        If knoten("Start") IsNot Nothing Then
            glospra = knoten("Start").Attributes("Sprache").Value
            ' Beginn is converted implicitly to an index, so it must be a valid position in the
            ' ToolStripComboBox1 items.
            ToolStripComboBox1.SelectedIndex = knoten("Start").Attributes("Beginn").Value
        End If

        'Kulturpunkte
        knoten = doc.SelectSingleNode("/Calculadora/Kultur[1]")
        ' Each Kultur child maps a decoded name to its Anzahl parts, converted to Short through
        ' Val.
        For i As Short = 0 To knoten.ChildNodes.Count - 1
            Dim stufen As New List(Of Short)
            For j = 0 To knoten.ChildNodes(i).Attributes("Anzahl").Value.Split(Chr(2)).Count - 1
                stufen.Add(Val(knoten.ChildNodes(i).Attributes("Anzahl").Value.Split(Chr(2))(j)))
            Next
            kultdorf.Add(idler(knoten.ChildNodes(i).Name, False), stufen.ToArray)
        Next

        'Wegezeitrechnung
        knoten = doc.SelectSingleNode("/Calculadora/WegZeit[1]")
        If knoten("CurKoords") IsNot Nothing Then
            ' Koord carries four parts, which fill TextBox6 through TextBox9 in order.
            Dim ca = knoten("CurKoords").Attributes("Koord").Value.Split(Chr(2))
            TextBox6.Text = ca(0)
            TextBox7.Text = ca(1)
            TextBox8.Text = ca(2)
            TextBox9.Text = ca(3)
        End If

        'Rohstoffspeicher
        knoten = doc.SelectSingleNode("/Calculadora/Ressie[1]")
        If knoten IsNot Nothing Then
            For i As Short = 0 To knoten.ChildNodes.Count - 1
                ComboBox8.Items.Add(idler(knoten.ChildNodes(i).Name, False))
                ' Lager and Produktion are joined into a single list, so the stored array holds
                ' the Lager values followed by the Produktion values. For example, Lager "100",
                ' Chr(2), "200" with Produktion "5" gives {100, 200, 5}.
                Dim werte = knoten.ChildNodes(i).Attributes("Lager").Value & Chr(2) & knoten.ChildNodes(i).Attributes("Produktion").Value
                Dim ca = werte.Split(Chr(2))
                Dim res(ca.Count - 1) As Long
                For j As Short = 0 To ca.Count - 1
                    res(j) = ca(j)
                Next
                resdorf.Add(idler(knoten.ChildNodes(i).Name, False), res)
            Next
        End If

        'Truppen
        knoten = doc.SelectSingleNode("/Calculadora/Truppen[1]")
        If knoten IsNot Nothing Then
            For i As Short = 0 To knoten.ChildNodes.Count - 1
                ' The child whose name is the encoding of "serlis" carries the server list, which
                ' fills servli and both server combo boxes. Every other child adds one entry to
                ' allis and its decoded name to ComboBox13, in step.
                If knoten.ChildNodes(i).Name = idler("serlis") Then
                    servli.AddRange(knoten.ChildNodes(i).Attributes("Server").Value.Split(Chr(2)))
                    ComboBox17.Items.AddRange(knoten.ChildNodes(i).Attributes("Server").Value.Split(Chr(2)))
                    ComboBox18.Items.AddRange(knoten.ChildNodes(i).Attributes("Server").Value.Split(Chr(2)))
                    Continue For
                End If
                allis.Add(knoten.ChildNodes(i).Attributes("Daten").Value.Split(Chr(2)))
                ComboBox13.Items.Add(idler(knoten.ChildNodes(i).Name, False))
            Next
        End If

    End Sub
    ''' <summary>
    ''' Val reads each part, so "" gives 0 and "12x" gives 12. The Double result is then rounded
    ''' when it is stored into the Long.
    ''' </summary>
    Private Function array64konvert(ByVal was() As String) As Long()
        Dim neu(was.Count - 1) As Long
        For i As Short = 0 To was.Count - 1
            neu(i) = Val(was(i))
        Next
        Return neu
    End Function
    ''' <summary>
    ''' Same as array64konvert, but a value outside the Int16 range throws an OverflowException.
    ''' </summary>
    Private Function array16konvert(ByVal was() As String) As Int16()
        Dim neu(was.Count - 1) As Int16
        For i As Short = 0 To was.Count - 1
            neu(i) = Val(was(i))
        Next
        Return neu
    End Function
    ''' <summary>
    ''' Overwrites Speicher.xml with a Calculadora root and five empty sections. Ressie is not among
    ''' them; xmlred adds that section in memory when it loads the file.
    ''' </summary>
    Private Sub xmlers()
        Dim element As XmlElement
        Dim dokument As New XmlDocument
        element = dokument.CreateElement("Calculadora")
        dokument.AppendChild(element)
        element = dokument.CreateElement("KaSim")
        dokument.DocumentElement.AppendChild(element)
        element = dokument.CreateElement("Kultur")
        dokument.DocumentElement.AppendChild(element)
        element = dokument.CreateElement("WegZeit")
        dokument.DocumentElement.AppendChild(element)
        element = dokument.CreateElement("Truppen")
        dokument.DocumentElement.AppendChild(element)
        element = dokument.CreateElement("Global")
        dokument.DocumentElement.AppendChild(element)
        dokument.Save("Speicher.xml")

    End Sub
    ''' <summary>
    ''' Writes the offer entries as UTF-16, indented XML to test.xml on the desktop, under a KaSim
    ''' root.
    ''' </summary>
    Private Sub XMLWriter()
        Dim kodierung As New UnicodeEncoding
        Using toschreiber As New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.Desktop & "\test.xml", kodierung)
            With toschreiber
                .Formatting = Formatting.Indented
                .Indentation = 4
                .WriteStartDocument()
                .WriteStartElement("KaSim")
                Dim anzahlen, stufen As String
                For i As Short = 0 To offer.Count - 1
                    ' Reads exactly ten entries from Anzahl and Stufe, so both arrays need at
                    ' least ten elements. Trim removes the trailing Chr(2).
                    For j As Short = 0 To 9
                        anzahlen &= offer.ElementAt(i).Value.Anzahl(j) & Chr(2)
                        stufen &= offer.ElementAt(i).Value.Stufe(j) & Chr(2)
                    Next
                    anzahlen = anzahlen.Trim(Chr(2))
                    stufen = stufen.Trim(Chr(2))
                    .WriteStartElement(idler(offer.ElementAt(i).Key, True))
                    .WriteAttributeString("angeg", "nothing")
                    .WriteAttributeString("angreifer", offer.ElementAt(i).Value.angreifer)
                    .WriteAttributeString("art", offer.ElementAt(i).Value.art(0))
                    .WriteAttributeString("ew", offer.ElementAt(i).Value.ew(0))
                    .WriteAttributeString("Gold", offer.ElementAt(i).Value.Gold(0))
                    .WriteAttributeString("Held", offer.ElementAt(i).Value.Held(0) & Chr(2) & offer.ElementAt(i).Value.Held(1) & Chr(2) & offer.ElementAt(i).Value.Held(2))
                    .WriteAttributeString("Anzahl", anzahlen)
                    .WriteAttributeString("Stufe", stufen)
                    ' Resetting to Nothing makes the next entry's concatenation start from an
                    ' empty string.
                    anzahlen = Nothing : stufen = Nothing
                    .WriteEndElement()
                Next
                .WriteEndElement()
                .Close()
            End With
        End Using
    End Sub
    Private Sub XMLReader()
        Dim reader As XmlReader
        ' Reads quickie.xml from the working directory and prints elements, their attributes, text
        ' nodes and comments to the console; other node types are skipped.
        reader = New XmlTextReader("quickie.xml")
        With reader
            Do While reader.Read()
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        Console.WriteLine("Es folgt ein Element vom Typ " & reader.Name)
                        If reader.AttributeCount > 0 Then
                            Do While reader.MoveToNextAttribute
                                Console.WriteLine("Feldname: " & reader.Name & " -> Feldwert: " & reader.Value)
                            Loop
                        End If
                    Case XmlNodeType.Text
                        Console.WriteLine("Es folgt ein Text: " & reader.Value)
                    Case XmlNodeType.Comment
                        Console.WriteLine("Es folgt ein Kommentar: " & reader.Value)
                End Select
            Loop
            .Close()
        End With
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving on close is delegated to kasimdorfex.
        kasimdorfex()
    End Sub
    ''' <summary>
    ''' Creates the database file in the application directory with ADOX, then fills the Truppen,
    ''' Gebäude, Sonder and Sprache tables from the embedded resources.
    ''' </summary>
    Private Sub datenbankerst()
        Dim katalog As ADOX.Catalog
        katalog = New ADOX.CatalogClass

        Dim datenquelle As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "/Daten.mdb; Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        katalog.Create(datenquelle)
        ' The catalog is released here; all further table work goes through the datenbank
        ' connection.
        katalog = Nothing

        datenbank.Open()
        Dim befehl As New OleDbCommand("Create Table Truppen(ID integer identity NOT NULL PRIMARY KEY, name varchar(50), Angriff integer, Vertinf integer, Vertkav integer, Holz long, Lehm long, Eisen long, Getreide long, Verbrauch short, Geschwindigkeit short, Typ short, Volk varchar(50), namstr integer);", datenbank)
        befehl.ExecuteNonQuery()

        ' Fields are separated by Chr(1).
        Dim saetze() = datensaetze(My.Resources.Truppen)
        For i As Short = 0 To saetze.Count - 1
            befehl.CommandText = "Insert Into Truppen Values ("
            Dim felder() = saetze(i).Split(Chr(1))
            For j As Short = 0 To felder.Count - 1
                ' Empty fields become 0. Fields 1 and 12 (name and Volk) are quoted, with any
                ' single quote doubled, while every other field is inserted as-is. For example,
                ' fields {"", "Keule", "40"} build "Insert Into Truppen Values (0, 'Keule', 40);".
                If felder(j) = "" Then felder(j) = 0
                If j = 1 Or j = 12 Then
                    befehl.CommandText &= "'" & felder(j).Replace("'", "''") & "', "
                Else
                    befehl.CommandText &= felder(j) & ", "
                End If
            Next
            ' Removes the ", " left after the last field before the statement is closed.
            befehl.CommandText = befehl.CommandText.TrimEnd(" "c, ","c) & ");"
            befehl.ExecuteNonQuery()
        Next
        ' Gebäude (ID, four costs, highest level) and Sonder (ID, four costs) come from resources in
        ' the same record format.
        befehl = New OleDbCommand("Create Table Gebäude(ID integer NOT NULL PRIMARY KEY, Holz long, Lehm long, Eisen long, Getreide long, Stufen short);", datenbank)
        befehl.ExecuteNonQuery()
        befehl = New OleDbCommand("Create Table Sonder(ID integer NOT NULL PRIMARY KEY, Holz long, Lehm long, Eisen long, Getreide long);", datenbank)
        befehl.ExecuteNonQuery()
        For Each tabelle As KeyValuePair(Of String, Byte()) In {New KeyValuePair(Of String, Byte())("Gebäude", My.Resources.Gebaude), New KeyValuePair(Of String, Byte())("Sonder", My.Resources.Sonder)}
            For Each satz As String In datensaetze(tabelle.Value)
                Dim felder() As String = satz.Split(Chr(1))
                ' Builds one "?" placeholder per field. Each record gets a new command, so
                ' parameters never pile up from one record to the next. OLE DB binds the
                ' placeholders by position, so the parameter names do not matter.
                befehl = New OleDbCommand("Insert Into " & tabelle.Key & " Values (" & String.Join(", ", Enumerable.Repeat("?", felder.Count)) & ");", datenbank)
                For Each feld As String In felder
                    ' Unlike the Truppen import, an empty or non-numeric field throws an error
                    ' here.
                    befehl.Parameters.AddWithValue("?", CLng(feld))
                Next
                befehl.ExecuteNonQuery()
            Next
        Next
        ' The connection must be closed here because langinc opens it again, and opening a
        ' connection that is already open throws an error.
        datenbank.Close()

        ' The first record of the German resource supplies the column name, and langinc inserts
        ' the remaining records under that name.
        langinc(My.Resources.Deutsch, datensaetze(My.Resources.Deutsch)(0))

    End Sub

    ' The records of a resource text: the UTF-8 text after its byte order mark, split by Chr(2).
    Private Function datensaetze(ByVal text As Byte()) As String()
        ' An empty resource decodes to "", on which Substring(1) throws an exception.
        Return System.Text.Encoding.UTF8.GetString(text).Substring(1).Split(Chr(2))
    End Function

    ''' <summary>
    ''' Creates the Sprache table with an identity ID and a text column named name, then tries to
    ''' add that column again. Any error from that second step is swallowed.
    ''' </summary>
    Private Sub langinc(ByVal text As Byte(), ByVal name As String)
        datenbank.Open()
        Dim befehl As New OleDbCommand("Create Table Sprache(ID integer identity NOT NULL PRIMARY KEY, " & name & " text);", datenbank)
        befehl.ExecuteNonQuery()

        befehl = New OleDbCommand("Alter Table Sprache Add " & name & " text;", datenbank)
        Try
            befehl.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Dim saetze() = datensaetze(text)
        ' Starts at index 1 because record 0 is the column name. The identity ID numbers the texts
        ' in resource order.
        For i As Short = 1 To saetze.Count - 1
            befehl = New OleDbCommand("Insert Into Sprache ( " & name & ") values(?);", datenbank)
            befehl.Parameters.AddWithValue("@text", saetze(i))
            befehl.ExecuteNonQuery()
        Next
        datenbank.Close()

    End Sub
    ''' <summary>
    ''' Callers passing a String instead of a Byte array reach this overload, which only beeps.
    ''' </summary>
    Public Sub langinc(ByVal Datei As String, ByVal name As String)
        Beep()
    End Sub

End Class
