Public Class StartTests
    <Fact>
    Public Sub Start()
        Dim f = Starten()
        Assert.True(f.Kampfsimulator.Visible)
        Aufruf(f, "ÜberToolStripMenuItem_Click", f.ÜberToolStripMenuItem, EventArgs.Empty)
        Assert.Contains("2.0", Meldungen.Last)
        Console.WriteLine(Programmordner & " | " & Meldungen.Last)
        Schliessen(f)
    End Sub
End Class
