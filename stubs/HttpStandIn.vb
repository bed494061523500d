' Shared by the stand-ins in stubs/: a server on 127.0.0.1 that takes one HTTP request per
' connection, in origin form (/pfad) or proxy form (http://host/pfad), and hands it to Bearbeiten.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public MustInherit Class HttpStandIn
    Private ReadOnly listener As TcpListener
    Private annehmer As Thread

    ' port 0 lets the system pick a free port; Port tells which one after Start.
    Protected Sub New(ByVal port As Integer)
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
            ThreadPool.QueueUserWorkItem(AddressOf Verbindung, client)
        Loop
    End Sub

    ' One request per connection, answered with Connection: close.
    Private Sub Verbindung(ByVal o As Object)
        Dim client As TcpClient = o
        Try
            Using client
                Dim ns As Stream = client.GetStream()
                Dim kopf As String = KopfLesen(ns)
                If kopf IsNot Nothing Then Bearbeiten(ns, kopf)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        End Try
    End Sub

    ' Answers one request; kopf is the header up to the empty line.
    Protected MustOverride Sub Bearbeiten(ByVal ns As Stream, ByVal kopf As String)

    ' Reads up to the empty line that ends the header; Nothing when the connection ends first.
    Protected Shared Function KopfLesen(ByVal ns As Stream) As String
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
    Protected Shared Function Pfad(ByVal ziel As String) As String
        Dim i As Integer = ziel.IndexOf("://")
        If i >= 0 Then
            Dim j As Integer = ziel.IndexOf("/"c, i + 3)
            ziel = If(j < 0, "/", ziel.Substring(j))
        End If
        Dim q As Integer = ziel.IndexOf("?"c)
        If q >= 0 Then ziel = ziel.Substring(0, q)
        Return ziel
    End Function
End Class
