Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The tests start this program as a separate process in a working folder, as a user starts
''' CalcUp: with or without a version argument. It shows CalcUp's Form1 (its Load runs), takes the
''' steps named in CALCUP_SCHRITTE (Update, Schliessen) and prints what the window shows. Message
''' boxes are answered with OK and printed.
''' </summary>
Module Fahrer
    Private WithEvents Wecker As New Timer With {.Interval = 50}
    Private Fenster As CalcUp.Form1

    Sub Main()
        Wecker.Start()
        Fenster = New CalcUp.Form1
        Fenster.Show()
        Application.DoEvents()
        Zeigen()
        For Each schritt As String In (Environment.GetEnvironmentVariable("CALCUP_SCHRITTE") & "").Split(","c)
            If schritt = "Update" Then Fenster.Button2.PerformClick() : Zeigen()
            If schritt = "Schliessen" Then Fenster.CheckBox1.Checked = True : Fenster.Button1.PerformClick()
        Next
        Console.WriteLine("Offen=" & Fenster.Visible)
    End Sub

    Private Sub Zeigen()
        For Each c As Control In {Fenster.Label1, Fenster.Label4, Fenster.Label5, Fenster.Label7, Fenster.Label9}
            Console.WriteLine(c.Name & "=" & c.Text)
        Next
        Console.WriteLine("Update=" & Fenster.Button2.Enabled)
        Console.WriteLine("Knoepfe=" & {Fenster.Button1, Fenster.Button2}.All(Function(k) Fenster.ClientRectangle.Contains(k.Bounds)))
    End Sub

    Private Sub Wecker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Wecker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name <> "MessageBoxForm" Then Continue For
            Console.WriteLine("Meldung=" & CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            f.Close()
        Next
    End Sub
End Module
