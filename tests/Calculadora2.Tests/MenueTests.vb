''' <summary>The items of the Hilfe and Einstellungen menus: what each shows or starts.</summary>
Public Class MenueTests
    <Fact>
    Public Sub Ueber()
        Dim f = Starten()
        ' Aufruf runs the handler by its name, with the menu item as sender, so the test does not
        ' depend on the item being shown.
        Aufruf(f, "ÜberToolStripMenuItem_Click", f.ÜberToolStripMenuItem, EventArgs.Empty)
        ' Single fails unless exactly one message was raised, and the pattern accepts either CRLF
        ' or LF between the two lines.
        Assert.Matches("^Calculadora\.2\r?\nVersion 2\.0$", Meldungen.Single)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Anleitung()
        Dim f = Starten()
        Aufruf(f, "AnleitungToolStripMenuItem_Click", f.AnleitungToolStripMenuItem, EventArgs.Empty)
        ' Geoeffnet holds each opened target followed by a line feed, so one open gives exactly
        ' the path plus vbLf.
        Assert.Equal(Path.Combine(Programmordner, "Calc2Hilfe.pdf") & vbLf, Geoeffnet)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Homepage()
        Dim f = Starten()
        Aufruf(f, "HomepageToolStripMenuItem_Click", f.HomepageToolStripMenuItem, EventArgs.Empty)
        Assert.Equal("http://calc-updates.example/" & vbLf, Geoeffnet)
        Schliessen(f)
    End Sub

    ''' <summary>CalcUp runs in the program folder, where it finds Calculadora.2.exe; its update request goes to a closed local port.</summary>
    <Fact>
    Public Sub Updates()
        Dim f = Starten()
        Dim calcUp = Path.Combine(Programmordner, "CalcUp.exe")
        ' The lambda scans the numeric /proc folders (process ids) and keeps those whose command
        ' line contains the full CalcUp path; it is called again on each poll.
        Dim laufende = Function() Directory.GetDirectories("/proc").Where(Function(d) IsNumeric(Path.GetFileName(d)) AndAlso Befehlszeile(d).Contains(calcUp)).Select(Function(d) CInt(Path.GetFileName(d))).ToList
        ' The snapshot taken before the click lets processes that were already running be ignored,
        ' and the old proxy value is kept for the restore.
        Dim vorher = laufende(), proxy = Environment.GetEnvironmentVariable("http_proxy")
        ' The variable is set in this process before the click so that the started process
        ' inherits it; the Finally restores it even when the handler throws.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:9")
        Try
            Aufruf(f, "UpdatesToolStripMenuItem_Click", f.UpdatesToolStripMenuItem, EventArgs.Empty)
        Finally
            Environment.SetEnvironmentVariable("http_proxy", proxy)
        End Try
        Dim neue As New List(Of Integer)
        ' Polls at most 100 times, 50 ms apart (about 5 s), and stops at the first new process.
        For i = 1 To 100
            neue = laufende().Except(vorher).ToList
            If neue.Count > 0 Then Exit For
            Threading.Thread.Sleep(50)
        Next
        ' /proc/<pid>/cwd links to the working folder, so the exe is found there only when the
        ' process runs in the program folder; this is read before Kill, while the process still
        ' exists.
        Dim imProgrammordner = neue.Select(Function(p) File.Exists("/proc/" & p & "/cwd/Calculadora.2.exe")).ToList
        For Each p In neue
            Diagnostics.Process.GetProcessById(p).Kill()
        Next
        ' {True} needs exactly one new process, started in the program folder.
        Assert.Equal({True}, imProgrammordner)
        Schliessen(f)
    End Sub

    Private Shared Function Befehlszeile(ByVal ordner As String) As String
        Try
            ' cmdline holds the arguments separated by NUL characters, and Contains searches that
            ' raw text; a process that ends between listing and reading raises IOException and
            ' yields "", so it drops out.
            Return File.ReadAllText(Path.Combine(ordner, "cmdline"))
        Catch ex As IOException
            Return ""
        End Try
    End Function
End Class
