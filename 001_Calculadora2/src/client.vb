Imports System.Net, System.IO, System.Text

Public Class client

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Die Adresse darf mit oder ohne "ftp://" angegeben werden.
        Dim adr As String = TextBox1.Text.Trim.TrimEnd("/")
        If Not adr.StartsWith("ftp://", StringComparison.OrdinalIgnoreCase) Then adr = "ftp://" & adr
        Dim anm As New NetworkCredential(TextBox2.Text, TextBox3.Text)
        ' Die Einstellungen des Servers als Zeilen Schlüssel=Wert; Passwort ist das, was
        ' "Allianz anlegen" als aut schickt.
        Dim daten() As Byte = New UTF8Encoding(False).GetBytes("MySQLHost=" & TextBox4.Text & vbCrLf & "MySQLDatenbank=" & TextBox5.Text & vbCrLf & "MySQLBenutzer=" & TextBox6.Text & vbCrLf & "MySQLPasswort=" & TextBox7.Text & vbCrLf & "Passwort=" & TextBox8.Text)
        Try
            ' Zuerst den Ordner Truppen anlegen; gibt es ihn schon, meldet der Server einen
            ' Fehler, der hier übergangen wird.
            Try
                Dim ord As FtpWebRequest = WebRequest.Create(adr & "/Truppen")
                ord.Method = WebRequestMethods.Ftp.MakeDirectory
                ord.Credentials = anm
                ord.GetResponse.Close()
            Catch ex As WebException
            End Try
            Dim req As FtpWebRequest = WebRequest.Create(adr & "/Truppen/Einstellungen.txt")
            req.Method = WebRequestMethods.Ftp.UploadFile
            req.Credentials = anm
            req.ContentLength = daten.Length
            Dim st As Stream = req.GetRequestStream
            st.Write(daten, 0, daten.Length)
            st.Close()
            req.GetResponse.Close()
        Catch ex As Exception
            MsgBox("Der Server konnte nicht eingerichtet werden: " & ex.Message)
            Exit Sub
        End Try
        MsgBox("Server erfolgreich eingerichtet!")
        Me.Close()
    End Sub

End Class
