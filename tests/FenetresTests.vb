Imports Xunit

''' <summary>
''' Opens each dialog the main window shows, acts on it through AuDialogue while it is on screen,
''' and checks the shared variables and the main window after it closes.
''' </summary>
Public Class FenetresTests

    <Fact>
    Public Sub Config_range_un_deuxieme_serveur_et_la_fenetre_principale_le_montre()
        Dim f As FTPAssist = Demarre()
        ' With NbFtp at 1, saving slot 2 must raise it to 2, and that is what makes CkFtp2 visible
        ' afterwards.
        NbFtp = 1
        Dim c As Config = My.Forms.Config
        Dim premier As String() = Nothing
        AuDialogue(c, Sub()
                          c.RaFtp2.Checked = True
                          c.TxNom.Text = "Nouveau"
                          c.TxftpAdress.Text = "127.0.0.1:2121"
                          c.TxftpPass.Text = "Secret9"
                          c.TxDossierLocal.Text = "/tmp"
                          c.CheckBox1.Checked = True
                          c.Button1.PerformClick()
                          ' Going back to RaFtp1 reloads slot 1 from the arrays, so the captured
                          ' password is the decoded PW12 from Prepare.
                          c.RaFtp1.Checked = True
                          premier = {c.TxNom.Text, c.TxftpPass.Text, c.CheckBox1.Checked.ToString()}
                      End Sub)
        f.BtConfig1.PerformClick()
        Assert.Equal({"Serveur 1", "PW12", "True"}, premier)
        Assert.Equal(2, NbFtp)
        Assert.Equal({"Nouveau", "127.0.0.1:2121", "/tmp", "True"}, {FtpNom(2), FtpAdresse(2), DossierLocal(2), FtpActif(2)})
        ' The stored value is the shifted form, which only UncryptPassw turns back.
        Assert.NotEqual("Secret9", FtpPass(2))
        Assert.Equal("Secret9", c.UncryptPassw(FtpPass(2)))
        Assert.True(f.CkFtp2.Visible)
        Assert.Equal("Nouveau", f.CkFtp2.Text)
        Assert.True(f.CkFtp2.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub Les_images_gardees_par_Personalisation_sont_montrees_a_sa_fermeture()
        Dim f As FTPAssist = Demarre()
        AuDialogue(My.Forms.Personalisation, Sub()
                                                 ImageLocale(0) = ImageEssai("fond2.png", 8)
                                                 ImageLocale(2) = ImageEssai("deux.png", 8)
                                             End Sub)
        ' After Personalisation closes, the click handler calls AfficheReglages, which loads the
        ' 8-pixel files newly placed in ImageLocale.
        f.Button1.PerformClick()
        Assert.Equal(8, f.BackgroundImage.Width)
        Assert.Equal(8, f.PicFtp2.Image.Width)
        f.Close()
    End Sub

    <Fact>
    Public Sub Debug_liste_les_serveurs_sans_mot_de_passe()
        Dim f As FTPAssist = Demarre()
        Dim liste As String = Nothing
        AuDialogue(My.Forms.Debug, Sub() liste = My.Forms.Debug.DebugInfo.Text)
        f.BoutonTest.PerformClick()
        Assert.Contains("Serveur 2", liste)
        Assert.Contains("127.0.0.1:2121", liste)
        ' Neither the plain password nor its stored shifted form may appear.
        Assert.DoesNotContain("PW12", liste)
        Assert.DoesNotContain(FtpPass(1), liste)
        f.Close()
    End Sub

    <Fact>
    Public Sub Un_clic_sur_une_image_la_montre_en_grand()
        Dim f As FTPAssist = Demarre()
        Dim montree As Image = Nothing
        AuDialogue(My.Forms.BigImage, Sub() montree = My.Forms.BigImage.BackgroundImage)
        ' A PictureBox has no PerformClick, so the protected OnClick is invoked by reflection to
        ' raise Click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PicFtp1, {EventArgs.Empty})
        Assert.Same(f.PicFtp1.Image, montree)
        f.Close()
    End Sub
End Class
