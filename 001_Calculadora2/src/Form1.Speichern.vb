' Writes the form's current in-memory state into Speicher.xml under the Calculadora root element.
' The existing file is loaded first, so each section is brought up to date rather than the file
' being rebuilt. The KaSim, Kultur, Ressie and Truppen sections follow the same pattern: child
' elements whose names no longer match an in-memory entry are removed, then each entry's element
' is either created or has its attributes overwritten. Global and WegZeit each hold one fixed
' element, created on first save and overwritten afterwards. Element names pass through idler with
' True when written, and node names pass through idler with False before they are compared with
' in-memory keys. Multi-value fields are joined with ChrW(2) as the separator, and the document is
' saved once at the end.
Partial Public Class Form1
    Inherits Form

    Private Sub xmlakt()
        ' The atr array has eight slots, one for each attribute of a KaSim entry. It is refilled
        ' with new attributes for every created element, so no attribute object is shared between
        ' two elements.
        Dim doc As New Xml.XmlDocument, txte, txtx As String, atr() As Xml.XmlAttribute = New Xml.XmlAttribute(7) {}, xn, xnk As Xml.XmlNode, e, root As Xml.XmlElement
        ' XmlDocument.Load throws if the file is missing or is not well-formed XML, so in that
        ' case nothing is updated or saved.
        doc.Load("Speicher.xml")
        ' Missing sections are appended to the root. This lets the later SelectSingleNode calls
        ' for Global, Ressie, Kultur and WegZeit return a node. xn keeps the KaSim node, whether
        ' it was found or just created.
        xn = doc.SelectSingleNode("/Calculadora/KaSim[1]") : xnk = doc.SelectSingleNode("/Calculadora/KaSim[1]") : If xnk Is Nothing Then e = doc.CreateElement("KaSim") : doc.DocumentElement.AppendChild(e) : xn = e
        xnk = doc.SelectSingleNode("/Calculadora/Global[1]") : If xnk Is Nothing Then e = doc.CreateElement("Global") : doc.DocumentElement.AppendChild(e)
        xnk = doc.SelectSingleNode("/Calculadora/Ressie[1]") : If xnk Is Nothing Then e = doc.CreateElement("Ressie") : doc.DocumentElement.AppendChild(e)
        xnk = doc.SelectSingleNode("/Calculadora/Kultur[1]") : If xnk Is Nothing Then e = doc.CreateElement("Kultur") : doc.DocumentElement.AppendChild(e)
        xnk = doc.SelectSingleNode("/Calculadora/WegZeit[1]") : If xnk Is Nothing Then e = doc.CreateElement("WegZeit") : doc.DocumentElement.AppendChild(e)

        ' This loop walks backwards because RemoveChild shifts the indexes of the remaining
        ' children. Walking forwards would skip the node after each one removed. A child is kept
        ' if its decoded name is a key in either deffer or offer.
        For i As Int16 = xn.ChildNodes.Count - 1 To 0 Step -1
            If Not deffer.ContainsKey(idler(xn.ChildNodes.Item(i).Name, False)) And Not offer.ContainsKey(idler(xn.ChildNodes.Item(i).Name, False)) Then xn.RemoveChild(xn.ChildNodes.Item(i))
        Next
        For i As Int16 = 0 To offer.Count - 1
            txte = "" : txtx = ""
            ' Ten Anzahl and ten Stufe values are each joined with ChrW(2) after every value. For
            ' example, Anzahl values 1 to 10 give "1·2·…·10·", where · is the separator. The
            ' following Trim removes the trailing separator.
            For ii As Int16 = 0 To 9 : txte &= offer.ElementAt(i).Value.Anzahl(ii) & ChrW(2) : txtx &= offer.ElementAt(i).Value.Stufe(ii) & ChrW(2) : Next
            txte = txte.Trim(ChrW(2)) : txtx = txtx.Trim(ChrW(2))
            ' xn.Item returns the first child element with that name, or Nothing. An offer entry
            ' therefore gets a new element the first time it is saved and is updated in place
            ' after that.
            If xn.Item(idler(offer.ElementAt(i).Key, True)) Is Nothing Then
                atr(0) = doc.CreateAttribute("angeg") : atr(0).Value = "" ' Anzahl angegriffen
                ' Entries from offer are marked by angreifer = true, and their angeg attribute is
                ' always written empty. Entries from deffer are marked by angreifer = False, with
                ' ew empty instead.
                atr(1) = doc.CreateAttribute("angreifer") : atr(1).Value = "true"
                atr(2) = doc.CreateAttribute("art") : atr(2).Value = offer.ElementAt(i).Value.art(0) ' angreifender/verteidigender Typ A=Standard Value="0" B-ZB=Value="1" Gildenzauber Value="2" Papyrus D=Kommandant Value="3" Blitz Value="4" Sonderwaffe Value="5"
                atr(3) = doc.CreateAttribute("ew") : atr(3).Value = offer.ElementAt(i).Value.ew(0) ' Energiewaffe Gebäude off=ramm/feld oder def=turm/bau Pfeil-Schu-Rambo-Kano-Ram-St-Bo-Ab-TS Wallschleuder-ZB-AT-Feuerbo-KiMa-Blitz.. Value="1" LSG-ER-SG-Kata(8PZZ) Value="2" StlA-GoMa-SuMa-GuMa-SGMa Value="3" Palas-Ritt akt-pass Value="4"
                atr(4) = doc.CreateAttribute("Gold") : atr(4).Value = offer.ElementAt(i).Value.Gold(0) ' option gold -> Behslist
                ' Held stores the three Held values as one string separated by ChrW(2).
                atr(5) = doc.CreateAttribute("Held") : atr(5).Value = offer.ElementAt(i).Value.Held(0) & ChrW(2) & offer.ElementAt(i).Value.Held(1) & ChrW(2) & offer.ElementAt(i).Value.Held(2) 'nicht mit Koord verwechseln
                atr(6) = doc.CreateAttribute("Anzahl") : atr(6).Value = txte
                atr(7) = doc.CreateAttribute("Stufe") : atr(7).Value = txtx
                e = doc.CreateElement(idler(offer.ElementAt(i).Key, True)) : e.Attributes.Append(atr(0)) : e.Attributes.Append(atr(1)) : e.Attributes.Append(atr(2)) : e.Attributes.Append(atr(3)) : e.Attributes.Append(atr(4)) : e.Attributes.Append(atr(5)) : e.Attributes.Append(atr(6)) : e.Attributes.Append(atr(7))
                xn.AppendChild(e)
            Else
                ' The existing element is updated attribute by attribute, so attributes not listed
                ' here stay as they are in the file.
                e = xn.Item(idler(offer.ElementAt(i).Key, True))
                e.Attributes("angeg").Value = ""
                e.Attributes("angreifer").Value = "True"
                e.Attributes("art").Value = offer.ElementAt(i).Value.art(0)
                e.Attributes("ew").Value = offer.ElementAt(i).Value.ew(0)
                e.Attributes("Gold").Value = offer.ElementAt(i).Value.Gold(0)
                e.Attributes("Held").Value = offer.ElementAt(i).Value.Held(0) & ChrW(2) & offer.ElementAt(i).Value.Held(1) & ChrW(2) & offer.ElementAt(i).Value.Held(2)
                e.Attributes("Anzahl").Value = txte
                e.Attributes("Stufe").Value = txtx
            End If
        Next

        ' This loop mirrors the offer loop for deffer entries. Both loops write into the same
        ' KaSim node, so a key that appears in both dictionaries ends up with the values from
        ' deffer.
        For i As Int16 = 0 To deffer.Count - 1
            txte = "" : txtx = ""
            For ii As Int16 = 0 To 9 : txte &= deffer.ElementAt(i).Value.Anzahl(ii) & ChrW(2) : txtx &= deffer.ElementAt(i).Value.Stufe(ii) & ChrW(2) : Next
            txte = txte.Trim(ChrW(2)) : txtx = txtx.Trim(ChrW(2))
            If xn.Item(idler(deffer.ElementAt(i).Key, True)) Is Nothing Then
                ' Only defender entries carry a real angeg value, taken from their first angeg
                ' slot.
                atr(0) = doc.CreateAttribute("angeg") : atr(0).Value = deffer.ElementAt(i).Value.angeg(0) ' Anzahl angegriffen
                atr(1) = doc.CreateAttribute("angreifer") : atr(1).Value = "False"
                atr(2) = doc.CreateAttribute("art") : atr(2).Value = deffer.ElementAt(i).Value.art(0) ' angreifender/verteidigender Typ
                atr(3) = doc.CreateAttribute("ew") : atr(3).Value = ""
                atr(4) = doc.CreateAttribute("Gold") : atr(4).Value = deffer.ElementAt(i).Value.Gold(0) ' option gold -> Behslist
                atr(5) = doc.CreateAttribute("Held") : atr(5).Value = deffer.ElementAt(i).Value.Held(0) & ChrW(2) & deffer.ElementAt(i).Value.Held(1) & ChrW(2) & deffer.ElementAt(i).Value.Held(2) 'nicht mit Koord verwechseln
                atr(6) = doc.CreateAttribute("Anzahl") : atr(6).Value = txte
                atr(7) = doc.CreateAttribute("Stufe") : atr(7).Value = txtx
                e = doc.CreateElement(idler(deffer.ElementAt(i).Key, True)) : e.Attributes.Append(atr(0)) : e.Attributes.Append(atr(1)) : e.Attributes.Append(atr(2)) : e.Attributes.Append(atr(3)) : e.Attributes.Append(atr(4)) : e.Attributes.Append(atr(5)) : e.Attributes.Append(atr(6)) : e.Attributes.Append(atr(7))
                xn.AppendChild(e)
            Else
                e = xn.Item(idler(deffer.ElementAt(i).Key, True))
                e.Attributes("angeg").Value = deffer.ElementAt(i).Value.angeg(0)
                e.Attributes("angreifer").Value = "False"
                e.Attributes("art").Value = deffer.ElementAt(i).Value.art(0)
                e.Attributes("ew").Value = ""
                e.Attributes("Gold").Value = deffer.ElementAt(i).Value.Gold(0)
                e.Attributes("Held").Value = deffer.ElementAt(i).Value.Held(0) & ChrW(2) & deffer.ElementAt(i).Value.Held(1) & ChrW(2) & deffer.ElementAt(i).Value.Held(2)
                e.Attributes("Anzahl").Value = txte
                e.Attributes("Stufe").Value = txtx
            End If
        Next

        'Global -> root
        xn = doc.SelectSingleNode("/Calculadora/Global[1]")
        If xn.ChildNodes.Count = 0 Then
            e = doc.CreateElement("Start")
            e.Attributes.Append(xmlatr(doc, "Sprache", glospra))
            e.Attributes.Append(xmlatr(doc, "Beginn", ToolStripComboBox1.SelectedIndex))
            xn.AppendChild(e)
        End If
        root = xn.Item("Start")
        root.Attributes("Sprache").Value = glospra
        root.Attributes("Beginn").Value = ToolStripComboBox1.SelectedIndex

        xn = doc.SelectSingleNode("/Calculadora/Kultur[1]")
        ' Stale Kultur children are pruned backwards, as in KaSim. Each remaining child must match
        ' a kultdorf key.
        For i As Integer = xn.ChildNodes.Count - 1 To 0 Step -1
            If Not kultdorf.ContainsKey(idler(xn.ChildNodes.Item(i).Name, False)) Then xn.RemoveChild(xn.ChildNodes.Item(i))
        Next
        ' In an empty Kultur section every kultdorf entry is appended. Otherwise each entry is
        ' added if missing or updated if present, and both paths produce the same Anzahl string.
        If xn.ChildNodes.Count = 0 Then
            For i As Int16 = 0 To kultdorf.Count - 1
                e = doc.CreateElement(idler(kultdorf.ElementAt(i).Key, True)) : txtx = ""
                For ii As Int16 = 0 To kultdorf.ElementAt(i).Value.Count - 1
                    ' The list values are joined with ChrW(2), and TrimEnd removes only the
                    ' trailing separator. A list of 4, 0 and 7 becomes "4·0·7".
                    txtx &= kultdorf.ElementAt(i).Value(ii) & ChrW(2)
                Next : txtx = txtx.TrimEnd(ChrW(2)) : e.Attributes.Append(xmlatr(doc, "Anzahl", txtx)) : xn.AppendChild(e)
            Next
        Else
            For i As Integer = 0 To kultdorf.Count - 1
                If xn.Item(idler(kultdorf.ElementAt(i).Key, True)) Is Nothing Then
                    e = doc.CreateElement(idler(kultdorf.ElementAt(i).Key, True)) : txtx = ""
                    For ii As Int16 = 0 To kultdorf.ElementAt(i).Value.Count - 1
                        txtx &= kultdorf.ElementAt(i).Value(ii) & ChrW(2)
                    Next : txtx = txtx.TrimEnd(ChrW(2)) : e.Attributes.Append(xmlatr(doc, "Anzahl", txtx)) : xn.AppendChild(e)
                Else
                    e = xn.Item(idler(kultdorf.ElementAt(i).Key, True)) : txtx = ""
                    For ii As Int16 = 0 To kultdorf.ElementAt(i).Value.Count - 1
                        txtx &= kultdorf.ElementAt(i).Value(ii) & ChrW(2)
                    Next : txtx = txtx.TrimEnd(ChrW(2)) : e.Attributes("Anzahl").Value = txtx
                End If
            Next
        End If

        xn = doc.SelectSingleNode("/Calculadora/WegZeit[1]")
        ' WegZeit holds one CurKoords element. Its Koord attribute joins the four coordinate text
        ' boxes, 6 to 9, in that order with ChrW(2).
        If xn.ChildNodes.Count = 0 Then
            root = doc.CreateElement("CurKoords") : root.Attributes.Append(xmlatr(doc, "Koord", TextBox6.Text & ChrW(2) & TextBox7.Text & ChrW(2) & TextBox8.Text & ChrW(2) & TextBox9.Text))
            xn.AppendChild(root)
        Else
            root = xn.Item("CurKoords")
            root.Attributes("Koord").Value = TextBox6.Text & ChrW(2) & TextBox7.Text & ChrW(2) & TextBox8.Text & ChrW(2) & TextBox9.Text
        End If

        xn = doc.SelectSingleNode("/Calculadora/Ressie[1]")
        ' A Ressie child is kept only if its decoded name is still an item in ComboBox8.
        For i As Int16 = xn.ChildNodes.Count - 1 To 0 Step -1
            If Not ComboBox8.Items.Contains(idler(xn.ChildNodes.Item(i).Name, False)) Then xn.RemoveChild(xn.ChildNodes.Item(i))
        Next
        ' The loop runs resdorf.Count times and indexes ComboBox8 items by position, using each
        ' item as the key into resdorf. Slots 0 to 3 of that array go into Lager, and slots 4 to 9
        ' go into Produktion.
        For i As Int16 = 0 To resdorf.Count - 1
            If xn.Item(idler(ComboBox8.Items.Item(i), True)) Is Nothing Then
                root = doc.CreateElement(idler(ComboBox8.Items.Item(i), True)) : root.Attributes.Append(xmlatr(doc, "Lager", resdorf(ComboBox8.Items.Item(i))(0) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(1) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(2) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(3))) : root.Attributes.Append(xmlatr(doc, "Produktion", resdorf(ComboBox8.Items(i))(4) & ChrW(2) & resdorf(ComboBox8.Items(i))(5) & ChrW(2) & resdorf(ComboBox8.Items(i))(6) & ChrW(2) & resdorf(ComboBox8.Items(i))(7) & ChrW(2) & resdorf(ComboBox8.Items(i))(8) & ChrW(2) & resdorf(ComboBox8.Items(i))(9))) : xn.AppendChild(root)
            Else
                e = xn.Item(idler(ComboBox8.Items.Item(i), True))
                ' SetAttribute creates the attribute if it is absent and overwrites it otherwise,
                ' so older elements lacking Lager or Produktion are filled in.
                e.SetAttribute("Lager", resdorf(ComboBox8.Items.Item(i))(0) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(1) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(2) & ChrW(2) & resdorf(ComboBox8.Items.Item(i))(3))
                e.SetAttribute("Produktion", resdorf(ComboBox8.Items(i))(4) & ChrW(2) & resdorf(ComboBox8.Items(i))(5) & ChrW(2) & resdorf(ComboBox8.Items(i))(6) & ChrW(2) & resdorf(ComboBox8.Items(i))(7) & ChrW(2) & resdorf(ComboBox8.Items(i))(8) & ChrW(2) & resdorf(ComboBox8.Items(i))(9))
            End If
        Next

        ' Unlike the other sections, Truppen is not created above when it is missing.
        xn = doc.SelectSingleNode("/Calculadora/Truppen[1]")
        For i As Int16 = allis.Count - 1 To 0 Step -1
            If allis(i)(6) Then allis.RemoveAt(i) : ComboBox13.Items.RemoveAt(i)
        Next
        ' Truppen children whose decoded names are no longer in ComboBox13 are removed, walking
        ' backwards so that removals do not shift unvisited indexes.
        For i As Int16 = xn.ChildNodes.Count - 1 To 0 Step -1
            If Not ComboBox13.Items.Contains(idler(xn.ChildNodes.Item(i).Name, False)) Then xn.RemoveChild(xn.ChildNodes.Item(i))
        Next
        For i As Int16 = 0 To allis.Count - 1
            If xn.Item(idler(ComboBox13.Items.Item(i), True)) Is Nothing Then
                ' arrayparse is called with the entry's values, the ChrW(2) separator and True,
                ' and element 0 of its result is stored as the Daten attribute.
                e = doc.CreateElement(idler(ComboBox13.Items.Item(i), True)) : e.Attributes.Append(xmlatr(doc, "Daten", arrayparse(allis(i).ToArray, ChrW(2), True)(0))) : xn.AppendChild(e)
            Else
                e = xn.Item(idler(ComboBox13.Items.Item(i), True)) : e.SetAttribute("Daten", arrayparse(allis(i).ToArray, ChrW(2), True)(0))
            End If
        Next
        ' The serlis element shares the Truppen section with the entries above. Its Server
        ' attribute is built from servli with arrayparse in the same way.
        If xn.Item(idler("serlis", True)) Is Nothing Then
            root = doc.CreateElement(idler("serlis", True)) : root.Attributes.Append(xmlatr(doc, "Server", arrayparse(servli.ToArray, ChrW(2), True)(0))) : xn.AppendChild(root)
        Else
            root = xn.Item(idler("serlis", True)) : root.SetAttribute("Server", arrayparse(servli.ToArray, ChrW(2), True)(0))
        End If
        ' Save writes to Speicher.xml relative to the process's current directory, replacing the
        ' whole file with the updated document.
        doc.Save("Speicher.xml")
    End Sub

End Class
