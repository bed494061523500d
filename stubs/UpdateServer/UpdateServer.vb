' Stand-in for the updater's download server (https://calc-updates.example/Programms/Calc2/...).
' It serves the files of one folder for GET /Programms/Calc2/<Datei> and answers 404 for
' everything else. It listens on 127.0.0.1 only and also takes proxy-style request lines
' (absolute URL, any host), so http_proxy=http://127.0.0.1:<Port> points CalcUp at it. Given a
' certificate (PKCS#12 file for calc-updates.example), it serves the files only through the
' tunnel a client asks for with CONNECT, as https; the client must trust that certificate.
' Usage: UpdateServer.exe <folder> [port [certificate.pfx]]
Imports System.IO
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Public Class Server
    Inherits HttpStandIn
    Private ReadOnly ordner As String
    Private ReadOnly zertifikat As X509Certificate2

    ' port 0 lets the system pick a free port; Port tells which one after Start. Without a
    ' certificate the files are served as plain http.
    Public Sub New(ByVal folder As String, ByVal port As Integer, Optional ByVal certificate As X509Certificate2 = Nothing)
        MyBase.New(port)
        ordner = Path.GetFullPath(folder)
        zertifikat = certificate
    End Sub

    Protected Overrides Sub Bearbeiten(ByVal ns As Stream, ByVal kopf As String)
        ' Request line: Methode Ziel Version; the target is either /pfad or http://host/pfad.
        Dim teile() As String = kopf.Split({vbCrLf}, StringSplitOptions.None)(0).Split(" "c)
        If teile.Length = 3 AndAlso teile(0) = "CONNECT" AndAlso zertifikat IsNot Nothing Then
            Dim ok() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
            ns.Write(ok, 0, ok.Length)
            Using tls As New SslStream(ns)
                tls.AuthenticateAsServer(zertifikat)
                Dim innen As String = KopfLesen(tls)
                If innen IsNot Nothing Then Bearbeiten(tls, innen)
            End Using
            Exit Sub
        End If
        ' Files go out as plain http without a certificate, else only inside the tunnel.
        Dim datei As String = Nothing
        If (zertifikat Is Nothing OrElse TypeOf ns Is SslStream) AndAlso teile.Length = 3 AndAlso teile(0) = "GET" Then datei = DateiZu(Pfad(teile(1)))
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

    Private Shared Sub Senden(ByVal ns As Stream, ByVal status As String, ByVal typ As String, ByVal laenge As Long)
        Dim kopf() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & typ & vbCrLf & "Content-Length: " & laenge & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        ns.Write(kopf, 0, kopf.Length)
    End Sub
End Class

Module Programm
    ' Starts the server, prints its port and runs until Enter, the end of stdin or Ctrl+C.
    Sub Main(ByVal args() As String)
        If args.Length < 1 OrElse args.Length > 3 Then
            Console.Error.WriteLine("Usage: UpdateServer.exe <folder> [port [certificate.pfx]]")
            Environment.ExitCode = 1
            Exit Sub
        End If
        Dim server As New Server(args(0), If(args.Length > 1, CInt(args(1)), 0), If(args.Length > 2, New X509Certificate2(args(2)), Nothing))
        server.Start()
        Console.WriteLine(server.Port)
        Console.ReadLine()
        server.Stop()
    End Sub
End Module
