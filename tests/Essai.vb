Imports System.Configuration
Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Writes, once, the test settings into the tests' copy of App.config (Tests.dll.config):
''' two servers on the FTP server that tests/run starts (FTP_DIR), the first ticked, and images.
''' </summary>
Module Essai
    Public ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "ftpassist-essai")
    Public ReadOnly DossierFtp As String = Environment.GetEnvironmentVariable("FTP_DIR")
    Private pret As Boolean

    Public Function ImageEssai(nom As String, taille As Integer) As String
        Dim chemin As String = Path.Combine(Dossier, nom)
        Using b As New Bitmap(taille, taille)
            b.Save(chemin)
        End Using
        Return chemin
    End Function

    Public Function FichierEssai(dossierLocal As String, nom As String, texte As String, age As Integer) As String
        Dim chemin As String = Path.Combine(Dossier, dossierLocal, nom)
        Directory.CreateDirectory(Path.GetDirectoryName(chemin))
        File.WriteAllText(chemin, texte)
        File.SetLastWriteTime(chemin, Date.Now.AddMinutes(-age))
        Return chemin
    End Function

    Public Function LireReglages() As KeyValueConfigurationCollection
        Return ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings
    End Function

    Public Sub Prepare()
        If pret Then Return
        pret = True
        If Directory.Exists(Dossier) Then Directory.Delete(Dossier, True)
        Directory.CreateDirectory(Dossier)
        FichierEssai("local1", "ancien.txt", "ancien", 10)
        FichierEssai("local1", "nouveau.txt", "le plus récent", 1)
        FichierEssai("local2", "deux.txt", "deux", 1)
        Dim reglages = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim valeurs As New Dictionary(Of String, String) From {
            {"AppTransparence", "20"}, {"AppFondImage", ImageEssai("fond.png", 4)}, {"AppFTP1", ImageEssai("un.png", 4)},
            {"AppDerniereImage", "derniere.png"}, {"AppNBFTP", "2"}}
        For n As Integer = 1 To 2
            valeurs("AppNomFTP" & n) = "Serveur " & n
            valeurs("AppActifFTP" & n) = (n = 1).ToString()
            valeurs("AppAdresseFTP" & n) = "127.0.0.1:2121"
            valeurs("AppLogFTP" & n) = "essai"
            valeurs("AppMpFTP" & n) = Config.CrypPassw("PW12")
            valeurs("AppDossierSource" & n) = Path.Combine(Dossier, "local" & n)
        Next
        For Each v In valeurs
            reglages.AppSettings.Settings(v.Key).Value = v.Value
        Next
        reglages.Save(ConfigurationSaveMode.Modified)
        ' Mono's ConfigurationManager keeps the file as it first read it in this AppDomain, before
        ' these values were written: a new configuration system reads it anew.
        Dim systeme = GetType(ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        systeme.SetValue(Nothing, Activator.CreateInstance(systeme.GetValue(Nothing).GetType(), True))
    End Sub

    ''' <summary>Shows the main window as the program starts it.</summary>
    Public Function Demarre() As FTPAssist
        Prepare()
        My.Forms.FTPAssist = Nothing
        My.Forms.FTPAssist.Show()
        Return My.Forms.FTPAssist
    End Function

    ''' <summary>Closes the dialog that the main window opens, after letting the test act on it.</summary>
    Public Sub AuDialogue(dialogue As Form, action As Action)
        AddHandler dialogue.Shown, Sub()
                                       action()
                                       dialogue.Close()
                                   End Sub
    End Sub
End Module
