Imports System.Diagnostics
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>CalcUp's jobs, each run as a user runs it: in a working folder beside Calculadora.2.exe.</summary>
Public Class CalcUpTests
    ''' <summary>
    ''' Folder of the test assembly: CalcUp.Tests.exe, Calculadora.2.exe and its libraries are taken
    ''' from here, and CalcUp's Err_log.txt is expected here too.
    ''' </summary>
    Private ReadOnly programm As String = Path.GetDirectoryName(GetType(CalcUpTests).Assembly.Location)
    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own working folder and its own
    ''' server folder.
    ''' </summary>
    Private ReadOnly ordner As String = Path.Combine(Path.GetTempPath(), "calcuptest", Guid.NewGuid.ToString("N"))
    Private ReadOnly dateien As String = Path.Combine(ordner, "server")

    Public Sub New()
        Directory.CreateDirectory(dateien)
        ' Copies the program and its libraries into the working folder, so CalcUp finds
        ' Calculadora.2.exe beside it and an update can overwrite that copy.
        For Each datei In {"Calculadora.2.exe", "JetOleDb.dll", "Mono.Data.Sqlite.dll", "System.Resources.Extensions.dll", "System.Memory.dll", "System.Buffers.dll", "System.Numerics.Vectors.dll", "System.Runtime.CompilerServices.Unsafe.dll"}
            File.Copy(Path.Combine(programm, datei), Path.Combine(ordner, datei))
        Next
        ' The server offers 2.1 while the installed version reads 2.0, so without an argument an
        ' update is offered.
        File.WriteAllText(Path.Combine(dateien, "calculadora2version.txt"), "2.1")
    End Sub

    ''' <summary>A folder with a certificate for calc-updates.example (c.pfx, made with openssl) that Mono trusts when it is HOME.</summary>
    Private Shared ReadOnly heim As String = Zertifikat()

    Private Shared Function Zertifikat() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "calcuptest", "tls-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        For Each befehl In {"openssl req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=calc-updates.example -addext subjectAltName=DNS:calc-updates.example -keyout k.pem -out c.pem",
                            "openssl pkcs12 -export -inkey k.pem -in c.pem -out c.pfx -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1",
                            "cert-sync --user c.pem"}
            ' Splits at the first space into program and arguments; this works because no argument
            ' contains a space or quotes.
            Dim info As New ProcessStartInfo(befehl.Split(" "c)(0), befehl.Substring(befehl.IndexOf(" "c) + 1)) With {.WorkingDirectory = d, .UseShellExecute = False}
            ' cert-sync --user writes to the store under HOME, so pointing HOME here keeps the
            ' trusted certificate inside this folder.
            info.EnvironmentVariables("HOME") = d
            Using p As Process = Process.Start(info)
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New Exception(befehl & " failed")
            End Using
        Next
        Return d
    End Function

    ''' <summary>Starts CalcUp through Fahrer with the update server stand-in (https only) as proxy; returns what it printed.</summary>
    Private Function Starten(ByVal argument As String, ByVal schritte As String, Optional ByVal erreichbar As Boolean = True) As Dictionary(Of String, String)
        Dim server As New UpdateServer.Server(dateien, 0, New Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(heim, "c.pfx")))
        server.Start()
        Try
            Dim port As Integer = server.Port
            ' The port is read first, so after stopping, http_proxy points at a closed local port
            ' and every request CalcUp makes fails to connect.
            If Not erreichbar Then server.Stop()
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(programm, "CalcUp.Tests.exe") & """ " & argument) With {.WorkingDirectory = ordner, .UseShellExecute = False, .RedirectStandardOutput = True}
            info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & port
            info.EnvironmentVariables("HOME") = heim
            info.EnvironmentVariables("CALCUP_SCHRITTE") = schritte
            Dim werte As New Dictionary(Of String, String)
            Dim p As New Process With {.StartInfo = info}
            ' Read as it comes: a Calculadora.2 that CalcUp starts inherits the output and keeps it open.
            AddHandler p.OutputDataReceived, Sub(s, e)
                                                 ' Keeps only key=value lines, split at the first
                                                 ' equals sign; a key printed twice keeps its last
                                                 ' value, so after the Update step the labels show
                                                 ' the state after the click.
                                                 If e.Data IsNot Nothing AndAlso e.Data.Contains("=") Then SyncLock werte : werte(e.Data.Split("="c)(0)) = e.Data.Substring(e.Data.IndexOf("="c) + 1) : End SyncLock
                                             End Sub
            p.Start()
            p.BeginOutputReadLine()
            Assert.True(p.WaitForExit(120000))
            ' WaitForExit with a timeout does not wait for the asynchronous output reader to
            ' drain, so the pause lets the last lines reach werte.
            Threading.Thread.Sleep(500)
            Return werte
        Finally
            server.Stop()
        End Try
    End Function

    <Fact>
    Public Sub OhneArgumentFragtDenServer()
        Dim w = Starten("", "")
        Assert.Equal("Neue Version verfügbar:", w("Label1"))
        Assert.Equal("2.0", w("Label4"))
        Assert.Equal("2.1", w("Label5"))
        Assert.Equal("True", w("Update"))
    End Sub

    <Fact>
    Public Sub MitArgumentVergleichtMitDiesem()
        ' The server is down, yet the test expects no Meldung and Label5 shows the argument, so
        ' the version given on the command line is used without asking the server.
        Dim w = Starten("2.0", "", erreichbar:=False)
        Assert.Equal("Ihre Version ist bereits aktuell", w("Label1"))
        Assert.Equal("2.0", w("Label5"))
        Assert.Equal("False", w("Update"))
        ' Both buttons lie whole inside the window's client area.
        Assert.Equal("True", w("Knoepfe"))
        Assert.False(w.ContainsKey("Meldung"))
    End Sub

    <Fact>
    Public Sub UpdateLaedtProgrammUndHilfe()
        File.WriteAllText(Path.Combine(dateien, "Calculadora.2.exe"), "neues Programm")
        File.WriteAllText(Path.Combine(dateien, "Calc2Hilfe.pdf"), "Hilfe")
        Dim w = Starten("", "Update")
        Assert.Equal("Erfolgreich!", w("Label7"))
        Assert.Equal("Erfolgreich!", w("Label9"))
        Assert.Equal("neues Programm", File.ReadAllText(Path.Combine(ordner, "Calculadora.2.exe")))
        Assert.Equal("Hilfe", File.ReadAllText(Path.Combine(ordner, "Calc2Hilfe.pdf")))
    End Sub

    <Fact>
    Public Sub SchliessenStartetCalculadoraUndLoeschtCau()
        File.WriteAllText(Path.Combine(ordner, "calc2.cau"), "")
        Dim w = Starten("2.0", "Schliessen")
        Assert.Equal("False", w("Offen"))
        Assert.False(File.Exists(Path.Combine(ordner, "calc2.cau")))
        ' Calculadora.2 creates its Daten.mdb beside itself when it starts.
        Dim mdb As String = Path.Combine(ordner, "Daten.mdb")
        Dim bis As Date = Now.AddSeconds(60)
        While Not File.Exists(mdb) And Now < bis
            Threading.Thread.Sleep(200)
        End While
        ' Linux only: kills each process whose /proc command line names Calculadora.2.exe, since
        ' the one CalcUp started keeps running; errors from processes that end meanwhile are
        ' ignored.
        For Each pid In Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(n) n.All(AddressOf Char.IsDigit))
            Try
                If File.ReadAllText("/proc/" & pid & "/cmdline").Contains("Calculadora.2.exe") Then Process.GetProcessById(CInt(pid)).Kill()
            Catch ex As Exception
            End Try
        Next
        Assert.True(File.Exists(mdb))
    End Sub

    <Fact>
    Public Sub ServerNichtErreichbar()
        Dim log As String = Path.Combine(programm, "Err_log.txt")
        ' Removed first so the later check proves this run wrote the log.
        File.Delete(log)
        Dim w = Starten("", "", erreichbar:=False)
        Assert.Equal("0.0.0.0", w("Label5"))
        Assert.Equal("Ihre Version ist bereits aktuell", w("Label1"))
        Assert.StartsWith("Es trat ein Fehler auf!", w("Meldung"))
        Assert.True(File.Exists(log))
    End Sub
End Class
