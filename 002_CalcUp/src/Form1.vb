Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Public Class Form1
    ''' <summary>
    ''' Closing the window deletes calc2.cau, the scratch file that Updatecheck downloads the server
    ''' version into, so it does not stay in the working directory.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IO.File.Exists("calc2.cau") Then
            Kill("calc2.cau")
        End If
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono loses part of the client height set in the designer (before the border style), so the
        ' buttons would lie below the window's edge: the client area is made to hold them.
        If Environment.OSVersion.Platform = PlatformID.Unix Then ClientSize = New Drawing.Size(Button2.Right + Button1.Left, Button2.Bottom + Button1.Left)
        Application.DoEvents()
        Dim clargs() As String = System.Environment.GetCommandLineArgs()
        Dim Version_am_Server As String
        ' Element 0 of GetCommandLineArgs is the program itself, so a count below 2 means no
        ' version was passed. In that case the server is asked. A version given as the first
        ' argument skips the download.
        If clargs.Count < 2 Then
            Version_am_Server = Updatecheck()
        Else
            Version_am_Server = clargs(1)
        End If
        Dim Version_am_PC As String
        Version_am_PC = If(IO.File.Exists("Calculadora.2.exe"), FileVersionInfo.GetVersionInfo("Calculadora.2.exe").ProductVersion, "0.0.0.0")

        Label4.Text = Version_am_PC
        Label5.Text = Version_am_Server
        ' Version compares component by component as numbers, so 2.10 counts as newer than 2.9,
        ' where a string comparison would say the opposite.
        If New Version(Version_am_Server) > New Version(Version_am_PC) Then
            Label1.Text = "Neue Version verfügbar:"
            Panel1.Visible = True
        Else
            Label1.Text = "Ihre Version ist bereits aktuell"
            Button2.Enabled = False
        End If
    End Sub
    Private Function Updatecheck() As String
        Try
            If My.Computer.FileSystem.FileExists("calc2.cau") Then
                My.Computer.FileSystem.DeleteFile("calc2.cau")
            End If
            My.Computer.Network.DownloadFile("https://calc-updates.example/Programms/Calc2/calculadora2version.txt", "calc2.cau")
            Updatecheck = My.Computer.FileSystem.ReadAllText("calc2.cau")
        Catch ex As Exception
            MsgBox("Es trat ein Fehler auf! Schicken Sie bitte die Informationen aus der Err_Log.txt-Datei im Verzeichnis dieses Programmes an support@calc-updates.example, um Support zu erhalten.")
            ' Append is False, so the log holds only the most recent error.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\Err_log.txt", ex.ToString, False)
            Updatecheck = "0.0.0.0"
        End Try
    End Function
    ''' <summary>
    ''' The program is downloaded first and the help PDF second. If the program download fails, the
    ''' PDF is skipped and both result labels stay unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Mono's progress window for DownloadFile fails in its constructor, so it shows on Windows only.
        Dim fenster As Boolean = Environment.OSVersion.Platform <> PlatformID.Unix
        Try
            If My.Computer.FileSystem.FileExists("Calculadora.2.exe") = True Then
                My.Computer.FileSystem.DeleteFile("Calculadora.2.exe")
            End If
            ' The arguments pass an empty user name and password, a 500 ms timeout and overwrite
            ' set to True. Cancelling the progress window throws, which lands in the Catch below.
            My.Computer.Network.DownloadFile("https://calc-updates.example/Programms/Calc2/Calculadora.2.exe", "Calculadora.2.exe", "", "", fenster, 500, True, UICancelOption.ThrowException)
            Label7.Text = "Erfolgreich!"
            If My.Computer.FileSystem.FileExists("Calc2Hilfe.pdf") = True Then
                My.Computer.FileSystem.DeleteFile("Calc2Hilfe.pdf")
            End If
            My.Computer.Network.DownloadFile("https://calc-updates.example/Programms/Calc2/Calc2Hilfe.pdf", "Calc2Hilfe.pdf", "", "", fenster, 500, True, UICancelOption.ThrowException)
            Label9.Text = "Erfolgreich!"
            Label7.Text = Label9.Text
            ' Once both files have arrived, Button1 becomes a close button and Button2 is disabled
            ' so the download cannot be repeated.
            Button1.Text = "Schließen"
            Button2.Enabled = False
        Catch ex As Exception
            MsgBox("Es trat ein Fehler auf! Schicken Sie bitte die Informationen aus der Err_Log.txt-Datei im Verzeichnis dieses Programmes an support@calc-updates.example, um Support zu erhalten.")
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\Err_log.txt", ex.ToString, False)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The new program is started only when the box is ticked and the file exists. Either way
        ' the form then closes, which runs the cleanup in FormClosing.
        If CheckBox1.Checked = True And My.Computer.FileSystem.FileExists("Calculadora.2.exe") = True Then
            Process.Start("Calculadora.2.exe")
        End If
        Me.Close()
    End Sub

End Class
