Imports System.Diagnostics, System.Net, System.Net.Sockets, AllianceServer

' Jeder Test hat seinen Allianz-Server (Passwort "geheim").
Public Class TruppentoolTests
    Implements IDisposable
    ''' <summary>
    ''' Eintrag is the suffix each connection entry carries after the player name, so "Anna" &amp;
    ''' Eintrag is the full combo item.
    ''' </summary>
    Private Const Welt As String = "welt1.travian.de", Eintrag As String = " - Ally - " & Welt
    ''' <summary>
    ''' url is built from srv.Port only after Start, in the constructor.
    ''' </summary>
    Private ReadOnly srv As New Server("geheim", 0)
    Private ReadOnly url As String

    ''' <summary>
    ''' xUnit builds a new instance for each test and calls Dispose after it, so each server lives
    ''' for exactly one test.
    ''' </summary>
    Public Sub New()
        srv.Start()
        url = "http://127.0.0.1:" & srv.Port
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        srv.Stop()
    End Sub

    ''' <summary>
    ''' Binding to port 0 gets a free port from the system; the listener is then stopped, so nothing
    ''' listens there until something else is started on it.
    ''' </summary>
    Private Shared Function FreierPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start() : FreierPort = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
    End Function

    Private Shared Function Liste(c As ComboBox) As String()
        Return c.Items.Cast(Of String).ToArray
    End Function

    Private Shared Function Allis(f As Form1) As List(Of String())
        ' Feld reads the form's field allis; NachNeustart shows the order of each row: url, ally,
        ' ally password, world, name, password, flag.
        Return Feld(f, "allis")
    End Function

    ' Truppentool (Handler des unsichtbaren Button5), "Verbindung verwalten", Seite s.
    Private Shared Sub Seite(f As Form1, s As TabPage)
        ' TabControl3 is set to index 0 before TabControl5 picks its page.
        Aufruf(f, "Button1_Click", f.Button5, EventArgs.Empty) : f.TabControl3.SelectedIndex = 0 : f.TabControl5.SelectedTab = s
    End Sub

    ''' <summary>
    ''' With the defaults, the create request is valid; each optional argument spoils one field for
    ''' the error cases.
    ''' </summary>
    Private Sub Anlegen(f As Form1, name As String, Optional ally As String = "Ally", Optional w As String = Welt, Optional aut As String = "geheim")
        Seite(f, f.TabPage17)
        f.ComboBox18.Text = url : f.TextBox18.Text = aut : f.TextBox19.Text = ally : f.TextBox20.Text = "apw"
        f.TextBox21.Text = name : f.TextBox22.Text = "pw" : f.TextBox26.Text = w
        f.Button26.PerformClick()
    End Sub

    ''' <summary>
    ''' Button27 fetches the server's alliances before name and passwords are filled in; with knopf
    ''' set to Nothing the helper stops after that fetch. Button29 registers and Button28 logs in.
    ''' </summary>
    Private Sub Anmelden(f As Form1, knopf As Button, name As String, Optional apw As String = "apw", Optional pw As String = "pw")
        Seite(f, f.TabPage15)
        f.ComboBox17.Text = url : f.Button27.PerformClick()
        f.TextBox23.Text = name : f.TextBox24.Text = pw : f.TextBox25.Text = apw
        If knopf IsNot Nothing Then knopf.PerformClick()
    End Sub

    <Fact>
    Public Sub ServerEinrichten()
        Dim ordner = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N")), port = FreierPort()
        Directory.CreateDirectory(ordner)
        Dim ftp = Process.Start("/usr/bin/python3", "-m pyftpdlib -p " & port & " -w -d " & ordner & " -u nutzer -P ftppw")
        Try
            ' Waits until the FTP server accepts a TCP connection, trying at most 100 times, 100
            ' ms apart.
            For i = 1 To 100
                Try : Using New TcpClient("127.0.0.1", port) : End Using : Exit For
                Catch ex As SocketException : Threading.Thread.Sleep(100) : End Try
            Next
            Dim f = Starten(), c As New client
            c.Show()
            c.TextBox1.Text = "127.0.0.1:" & port : c.TextBox2.Text = "nutzer" : c.TextBox3.Text = "ftppw" : c.TextBox4.Text = "h"
            c.TextBox5.Text = "d" : c.TextBox6.Text = "b" : c.TextBox7.Text = "p" : c.TextBox8.Text = "geheim"
            c.Button1.PerformClick()
            Assert.Equal({"Server erfolgreich eingerichtet!"}, Meldungen)
            Assert.Equal("MySQLHost=h" & vbCrLf & "MySQLDatenbank=d" & vbCrLf & "MySQLBenutzer=b" & vbCrLf & "MySQLPasswort=p" & vbCrLf & "Passwort=geheim", File.ReadAllText(Path.Combine(ordner, "Truppen", "Einstellungen.txt")))
            Schliessen(f)
        Finally
            ' Kill sits in the Finally so that the FTP process ends even when an assertion fails.
            ftp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AllianzAnlegen()
        Dim f = Starten()
        ' In order, the nine calls give: empty ally name, ftp scheme, bad world format, success,
        ' ally already in that world, player already there, missing scheme, wrong server password,
        ' and nothing listening on the free port.
        Anlegen(f, "Anna", ally:="")
        f.ComboBox18.Text = "ftp://x" : f.Button26.PerformClick()
        Anlegen(f, "Anna", w:="welt1.de")
        Anlegen(f, "Anna")
        Anlegen(f, "Bert")
        Anlegen(f, "Anna", ally:="Zwei")
        f.ComboBox18.Text = "127.0.0.1:" & srv.Port : f.Button26.PerformClick()
        Anlegen(f, "Cara", aut:="falsch")
        f.ComboBox18.Text = "http://127.0.0.1:" & FreierPort() : f.Button26.PerformClick()
        Assert.Equal({"Geben Sie einen Allianz-Namen an!", "Bitte geben Sie den Server im HTTP-Format an!", "Geben Sie die Spielwelt im Format welt1.travian.de an!", "Allianz erfolgreich angelegt!", "Allianzname in Welt bereits vorhanden!", "Spieler schon vorhanden!",
                      "Bitte geben Sie den Server im HTTP-Format an!", "Falsches Server-Passwort!", "Ein Unbekannter Fehler trat bei dem Verbindungsversuch auf!"}, Meldungen)
        ' Only the one successful call adds a connection entry.
        Assert.Equal({"Anna" & Eintrag}, Liste(f.ComboBox13))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub AllianzenHolenRegistrierenEinloggen()
        Dim f = Starten()
        ' An empty server answers that it has no alliances, and Button29 stays disabled.
        Anmelden(f, Nothing, "")
        Assert.Equal({"Keine Allianzen auf diesem Server!"}, Meldungen)
        Assert.False(f.Button29.Enabled)
        Anlegen(f, "Anna")
        Schliessen(f)
        f = Starten()
        Anmelden(f, f.Button29, "Bert")
        Assert.Equal({"Ally - " & Welt}, Liste(f.ComboBox11))
        Anmelden(f, f.Button28, "Anna")
        ' Next come a wrong ally password on register, a name already taken, a wrong player
        ' password, then a wrong ally password on login; after that come the three clicks against
        ' the free port, and a server without a scheme.
        Anmelden(f, f.Button29, "Cara", apw:="x")
        Anmelden(f, f.Button29, "Anna", pw:="x")
        Anmelden(f, f.Button28, "Anna", pw:="x")
        Anmelden(f, f.Button28, "Anna", apw:="x")
        f.ComboBox17.Text = "http://127.0.0.1:" & FreierPort() : f.Button27.PerformClick() : f.Button29.PerformClick() : f.Button28.PerformClick()
        f.ComboBox17.Text = "127.0.0.1:" & srv.Port : f.Button27.PerformClick()
        Assert.Equal({"Erfolgreich registriert!", "Erfolgreich eingeloggt!", "Allianz-Passwort falsch!", "Spieler mit dem selben Namen bereits in Ally vorhanden! Bitte einloggen!", "Spieler-Name oder -Passwort falsch!", "Allianz-Passwort falsch!"}.Concat(Enumerable.Repeat("Ein Unbekannter Fehler trat bei dem Verbindungsversuch auf!", 3)).Concat({"Bitte geben Sie den Server im HTTP-Format an!"}), Meldungen)
        ' Bert from the registration and Anna from the login are both listed.
        Assert.Equal({"Bert" & Eintrag, "Anna" & Eintrag}, Liste(f.ComboBox13))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub KontoLoeschen()
        Dim f = Starten()
        Anlegen(f, "Anna")
        Anmelden(f, f.Button29, "Bert")
        ' Index 0 is Anna, so Button30 removes her on the server, and only Bert is left in all
        ' three places; column 4 of the row is the player name.
        Seite(f, f.TabPage16) : f.ComboBox12.SelectedIndex = 0
        f.Button30.PerformClick()
        Assert.Equal("Spieler erfolgreich gelöscht!", Meldungen.Last)
        Assert.Equal({"Bert" & Eintrag}, Liste(f.ComboBox13))
        Assert.Equal({"Bert" & Eintrag}, Liste(f.ComboBox12))
        Assert.Equal("Bert", Allis(f).Single()(4))
        ' Nur die Verbindung: Bert bleibt auf dem Server und kann sich wieder einloggen.
        f.RadioButton11.Checked = True : f.ComboBox12.SelectedIndex = 0
        f.Button30.PerformClick()
        Assert.Equal("Wenn Sie den Spieler nicht in der Allianz löschen, wird er nur aus der Calculadora-Liste gelöscht! Fortfahren?", Meldungen.Last)
        Assert.Equal({0, 0, 0}, {Allis(f).Count, f.ComboBox13.Items.Count, f.ComboBox12.Items.Count})
        Anmelden(f, f.Button28, "Bert")
        ' Skip(Count - 1) keeps only the last message, as a one-element sequence.
        Assert.Equal({"Erfolgreich eingeloggt!"}, Meldungen.Skip(Meldungen.Count - 1))
        Assert.Equal({"Bert" & Eintrag}, Liste(f.ComboBox13))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub EigeneTruppen()
        Dim f = Starten()
        Anlegen(f, "Anna") : f.ComboBox13.SelectedIndex = 0
        ' Ein neues Mitglied bekommt eine Zeile mit Nullen.
        f.TabControl3.SelectedIndex = 1
        ' zeile reads the first 12 cells of a row as strings: two location columns, then ten troop
        ' values.
        Dim zeile = Function(r As Integer) f.DataGridView2.Rows(r).Cells.Cast(Of DataGridViewCell).Take(12).Select(Function(c) CStr(c.Value))
        ' A new member's row has an empty name and empty coordinates in both location cells, then
        ' ten zeros.
        Assert.Equal({" (|)", " (|)"}.Concat(Enumerable.Repeat("0", 10)), zeile(0))
        f.TabControl3.SelectedIndex = 0
        ' The first click unlocks the fields and shows Hinzufügen; the second click saves and
        ' locks them again, showing Editieren.
        Aufruf(f, "Button32_Click", f.Button32, EventArgs.Empty)
        Assert.False(f.TextBox61.ReadOnly) : Assert.Equal("Hinzufügen", f.Button32.Text)
        ' Each of TextBox32 to TextBox61 gets its own number, and the grid row then shows the
        ' first ten of them, 32 to 41.
        For i = 32 To 61 : f.Panel5.Controls("TextBox" & i).Text = CStr(i) : Next
        f.TextBox17.Text = "Dorf" : f.TextBox27.Text = "12" : f.TextBox28.Text = "-3"
        f.TextBox29.Text = "Haus & Hof" : f.TextBox30.Text = "5" : f.TextBox31.Text = "7"
        Aufruf(f, "Button32_Click", f.Button32, EventArgs.Empty)
        Assert.Equal("Truppen gespeichert!", Meldungen.Last)
        Assert.True(f.TextBox61.ReadOnly) : Assert.Equal("Editieren", f.Button32.Text)
        ' Switching the tab away and back reloads the grid from the server.
        f.TabControl3.SelectedIndex = 1 : f.TabControl3.SelectedIndex = 0 : f.TabControl3.SelectedIndex = 1
        Assert.Equal(2, f.DataGridView2.Rows.Count)
        Assert.Equal({"Herkunft", "Standort"}, {f.DataGridView2.Columns(0).HeaderText, f.DataGridView2.Columns(1).HeaderText})
        ' Herkunft is built from TextBox29 to 31 and Standort from TextBox17, 27 and 28, with the
        ' ampersand kept as typed.
        Assert.Equal({"Haus & Hof (5|7)", "Dorf (12|-3)"}.Concat(Enumerable.Range(32, 10).Select(Function(i) CStr(i))), zeile(1))
        ' Server nicht erreichbar: die Antwort wird gezeigt.
        srv.Stop()
        ' Reloading after the server has stopped shows the answer -4 as a message.
        f.TabControl3.SelectedIndex = 0 : f.TabControl3.SelectedIndex = 1
        Assert.Equal("-4", Meldungen.Last)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub NachNeustart()
        Dim f = Starten()
        Anlegen(f, "Anna")
        ' Bert registers while CheckBox4 is checked, and after the restart only Anna is left;
        ' NachNeustartOhneMittlerenEintrag shows the same for a middle entry.
        f.CheckBox4.Checked = True : Anmelden(f, f.Button29, "Bert")
        Schliessen(f)
        f = Starten(Environment.CurrentDirectory)
        Assert.Equal({"Anna" & Eintrag}, Liste(f.ComboBox13))
        Assert.Equal({"Anna" & Eintrag}, Liste(f.ComboBox12))
        ' The saved row keeps the passwords as typed and ends with the flag False.
        Assert.Equal({url, "Ally", "apw", Welt, "Anna", "pw", "False"}, Allis(f).Single)
        ' The server address is saved to both server lists.
        Assert.Equal({url}, Liste(f.ComboBox17)) : Assert.Equal({url}, Liste(f.ComboBox18))
        Schliessen(f)
    End Sub

    ' Fehler, den dieser Test fängt: xmlakt (Form1.Speichern.vb) entfernte den Eintrag nur aus allis, nicht aus ComboBox13.
    <Fact>
    Public Sub NachNeustartOhneMittlerenEintrag()
        Dim f = Starten()
        Anlegen(f, "Anna")
        f.CheckBox4.Checked = True : Anmelden(f, f.Button29, "Bert")
        f.CheckBox4.Checked = False : Anmelden(f, f.Button29, "Cara")
        Schliessen(f)
        f = Starten(Environment.CurrentDirectory)
        Assert.Equal({"Anna" & Eintrag, "Cara" & Eintrag}, Liste(f.ComboBox13))
        Schliessen(f)
    End Sub
End Class
