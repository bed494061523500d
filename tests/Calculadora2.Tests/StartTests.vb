Public Class StartTests
    ''' <summary>The window opens on the start tool saved last time; the tool buttons explain themselves in Label1.</summary>
    <Fact>
    Public Sub Start()
        Dim f = Starten()
        Assert.True(f.Kampfsimulator.Visible)
        For Each knopf In {f.Button1, f.Button2, f.Button3, f.Button4, f.Button5}
            Aufruf(f, "Button1_MouseEnter", knopf, EventArgs.Empty)
            Assert.Equal(f.Sprache(43 + CInt(knopf.Name.Substring(6))), f.Label1.Text)
            Aufruf(f, "Button1_Mouseleave", knopf, EventArgs.Empty)
            Assert.Equal(f.Sprache(43), f.Label1.Text)
        Next
        f.ToolStripComboBox1.SelectedIndex = 3
        Dim ordner = Environment.CurrentDirectory
        Schliessen(f)
        f = Starten(ordner)
        Assert.Equal({False, False, False, True, False}, {f.Kampfsimulator.Visible, f.Kulturpunkterechner.Visible, f.WegZeitRechner.Visible, f.Resplan.Visible, f.Truppentool.Visible})
        Schliessen(f)
        ' Speicher.xml as xmlers writes it: sections without Start and CurKoords.
        ordner = Path.Combine(ordner, "leer") : Directory.CreateDirectory(ordner)
        File.WriteAllText(Path.Combine(ordner, "Speicher.xml"), "<Calculadora><KaSim /><Kultur /><WegZeit /><Truppen /><Global /></Calculadora>")
        f = Starten(ordner)
        Assert.True(f.Kampfsimulator.Visible)
        Schliessen(f)
    End Sub
End Class
