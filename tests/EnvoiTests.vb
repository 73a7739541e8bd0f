Imports System.IO
Imports Xunit

''' <summary>
''' Drives the main form as Demarre opens it, with the settings and local files Prepare wrote, then
''' checks what reaches the FTP folder and what EnvoiFtp reports in LInfo. The tests change the
''' shared module variables directly.
''' </summary>
Public Class EnvoiTests

    <Fact>
    Public Sub BtUpload_envoie_le_fichier_le_plus_recent_de_chaque_serveur_coche()
        Dim f As FTPAssist = Demarre()
        Directory.CreateDirectory(Path.Combine(DossierFtp, "recu"))
        FtpDossier(1) = "recu"
        f.CkFtp2.Checked = True
        ' Server 2 gets a wrong password, so the server refuses the login and the FTP reply code
        ' 530 shows in the caught message.
        FtpPass(2) = Config.CrypPassw("faux")
        NbFtp = 3
        FtpNom(3) = "Serveur 3"
        f.CkFtp3.Checked = True
        DossierLocal(3) = Directory.CreateDirectory(Path.Combine(Dossier, "vide")).FullName
        NbFtp = 4
        FtpNom(4) = "Serveur 4"
        f.CkFtp4.Checked = True
        ' This folder doesn't exist, so GetFiles throws and the Catch reports it after the server
        ' name.
        DossierLocal(4) = Path.Combine(Dossier, "absent")
        f.BtUpload.PerformClick()
        Assert.Equal("le plus récent", File.ReadAllText(Path.Combine(DossierFtp, "recu", "nouveau.txt")))
        Assert.False(File.Exists(Path.Combine(DossierFtp, "recu", "ancien.txt")))
        Assert.Equal(Path.Combine(Dossier, "local1", "nouveau.txt"), ImageLocale(7))
        Assert.Contains("nouveau.txt envoyé sur Serveur 1", f.LInfo.Text)
        Assert.Contains("Serveur 2 : ", f.LInfo.Text)
        Assert.Contains("530", f.LInfo.Text)
        Assert.Contains("Serveur 3 : aucun fichier", f.LInfo.Text)
        Assert.Contains("Serveur 4 : ", f.LInfo.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub L_envoi_automatique_envoie_au_tic_du_minuteur()
        Dim f As FTPAssist = Demarre()
        Dim arrivee As String = Path.Combine(DossierFtp, "nouveau.txt")
        File.Delete(arrivee)
        f.Timer1.Interval = 100
        f.CheckBox1.Checked = True
        Dim fin As Date = Date.Now.AddSeconds(10)
        ' DoEvents lets the timer's ticks run on this thread, and the loop gives up after ten
        ' seconds.
        Do Until File.Exists(arrivee) OrElse Date.Now > fin
            Application.DoEvents()
        Loop
        f.Close()
        Assert.True(File.Exists(arrivee))
    End Sub

    <Fact>
    Public Sub UncryptPassw_rend_ce_que_CrypPassw_a_recu()
        Dim crypte As String = Config.CrypPassw("Mot2Passe")
        Assert.NotEqual("Mot2Passe", crypte)
        Assert.Equal("Mot2Passe", Config.UncryptPassw(crypte))
    End Sub
End Class
