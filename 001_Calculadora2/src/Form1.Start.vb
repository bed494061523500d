Imports System
Imports System.Data.OleDb
Imports System.Math
Imports System.Xml.XPath


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' STX, the separator that marker() counts the occurrences of a text with.
    Private Const vbStx As Char = Chr(2)

    ''' <summary>
    ''' One attacker or defender set. The arrays hold one element (angeg, art, ew, Gold), ten
    ''' (Anzahl, Stufe: one per unit) or three (Held), so a copy of the Structure still changes the
    ''' stored set through them.
    ''' </summary>
    Structure kampfsatz
        Dim angreifer As Boolean
        Dim angeg() As Boolean
        Dim Anzahl() As Long
        Dim Stufe() As Int16
        Dim art() As Short
        Dim ew() As Integer
        Dim Gold() As Boolean
        Dim Held() As Double
    End Structure

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On the first start Daten.mdb is created from the resources.
        If Not IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "Daten.mdb")) Then datenbankerst()
        For Each zeile As List(Of Object) In ermittler("Select * from Truppen order by ID", 2)
            Truppen.Add(zeile.ConvertAll(Function(x) CStr(x)).ToArray)
        Next
        For Each zeile As List(Of Object) In ermittler("Select * from Gebäude order by ID", 2)
            gebs.Add(zeile.ConvertAll(Function(x) CInt(x)).ToArray)
        Next
        ' Counts and levels typed into the Kampfsimulator reach the selected sets.
        For i As Int16 = 1 To 10
            AddHandler GroupBox1.Controls("AnAnz" & i).TextChanged, AddressOf AnAnz_TextChanged
            AddHandler GroupBox1.Controls("AnL" & i).TextChanged, AddressOf AnAnz_TextChanged
            AddHandler GroupBox2.Controls("VerAnz" & i).TextChanged, AddressOf AnAnz_TextChanged
            AddHandler GroupBox2.Controls("VerL" & i).TextChanged, AddressOf AnAnz_TextChanged
        Next
        xmlred()
        If glospra = "" Then glospra = "Deutsch"
        aktlang = glospra
        lan(aktlang)

        ' The lists show what xmlred loaded; an empty one gets its first entry the way the Daten
        ' menu makes it after clearing.
        ComboBox2.Items.AddRange(offer.Keys.ToArray)
        ComboBox3.Items.AddRange(deffer.Keys.ToArray)
        ComboBox6.Items.AddRange(kultdorf.Keys.ToArray)
        ComboBox12.Items.AddRange(ComboBox13.Items.Cast(Of Object).ToArray)
        If offer.Count = 0 Then
            ersterAngreifer()
        Else
            ComboBox2.SelectedIndex = 0
        End If
        If deffer.Count = 0 Then
            ersterVerteidiger()
            deffer(ComboBox5.SelectedItem).angeg(0) = True
        Else
            ' aktdeffer is not saved: the village saved as attacked is the current defender again.
            For Each satz As KeyValuePair(Of String, kampfsatz) In deffer
                If satz.Value.angeg(0) Then
                    aktdeffer.Add(satz.Key, satz.Value)
                    ComboBox5.Items.Add(satz.Key)
                End If
            Next
            ComboBox3.SelectedIndex = 0
            If aktdeffer.Count = 0 Then Button12_Click(Button12, System.EventArgs.Empty) Else ComboBox5.SelectedIndex = 0
        End If
        If kultdorf.Count = 0 Then
            Button9_Click(Button9, System.EventArgs.Empty)
            TextBox5.Text = Sprache(158)
            TextBox5_LostFocus(TextBox5, System.EventArgs.Empty)
        End If
        ComboBox6.SelectedIndex = 0
        If resdorf.Count = 0 Then Button23_Click(Button23, System.EventArgs.Empty) Else ComboBox8.SelectedIndex = 0
        ' The Weg-Zeit-Rechner and the Ressourcen-Planer read their lists as chosen; the building
        ' is chosen last, so its costs show in the planer's default mode.
        ComboBox7.SelectedIndex = 0 : ComboBox10.SelectedIndex = 0 : ComboBox9.SelectedIndex = 0
        If ComboBox13.Items.Count > 0 Then ComboBox13.SelectedIndex = 0 : ComboBox12.SelectedIndex = 0
        stoppa = True

        If ToolStripComboBox1.SelectedIndex = -1 Then ToolStripComboBox1.SelectedIndex = 0
        vorer(ToolStripComboBox1.SelectedIndex)
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, never from the
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
