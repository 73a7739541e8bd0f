Public Class FTPAssist
    Public Sub FtpUpload(serveur As String, login As String, passw As String, Fichier As String, fichierSource As String)

    End Sub
    Public Sub SaveXml()

    End Sub
    Public Sub Initialise()

    End Sub
    Public Sub Initialise(picFtp1 As PictureBox)

    End Sub


End Class
