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
    Private ReadOnly ordner As String
    Private ReadOnly listener As TcpListener
    Private annehmer As Thread

    ' port 0 lets the system pick a free port; Port tells which one after Start.
    Public Sub New(ByVal folder As String, ByVal port As Integer)
        ordner = Path.GetFullPath(folder)
        listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        listener.Start()
        annehmer = New Thread(AddressOf Annehmen)
        annehmer.IsBackground = True
        annehmer.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
        annehmer.Join()
    End Sub

    Private Sub Annehmen()
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As SocketException
                Exit Do ' Stop() closed the listener
            Catch ex As ObjectDisposedException
                Exit Do
            End Try
            ThreadPool.QueueUserWorkItem(AddressOf Bearbeiten, client)
        Loop
    End Sub

    ' One request per connection, answered with Connection: close.
    Private Sub Bearbeiten(ByVal o As Object)
        Dim client As TcpClient = o
        Try
            Using client
                Dim ns As NetworkStream = client.GetStream()
                Dim kopf As String = KopfLesen(ns)
                If kopf Is Nothing Then Exit Sub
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
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        End Try
    End Sub

    ' Reads up to the empty line that ends the header; Nothing when the connection ends first.
    Private Shared Function KopfLesen(ByVal ns As NetworkStream) As String
        Dim ms As New MemoryStream
        Do
            Dim b As Integer = ns.ReadByte()
            If b < 0 Then Return Nothing
            ms.WriteByte(CByte(b))
            If ms.Length >= 4 Then
                Dim a() As Byte = ms.GetBuffer()
                Dim n As Integer = CInt(ms.Length)
                If a(n - 4) = 13 AndAlso a(n - 3) = 10 AndAlso a(n - 2) = 13 AndAlso a(n - 1) = 10 Then
                    Return Encoding.UTF8.GetString(a, 0, n)
                End If
            End If
        Loop
    End Function

    ' Path of the target without scheme, host and query.
    Private Shared Function Pfad(ByVal ziel As String) As String
        Dim i As Integer = ziel.IndexOf("://")
        If i >= 0 Then
            Dim j As Integer = ziel.IndexOf("/"c, i + 3)
            ziel = If(j < 0, "/", ziel.Substring(j))
        End If
        Dim q As Integer = ziel.IndexOf("?"c)
        If q >= 0 Then ziel = ziel.Substring(0, q)
        Return ziel
    End Function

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
