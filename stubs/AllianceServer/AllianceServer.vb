' Stand-in for the alliance server: the PHP script <server address>/Truppen/Calculadora.php with
' its MySQL database that the users set up themselves. It takes the form POSTs of verb() in
' Form1.Truppentool.vb, picks the action by the field Modus and keeps alliances, players and troops in
' memory while it runs. Replies are plain UTF-8 text; any other path gets 404.
' It listens on 127.0.0.1 only.
' Usage: AllianceServer.exe [--port N] [--password PW | --settings FILE]
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

Public Class Server
    Inherits HttpStandIn
    Private Class Allianz
        Public Name, Welt, Passwort As String
        Public Mitglieder As New Dictionary(Of String, Spieler)
    End Class
    Private Class Spieler
        Public Passwort As String
        ' Trupp & Chr(2) & Herkunft & Chr(2) & Standort, the order TabControl3 reads. Until Modus=8 it
        ' is the record Button32 sends with empty fields: three rows of ten 0, places without name.
        Public Truppen As String = String.Join(Chr(6), Enumerable.Repeat(String.Join(Chr(5), Enumerable.Repeat("0", 10)), 3)) & Chr(2) & Chr(6) & Chr(5) & Chr(2) & Chr(6) & Chr(5)
    End Class

    Private ReadOnly serverPasswort As String
    Private ReadOnly allianzen As New List(Of Allianz)

    ' password is what Modus=3 expects in aut; port 0 lets the system pick a free port.
    Public Sub New(ByVal password As String, ByVal port As Integer)
        MyBase.New(port)
        serverPasswort = password
    End Sub

    Protected Overrides Sub Bearbeiten(ByVal ns As Stream, ByVal kopf As String)
        Dim zeilen() As String = kopf.Split({vbCrLf}, StringSplitOptions.None)
        ' Request line: Methode Ziel Version; the target is either /pfad or http://host/pfad.
        Dim teile() As String = zeilen(0).Split(" "c)
        If teile.Length <> 3 OrElse Pfad(teile(1)) <> "/Truppen/Calculadora.php" Then
            Senden(ns, "404 Not Found", "Not Found")
            Exit Sub
        End If
        Dim laenge As Integer = 0
        Dim weiter As Boolean = False
        For Each z As String In zeilen.Skip(1)
            Dim k As Integer = z.IndexOf(":"c)
            If k < 0 Then Continue For
            Dim name As String = z.Substring(0, k).Trim().ToLowerInvariant()
            Dim wert As String = z.Substring(k + 1).Trim()
            If name = "content-length" Then laenge = CInt(wert)
            If name = "expect" AndAlso wert.ToLowerInvariant() = "100-continue" Then weiter = True
        Next
        If weiter Then
            Dim w() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            ns.Write(w, 0, w.Length)
        End If
        Dim rumpf(laenge - 1) As Byte
        Dim gelesen As Integer = 0
        Do While gelesen < laenge
            Dim n As Integer = ns.Read(rumpf, gelesen, laenge - gelesen)
            If n = 0 Then Exit Sub
            gelesen += n
        Loop
        Dim antwort As String
        SyncLock allianzen
            antwort = Ausfuehren(Formular(Encoding.UTF8.GetString(rumpf)))
        End SyncLock
        Senden(ns, "200 OK", antwort)
    End Sub

    ' The body ends when the connection closes (Connection: close).
    Private Shared Sub Senden(ByVal ns As Stream, ByVal status As String, ByVal text As String)
        Dim rumpf() As Byte = Encoding.UTF8.GetBytes(text)
        Dim kopf() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        ns.Write(kopf, 0, kopf.Length)
        ns.Write(rumpf, 0, rumpf.Length)
    End Sub

    ' The body is URL-encoded form data: it is split on & and = and each part is decoded (+ as
    ' space, %xx).
    ' A repeated field keeps its last value, a missing one reads as "".
    Private Shared Function Formular(ByVal rumpf As String) As Dictionary(Of String, String)
        Dim f As New Dictionary(Of String, String)
        For Each teil As String In rumpf.Split("&"c)
            If teil = "" Then Continue For
            Dim k As Integer = teil.IndexOf("="c)
            Dim name As String = If(k < 0, teil, teil.Substring(0, k))
            Dim wert As String = If(k < 0, "", teil.Substring(k + 1))
            f(Dekodieren(name)) = Dekodieren(wert)
        Next
        Return f
    End Function

    Private Shared Function Dekodieren(ByVal s As String) As String
        Return Uri.UnescapeDataString(s.Replace("+", " "))
    End Function

    Private Shared Function Feld(ByVal f As Dictionary(Of String, String), ByVal name As String) As String
        If f.ContainsKey(name) Then Return f(name)
        Return ""
    End Function

    Private Function Suchen(ByVal aName As String, ByVal welt As String) As Allianz
        Return allianzen.Find(Function(a) a.Name = aName AndAlso a.Welt = welt)
    End Function

    ' Login with AName, Welt, APW, Name, PW: -2 unknown alliance or wrong alliance password,
    ' -1 unknown player or wrong player password, 1 when both fit.
    Private Function Anmelden(ByVal f As Dictionary(Of String, String), ByRef ally As Allianz) As Integer
        ally = Suchen(Feld(f, "AName"), Feld(f, "Welt"))
        If ally Is Nothing OrElse ally.Passwort <> Feld(f, "APW") Then Return -2
        Dim sp As Spieler = Nothing
        If Not ally.Mitglieder.TryGetValue(Feld(f, "Name"), sp) OrElse sp.Passwort <> Feld(f, "PW") Then Return -1
        Return 1
    End Function

    Private Shared Function Meldung(ByVal code As Integer) As String
        If code = -2 Then Return "Allianz-Passwort falsch oder Allianz unbekannt!"
        Return "Spieler-Name oder -Passwort falsch!"
    End Function

    Private Function Ausfuehren(ByVal f As Dictionary(Of String, String)) As String
        Dim ally As Allianz = Nothing
        Dim code As Integer
        Select Case Feld(f, "Modus")
            Case "1" ' list: "AName - Welt" & Chr(2) for each alliance
                Return String.Concat(allianzen.Select(Function(a) a.Name & " - " & a.Welt & Chr(2)))
            Case "3" ' create an alliance with its first member
                If Feld(f, "aut") <> serverPasswort Then Return "Falsches Server-Passwort!"
                If allianzen.Exists(Function(a) a.Welt = Feld(f, "Welt") AndAlso a.Mitglieder.ContainsKey(Feld(f, "Name"))) Then Return "-2"
                If Suchen(Feld(f, "AName"), Feld(f, "Welt")) IsNot Nothing Then Return "-1"
                ally = New Allianz With {.Name = Feld(f, "AName"), .Welt = Feld(f, "Welt"), .Passwort = Feld(f, "APW")}
                ally.Mitglieder.Add(Feld(f, "Name"), New Spieler With {.Passwort = Feld(f, "PW")})
                allianzen.Add(ally)
                Return "1"
            Case "4" ' register a player in an alliance
                ally = Suchen(Feld(f, "AName"), Feld(f, "Welt"))
                If ally Is Nothing OrElse ally.Passwort <> Feld(f, "APW") Then Return "-2"
                If ally.Mitglieder.ContainsKey(Feld(f, "Name")) Then Return "-1"
                ally.Mitglieder.Add(Feld(f, "Name"), New Spieler With {.Passwort = Feld(f, "PW")})
                Return "1"
            Case "6" ' log in
                Return CStr(Anmelden(f, ally))
            Case "5" ' delete the player, and the alliance when no member is left
                code = Anmelden(f, ally)
                If code <> 1 Then Return Meldung(code)
                If Feld(f, "losch") <> "1" Then Return "Nichts gelöscht!"
                ally.Mitglieder.Remove(Feld(f, "Name"))
                If ally.Mitglieder.Count = 0 Then allianzen.Remove(ally)
                Return "1"
            Case "8" ' store the player's troops
                code = Anmelden(f, ally)
                If code <> 1 Then Return Meldung(code)
                ally.Mitglieder(Feld(f, "Name")).Truppen = Feld(f, "Trupp") & Chr(2) & Feld(f, "Herkunft") & Chr(2) & Feld(f, "Standort")
                Return "Truppen gespeichert!"
            Case "7" ' answer the stored troops
                code = Anmelden(f, ally)
                If code <> 1 Then Return Meldung(code)
                Return ally.Mitglieder(Feld(f, "Name")).Truppen
            Case Else
                Return "Unbekannter Modus!"
        End Select
    End Function
End Class

Module Programm
    ' Starts the server, prints its port and runs until Enter, the end of stdin or Ctrl+C.
    Sub Main(ByVal args() As String)
        Dim port As Integer = 0
        Dim passwort As String = ""
        Dim i As Integer = 0
        Do While i < args.Length
            If i + 1 >= args.Length Then Exit Do
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--password" : passwort = args(i + 1)
                Case "--settings" : passwort = Einstellung(args(i + 1), "Passwort")
                Case Else : Exit Do
            End Select
            i += 2
        Loop
        If i < args.Length Then
            Console.Error.WriteLine("Usage: AllianceServer.exe [--port N] [--password PW | --settings FILE]")
            Environment.ExitCode = 1
            Exit Sub
        End If
        Dim server As New Server(passwort, port)
        server.Start()
        Console.WriteLine(server.Port)
        Console.ReadLine()
        server.Stop()
    End Sub

    ' The value of one key in a settings file of lines Key=Value ("" when the key is missing).
    Private Function Einstellung(ByVal datei As String, ByVal schluessel As String) As String
        For Each zeile As String In File.ReadAllLines(datei)
            Dim k As Integer = zeile.IndexOf("="c)
            If k > 0 AndAlso zeile.Substring(0, k) = schluessel Then Return zeile.Substring(k + 1)
        Next
        Return ""
    End Function
End Module
