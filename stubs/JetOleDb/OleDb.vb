' Stand-in for Microsoft's Jet OLE DB provider (System.Data.OleDb with
' Provider=Microsoft.Jet.OLEDB.4.0), which can't be had here. The work is handed to SQLite
' through Mono.Data.Sqlite: the file named by "Data Source=" in the connection string is an
' SQLite database. The "Jet OLEDB:Database Password" part is ignored, because SQLite here has no
' encryption. Only the members that Calculadora2 calls are here.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend Leser As New List(Of OleDbDataReader)

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Der Pfad aus "Data Source=", mit \ oder / als Trenner.</summary>
        Friend Shared Function Datei(ByVal verbindung As String) As String
            For Each teil As String In verbindung.Split(";"c)
                Dim gleich As Integer = teil.IndexOf("="c)
                If gleich > 0 AndAlso teil.Substring(0, gleich).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return teil.Substring(gleich + 1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Throw New ArgumentException("Data Source fehlt in der Verbindungszeichenfolge.")
        End Function

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("Die Verbindung ist bereits geöffnet.")
            ' Open here throws FileNotFoundException when the database file is missing, whereas
            ' the Jet provider reports a missing file as an OleDbException.
            Dim pfad As String = Datei(ConnectionString)
            ' Jet kann eine fehlende Datei nicht öffnen.
            If Not IO.File.Exists(pfad) Then Throw New IO.FileNotFoundException("Die Datenbank wurde nicht gefunden.", pfad)
            Dim bauer As New SqliteConnectionStringBuilder()
            bauer.DataSource = pfad
            Dim neu As New SqliteConnection(bauer.ConnectionString)
            neu.Open()
            Sqlite = neu
        End Sub

        Public Sub Close()
            For Each r As OleDbDataReader In Leser
                r.Schliessen()
            Next
            Leser.Clear()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Werte As New List(Of Object)

        ' "?" wird nach der Reihenfolge gebunden, der Name zählt nicht.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            ' AddWithValue returns nothing in this stub; System.Data.OleDb's version returns the
            ' OleDbParameter it added.
            Werte.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Private Function Befehl() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then
                Throw New InvalidOperationException("Die Verbindung ist nicht geöffnet.")
            End If
            ' Jets Autowert "integer identity" wird in SQLite zum rowid-Alias "INTEGER".
            Dim sql As String = Regex.Replace(CommandText, "\binteger\s+identity\b", "INTEGER", RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            For Each wert As Object In Parameters.Werte
                cmd.Parameters.Add(New SqliteParameter() With {.Value = wert})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Befehl()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Befehl()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SqliteCommand = Befehl()
            Dim r As New OleDbDataReader(cmd, cmd.ExecuteReader())
            Connection.Leser.Add(r)
            Return r
        End Function
    End Class

    ''' <summary>
    ''' Unlike System.Data.OleDb's reader, this one has no Close or Dispose and no Item by column
    ''' name; its SQLite reader and command are released only by the owning connection's Close.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly cmd As SqliteCommand
        Private ReadOnly sr As SqliteDataReader

        Friend Sub New(ByVal cmd As SqliteCommand, ByVal sr As SqliteDataReader)
            Me.cmd = cmd
            Me.sr = sr
        End Sub

        Public Function Read() As Boolean
            Return sr.Read()
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return sr.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return sr.GetName(ordinal)
        End Function

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return sr.GetValue(ordinal)
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return sr.GetValue(ordinal)
            End Get
        End Property

        ''' <summary>Füllt values mit so vielen Feldern, wie hineinpassen; überzählige Plätze bleiben.</summary>
        Public Function GetValues(ByVal values As Object()) As Integer
            Dim anzahl As Integer = Math.Min(values.Length, sr.FieldCount)
            For i As Integer = 0 To anzahl - 1
                values(i) = sr.GetValue(i)
            Next
            Return anzahl
        End Function

        Friend Sub Schliessen()
            sr.Dispose()
            cmd.Dispose()
        End Sub
    End Class

End Namespace
