Imports Xunit

''' <summary>
''' Checks start-up: which form the application creates, what Initialise reads from the file Prepare
''' wrote, what the main window shows, and what BtSaveXml writes back.
''' </summary>
Public Class ReglagesTests

    <Fact>
    Public Sub Le_programme_demarre_sur_la_fenetre_principale()
        Dim drapeaux = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' OnCreateMainForm and MainForm are not public, so both are reached by reflection.
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", drapeaux).Invoke(My.Application, Nothing)
        Assert.IsType(Of FTPAssist)(GetType(My.MyApplication).GetProperty("MainForm", drapeaux).GetValue(My.Application))
    End Sub

    <Fact>
    Public Sub Initialise_charge_les_reglages_du_fichier()
        Prepare()
        My.Forms.FTPAssist.Initialise()
        Assert.Equal(2, NbFtp)
        Assert.Equal(20, Transparence)
        ' AppNBFTP is 2, so only slots 1 and 2 are read, slot 0 is never filled, and slots 3 and 4
        ' stay Nothing.
        Assert.Equal({Nothing, "Serveur 1", "Serveur 2", Nothing, Nothing}, FtpNom)
        Assert.Equal("False", FtpActif(2))
        Assert.Equal("PW12", Config.UncryptPassw(FtpPass(2)))
        Assert.EndsWith("un.png", ImageLocale(1))
        Assert.Equal("derniere.png", ImageLocale(7))
    End Sub

    <Fact>
    Public Sub Le_demarrage_montre_les_serveurs_et_les_images()
        Dim f As FTPAssist = Demarre()
        Assert.Equal({"Serveur 1", "Serveur 2"}, {f.CkFtp1.Text, f.CkFtp2.Text})
        Assert.Equal({True, False}, {f.CkFtp1.Checked, f.CkFtp2.Checked})
        Assert.Equal({True, True, False, False}, {f.CkFtp1.Visible, f.CkFtp2.Visible, f.CkFtp3.Visible, f.CkFtp4.Visible})
        ' Transparence 20 gives Opacity 1 - 20 / 100 = 0.8, compared to two decimal places.
        Assert.Equal(0.8, f.Opacity, 2)
        Assert.NotNull(f.BackgroundImage)
        Assert.NotNull(f.PicFtp1.Image)
        Assert.Null(f.PicFtp2.Image)
        f.Close()
    End Sub

    <Fact>
    Public Sub BtSaveXml_ecrit_les_coches_changees_et_la_derniere_image()
        Dim f As FTPAssist = Demarre()
        ' Each tick change runs CkFtp_CheckedChanged, which writes False or True into FtpActif
        ' before SaveXml copies it to the file.
        f.CkFtp1.Checked = False
        f.CkFtp2.Checked = True
        ImageLocale(7) = "envoyee.png"
        f.BtSaveXml.PerformClick()
        Dim reglages = LireReglages()
        Assert.Equal("False", reglages("AppActifFTP1").Value)
        Assert.Equal("True", reglages("AppActifFTP2").Value)
        Assert.Equal("envoyee.png", reglages("AppDerniereImage").Value)
        Assert.Equal("Serveur 2", reglages("AppNomFTP2").Value)
        f.Close()
    End Sub
End Class
