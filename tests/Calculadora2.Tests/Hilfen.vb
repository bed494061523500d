Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Calculadora2's Form1 as the program does (Show runs Me.Load) in a fresh working folder,
''' reaches its private members, and answers the message boxes it opens.
''' </summary>
Friend Module Hilfen
    ''' <summary>The texts of the message boxes answered since the last Starten.</summary>
    Friend Meldungen As New List(Of String)
    ''' <summary>The button the next message boxes are answered with: 0 is OK or Yes, 1 is No.</summary>
    Friend Antwort As Integer = 0
    Private WithEvents Wecker As Timer

    Friend ReadOnly Programmordner As String = My.Application.Info.DirectoryPath

    ''' <summary>A new working folder (Speicher.xml lies there) unless ordner is given.</summary>
    Friend Function Starten(Optional ByVal ordner As String = Nothing) As Form1
        If ordner Is Nothing Then
            ordner = Path.Combine(Path.GetTempPath(), "calc2test", Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(ordner)
        End If
        Environment.CurrentDirectory = ordner
        Meldungen.Clear() : Antwort = 0
        OeffnerEinrichten()
        If Wecker Is Nothing Then Wecker = New Timer With {.Interval = 50} : Wecker.Start()
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Closes the window as the user does (FormClosing saves Speicher.xml).</summary>
    Friend Sub Schliessen(ByVal f As Form1)
        f.Close()
        Application.DoEvents()
    End Sub

    Friend Function Feld(ByVal f As Form1, ByVal name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(f)
    End Function

    Friend Function Aufruf(ByVal f As Form1, ByVal name As String, ParamArray ByVal argumente() As Object) As Object
        Return GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, argumente.Select(Function(a) a.GetType).ToArray, Nothing).Invoke(f, argumente)
    End Function

    ''' <summary>Raises a control's LostFocus as leaving the field does.</summary>
    Friend Sub Verlassen(ByVal f As Form1, ByVal handler As String, ByVal feld As Control, ByVal text As String)
        feld.Text = text
        Aufruf(f, handler, feld, EventArgs.Empty)
    End Sub

    ''' <summary>Folder of a stand-in xdg-open that notes each call's arguments as a line of geoeffnet.txt.</summary>
    Private ReadOnly Oeffner As String = Path.Combine(Path.GetTempPath(), "calc2test", "xdg-open-" & Diagnostics.Process.GetCurrentProcess.Id)

    ''' <summary>
    ''' Puts the stand-in first on PATH before anything is opened: Mono hands documents and addresses to the
    ''' xdg-open it finds there and stops looking once it found none. Each Starten puts it first again and
    ''' empties the note.
    ''' </summary>
    Private Sub OeffnerEinrichten()
        Dim skript As String = Path.Combine(Oeffner, "xdg-open")
        If Not File.Exists(skript) Then
            Directory.CreateDirectory(Oeffner)
            File.WriteAllText(skript, "#!/bin/sh" & vbLf & "printf '%s\n' ""$*"" >> """ & Path.Combine(Oeffner, "geoeffnet.txt") & """" & vbLf)
            Diagnostics.Process.Start("chmod", "+x """ & skript & """").WaitForExit()
        End If
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Oeffner & ":") Then Environment.SetEnvironmentVariable("PATH", Oeffner & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.Delete(Path.Combine(Oeffner, "geoeffnet.txt"))
    End Sub

    ''' <summary>What xdg-open was given since Starten, a line per call; waits up to 5 s for the first call.</summary>
    Friend Function Geoeffnet() As String
        Dim notiz As String = Path.Combine(Oeffner, "geoeffnet.txt")
        For i As Integer = 1 To 100
            If File.Exists(notiz) Then Return File.ReadAllText(notiz)
            Threading.Thread.Sleep(50)
        Next
        Return ""
    End Function

    Private Sub Wecker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Wecker.Tick
        For Each fenster As Form In Application.OpenForms.Cast(Of Form).ToList
            If fenster.GetType.Name <> "MessageBoxForm" Then Continue For
            Meldungen.Add(fenster.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster))
            Dim knoepfe() As Button = fenster.GetType.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster)
            knoepfe(Math.Min(Antwort, knoepfe.Count(Function(k) k IsNot Nothing) - 1)).PerformClick()
        Next
    End Sub
End Module
