''' <summary>
''' Fills DebugInfo when the form loads with a count line, one line per server from 1 to NbFtp, then
''' the eight ImageLocale paths under fixed labels whose order matches slots 0 to 7.
''' </summary>
Public Class Debug

    'lists the settings now loaded, never the passwords
    Private Sub Debug_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DebugInfo.Text = "NbFtp : " & NbFtp & vbLf
        For n As Integer = 1 To NbFtp
            DebugInfo.AppendText("FTP " & n & " : " & FtpNom(n) & ", actif : " & FtpActif(n) & ", adresse : " & FtpAdresse(n) & ", utilisateur : " & FtpUser(n) & ", dossier distant : " & FtpDossier(n) & ", dossier local : " & DossierLocal(n) & vbLf)
        Next
        Dim noms() As String = {"Fond", "Image FTP 1", "Image FTP 2", "Image FTP 3", "Image FTP 4", "Logo", "Blason", "Dernière image"}
        For i As Integer = 0 To 7
            DebugInfo.AppendText(noms(i) & " : " & ImageLocale(i) & vbLf)
        Next
    End Sub
End Class
