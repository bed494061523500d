' Stand-in for Microsoft's ADOX (COM) catalog, which can't be had here. Create makes the empty
' database file named by "Data Source=" as an SQLite database through Mono.Data.Sqlite; the
' "Jet OLEDB:Database Password" part is ignored, because SQLite here has no encryption.
Imports Mono.Data.Sqlite

Namespace ADOX

    Public Interface Catalog
        Function Create(ByVal ConnectString As String) As Object
    End Interface

    Public Class CatalogClass
        Implements Catalog

        Public Function Create(ByVal ConnectString As String) As Object Implements Catalog.Create
            Dim pfad As String = System.Data.OleDb.OleDbConnection.Datei(ConnectString)
            ' Wie bei Jet ist eine schon vorhandene Datenbank ein Fehler.
            If IO.File.Exists(pfad) Then Throw New IO.IOException("Die Datenbank existiert bereits: " & pfad)
            SqliteConnection.CreateFile(pfad)
            Return Nothing
        End Function
    End Class

End Namespace
