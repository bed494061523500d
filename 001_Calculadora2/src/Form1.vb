' Holds the state of the main window: an OLE DB connection to an Access file beside the program,
' string-keyed dictionaries, lists, fixed-size numeric arrays, Boolean flags and control
' references that the Windows Forms designer wires up. All these fields are created with the form
' instance, so the collections start empty rather than Nothing and the flags start False. The
' connection is only declared here with its connection string, and declaring it does not open it,
' so any query must call Open first and should close it afterwards.
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    'Datenbankverbindung
    ''' <summary>
    ''' Daten.mdb must sit beside the executable. The Jet 4.0 provider exists only for 32-bit
    ''' processes, so the program must run as x86.
    ''' </summary>
    Dim datenbank As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\Daten.mdb; Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;")
    'Feldvariable der Dörfer (v0.1.0)
    Dim Dorfer As New List(Of Long())

    'auswahl eines items aus der combobox der kämpfertabellen
    Private auswahl As Object

    'verteidigungs und angriffsbewertung (v0.0.5)
    Dim deffer As New Dictionary(Of String, kampfsatz)
    ''' <summary>
    ''' Same shape as deffer, with one kampfsatz per string key; Add throws on a repeated key, while
    ''' the indexer overwrites the existing entry.
    ''' </summary>
    Dim offer As New Dictionary(Of String, kampfsatz)
    ''' <summary>
    ''' A third map of the same type; it starts empty, and reading a key that is not present through
    ''' the indexer throws KeyNotFoundException, so ContainsKey or TryGetValue should guard such
    ''' reads.
    ''' </summary>
    Dim aktdeffer As New Dictionary(Of String, kampfsatz)
   
    ''' <summary>
    ''' Holds a single kampfsatz rather than a keyed set, unlike the three dictionaries above.
    ''' </summary>
    Private aktoff As kampfsatz
   
    ''' <summary>
    ''' These start at 0.0, and Double division by zero gives Infinity or NaN instead of throwing.
    ''' </summary>
    Private proA As Double
    Private proV As Double
    ''' <summary>
    ''' These 64-bit counters start at 0; VB checks integer overflow by default, so going past the
    ''' Int64 range throws OverflowException.
    ''' </summary>
    Private offp As Int64
    Private deffp As Int64

    'variable für die spracheinträge
    Public Sprache As New List(Of String)

    'Gebäudenummern
    Dim gebs As New List(Of Integer())

    'Sprache des websiteauszuges
    Private glospra As String

    'Truppentabelle für webseite - HT+E1+E2
    Dim Truppen As New List(Of String())
    'Truppensätze für t4 + extra
    Dim t4trupps As New List(Of String())
    'kulturpunkte der Dörfer:
    Dim kultdorf As New Dictionary(Of String, Short())
    'aktuelle sprache
    Private aktlang As String
    'sicherung vor Excepts
    Dim sicherung As Boolean = False
    'Kleinst Bearbeitungs / Ausschaltflag
    Dim bearb As Boolean = False

    'werte für feste
    ''' <summary>
    ''' VB gives the upper bound, so this holds 20 entries (0 to 19); grofest holds 10 and the res
    ''' arrays four each.
    ''' </summary>
    Dim kleifest(19) As Integer
    ''' <summary>
    ''' Like kleifest, this array is filled with zeros when it is created.
    ''' </summary>
    Dim grofest(9) As Integer


    'Umzugsplaner-Variablen
    Dim reskosten(3) As Long
    Dim reslager(3) As Long
    Dim resprod(3) As Long

    'aktuelle Dorfinfos bzgl. Ressourcen
    Dim resdorf As New Dictionary(Of String, Long())
    ''' <summary>
    ''' Another flag that starts False, like sicherung and bearb.
    ''' </summary>
    Dim stoppa As Boolean = False

    'Info
    Dim allis As New List(Of String())
    ''' <summary>
    ''' Empty at construction; reading by index throws ArgumentOutOfRangeException until items are
    ''' added.
    ''' </summary>
    Dim servli As New List(Of String)
    ''' <summary>
    ''' String-keyed map; Add with a key that is already present throws ArgumentException.
    ''' </summary>
    Dim trupinfs As New Dictionary(Of String, String)

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these fields with Handles clauses; each field is Nothing
    ''' until a control is assigned to it.
    ''' </summary>
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Image columns, unlike the text columns before them, render each cell value as a picture.
    ''' </summary>
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button34 As System.Windows.Forms.Button
    ''' <summary>
    ''' A CheckBox is unchecked by default, so Checked reads False until the user or the code sets
    ''' it.
    ''' </summary>
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox

End Class
