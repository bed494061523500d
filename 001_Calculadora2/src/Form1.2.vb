Imports System
Imports System.Data.OleDb
Imports System.Math
Imports System.Xml.XPath


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    ''' <summary>
    ''' Daten.mdb must sit beside the executable. The Jet 4.0 provider exists only for 32-bit
    ''' processes, so the program must run as x86.
    ''' </summary>
    Dim datenbank As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\Daten.mdb; Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;")
    Dim Dorfer As New List(Of Long())
    Dim deffer As New Dictionary(Of String, kampfsatz)
    Dim offer As New Dictionary(Of String, kampfsatz)
    Dim aktdeffer As New Dictionary(Of String, kampfsatz)
    Public Sprache As New List(Of String)
    Dim gebs As New List(Of Integer())
    Dim Truppen As New List(Of String())
    Dim t4trupps As New List(Of String())
    Dim kultdorf As New Dictionary(Of String, Short())
    Dim sicherung As Boolean = False
    Dim bearb As Boolean = False
    ''' <summary>
    ''' VB gives the upper bound, so this holds 20 entries (0 to 19); grofest holds 10 and the res
    ''' arrays four each.
    ''' </summary>
    Dim kleifest(19) As Integer
    Dim grofest(9) As Integer
    Dim reskosten(3) As Long
    Dim reslager(3) As Long
    Dim resprod(3) As Long
    Dim resdorf As New Dictionary(Of String, Long())
    Dim stoppa As Boolean = False
    Dim allis As New List(Of String())
    Dim servli As New List(Of String)
    Dim trupinfs As New Dictionary(Of String, String)

    Public Sub New()
        InitializeComponent()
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
