' Stand-in for the updater's download server (http://calc-updates.example/Programms/Calc2/...).
' It serves the files of one folder for GET /Programms/Calc2/<Datei> and answers 404 for
' everything else. It listens on 127.0.0.1 only and also takes proxy-style request lines
' (absolute URL, any host), so http_proxy=http://127.0.0.1:<Port> points CalcUp at it.
' Usage: UpdateServer.exe <folder> [port]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class Server
    Inherits HttpStandIn
    Private ReadOnly ordner As String

    ' port 0 lets the system pick a free port; Port tells which one after Start.
    Public Sub New(ByVal folder As String, ByVal port As Integer)
        MyBase.New(port)
        ordner = Path.GetFullPath(folder)
    End Sub

    Protected Overrides Sub Bearbeiten(ByVal ns As NetworkStream, ByVal kopf As String)
        ' Request line: Methode Ziel Version; the target is either /pfad or http://host/pfad.
        Dim teile() As String = kopf.Split({vbCrLf}, StringSplitOptions.None)(0).Split(" "c)
        Dim datei As String = Nothing
        If teile.Length = 3 AndAlso teile(0) = "GET" Then datei = DateiZu(Pfad(teile(1)))
        If datei Is Nothing Then
            Dim text() As Byte = Encoding.ASCII.GetBytes("Not Found")
            Senden(ns, "404 Not Found", "text/plain", text.Length)
            ns.Write(text, 0, text.Length)
        Else
            Using fs As FileStream = File.OpenRead(datei)
                Senden(ns, "200 OK", "application/octet-stream", fs.Length)
                fs.CopyTo(ns)
            End Using
        End If
    End Sub

    ' The file for /Programms/Calc2/<Datei>, or Nothing (other path, subfolder, .., missing file).
    Private Function DateiZu(ByVal p As String) As String
        Const vorne As String = "/Programms/Calc2/"
        If Not p.StartsWith(vorne, StringComparison.Ordinal) Then Return Nothing
        Dim name As String = Uri.UnescapeDataString(p.Substring(vorne.Length))
        If name = "" OrElse name = "." OrElse name = ".." OrElse name.IndexOfAny({"/"c, "\"c, Chr(0)}) >= 0 Then Return Nothing
        Dim voll As String = Path.Combine(ordner, name)
        If Not File.Exists(voll) Then Return Nothing
        Return voll
    End Function

    Private Shared Sub Senden(ByVal ns As NetworkStream, ByVal status As String, ByVal typ As String, ByVal laenge As Long)
        Dim kopf() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & typ & vbCrLf & "Content-Length: " & laenge & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        ns.Write(kopf, 0, kopf.Length)
    End Sub
End Class

Module Programm
    ' Starts the server, prints its port and runs until Enter, the end of stdin or Ctrl+C.
    Sub Main(ByVal args() As String)
        If args.Length < 1 OrElse args.Length > 2 Then
            Console.Error.WriteLine("Usage: UpdateServer.exe <folder> [port]")
            Environment.ExitCode = 1
            Exit Sub
        End If
        Dim server As New Server(args(0), If(args.Length > 1, CInt(args(1)), 0))
        server.Start()
        Console.WriteLine(server.Port)
        Console.ReadLine()
        server.Stop()
    End Sub
End Module
