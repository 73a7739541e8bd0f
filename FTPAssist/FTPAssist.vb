' Main window that keeps settings for up to four FTP servers and sends each ticked server the
' newest file from that server's local folder. Initialise copies appSettings into the shared
' arrays of Variables, AfficheReglages shows them on the checkboxes and background, and SaveXml
' writes them back. Load runs Initialise before AfficheReglages, because AfficheReglages reads
' those arrays. EnvoiFtp is started by the upload button, or by the timer when automatic sending
' is on, and passes each chosen file to FtpUpload. Ticking a checkbox changes FtpActif in memory
' only, until SaveXml runs.
Imports System.Net
Imports System.IO
Imports System.Configuration

Public Class FTPAssist

    Public Sub FtpUpload(serveur As String, login As String, passw As String, Fichier As String, fichierSource As String)

        ' Define Directory and path to FTP
        Dim chemin As String = "ftp://" & serveur & "/"

        ' Create FTP request
        Dim request As FtpWebRequest = FtpWebRequest.Create(chemin & Fichier)

        ' Set method as upload
        request.Method = WebRequestMethods.Ftp.UploadFile

        ' Get credentials
        request.Credentials = New NetworkCredential(login, passw)

        ' Read the files
        Dim fileContents() As Byte = File.ReadAllBytes(fichierSource)
        ' Telling the request the exact byte count before opening the stream lets the server know
        ' the upload size.
        request.ContentLength = fileContents.Length

        ' Write the files
        Using rs As Stream = request.GetRequestStream()

            ' The bytes are sent when the request stream is written and closed, but the transfer
            ' is only confirmed by GetResponse below, which throws if the server rejects it.
            rs.Write(fileContents, 0, fileContents.Length)
        End Using

        ' Upload the file
        Using response As FtpWebResponse = request.GetResponse()
        End Using

    End Sub

    ''' <summary>
    ''' Every key written here must already exist in appSettings: a missing key makes Settings(key)
    ''' return Nothing, and setting .Value then throws. Only changed settings are saved.
    ''' </summary>
    Public Sub SaveXml()
        Dim config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim appSettings As AppSettingsSection = CType(config.GetSection("appSettings"), AppSettingsSection)

        'Personnalisation
        appSettings.Settings("AppTransparence").Value = Transparence

        ' ImageLocale slots: 0 is the background, 1 to 4 are per-server images, 5 is the logo, 6
        ' is the crest and 7 is the last uploaded file.
        appSettings.Settings("AppFondImage").Value = ImageLocale(0)
        ' Server images beyond NbFtp are not written, so their stored keys keep their old values.
        If NbFtp >= 1 Then appSettings.Settings("AppFTP1").Value = ImageLocale(1)
        If NbFtp >= 2 Then appSettings.Settings("AppFTP2").Value = ImageLocale(2)
        If NbFtp >= 3 Then appSettings.Settings("AppFTP3").Value = ImageLocale(3)
        If NbFtp >= 4 Then appSettings.Settings("AppFTP4").Value = ImageLocale(4)

        appSettings.Settings("AppLogo").Value = ImageLocale(5)
        appSettings.Settings("AppBlason").Value = ImageLocale(6)

        ' Slot 7 is updated by EnvoiFtp after each successful upload, so saving here keeps the
        ' most recently sent file.
        appSettings.Settings("AppDerniereImage").Value = ImageLocale(7)

        'Configuration
        appSettings.Settings("AppNBFTP").Value = NbFtp

        ' Server 1 is always written whatever NbFtp is. Servers 2 to 4 are written only up to
        ' NbFtp; for example, NbFtp = 2 writes servers 1 and 2.
        appSettings.Settings("AppNomFTP1").Value = FtpNom(1)
        appSettings.Settings("AppActifFTP1").Value = FtpActif(1)
        appSettings.Settings("AppAdresseFTP1").Value = FtpAdresse(1)
        appSettings.Settings("AppLogFTP1").Value = FtpUser(1)
        appSettings.Settings("AppMpFTP1").Value = FtpPass(1)
        appSettings.Settings("AppDossierFTP1").Value = FtpDossier(1)
        appSettings.Settings("AppDossierSource1").Value = DossierLocal(1)

        If NbFtp >= 2 Then
            appSettings.Settings("AppNomFTP2").Value = FtpNom(2)
            appSettings.Settings("AppActifFTP2").Value = FtpActif(2)
            appSettings.Settings("AppAdresseFTP2").Value = FtpAdresse(2)
            appSettings.Settings("AppLogFTP2").Value = FtpUser(2)
            appSettings.Settings("AppMpFTP2").Value = FtpPass(2)
            appSettings.Settings("AppDossierFTP2").Value = FtpDossier(2)
            appSettings.Settings("AppDossierSource2").Value = DossierLocal(2)
        End If

        If NbFtp >= 3 Then
            appSettings.Settings("AppNomFTP3").Value = FtpNom(3)
            appSettings.Settings("AppActifFTP3").Value = FtpActif(3)
            appSettings.Settings("AppAdresseFTP3").Value = FtpAdresse(3)
            appSettings.Settings("AppLogFTP3").Value = FtpUser(3)
            appSettings.Settings("AppMpFTP3").Value = FtpPass(3)
            appSettings.Settings("AppDossierFTP3").Value = FtpDossier(3)
            appSettings.Settings("AppDossierSource3").Value = DossierLocal(3)
        End If

        If NbFtp >= 4 Then
            appSettings.Settings("AppNomFTP4").Value = FtpNom(4)
            appSettings.Settings("AppActifFTP4").Value = FtpActif(4)
            appSettings.Settings("AppAdresseFTP4").Value = FtpAdresse(4)
            appSettings.Settings("AppLogFTP4").Value = FtpUser(4)
            appSettings.Settings("AppMpFTP4").Value = FtpPass(4)
            appSettings.Settings("AppDossierFTP4").Value = FtpDossier(4)
            appSettings.Settings("AppDossierSource4").Value = DossierLocal(4)
        End If

        ' Modified mode writes only the settings that changed into the executable's config file.
        config.Save(ConfigurationSaveMode.Modified)

    End Sub

    ''' <summary>
    ''' Reads the keys listed in SaveXml. AppSettingsReader throws when a key is missing, so the
    ''' config file must contain every key read here.
    ''' </summary>
    Public Sub Initialise()
        'Récupération des infos dans le xml
        Dim reader As AppSettingsReader = New AppSettingsReader()

        ' The stored text is converted with CInt, so a non-numeric value throws here.
        Transparence = CInt(reader.GetValue("AppTransparence", GetType(String)))

        ' Sized 0 to 8 so that slots 0 to 7 described in SaveXml fit.
        ReDim ImageLocale(8)
        ImageLocale(0) = CStr(reader.GetValue("AppFondImage", GetType(String)))
        ImageLocale(1) = CStr(reader.GetValue("AppFTP1", GetType(String)))
        ImageLocale(2) = CStr(reader.GetValue("AppFTP2", GetType(String)))
        ImageLocale(3) = CStr(reader.GetValue("AppFTP3", GetType(String)))
        ImageLocale(4) = CStr(reader.GetValue("AppFTP4", GetType(String)))
        ImageLocale(5) = CStr(reader.GetValue("AppLogo", GetType(String)))
        ImageLocale(6) = CStr(reader.GetValue("AppBlason", GetType(String)))

        ReDim LastImage(12)
        ' Slot 7 is the last uploaded file, which is later overwritten by EnvoiFtp.
        ImageLocale(7) = CStr(reader.GetValue("AppDerniereImage", GetType(String)))

        'Configuration
        NbFtp = CInt(reader.GetValue("AppNBFTP", GetType(String)))

        ' Each server array runs 0 to 4, and servers use indices 1 to 4; index 0 stays unused.
        ReDim FtpNom(4)
        ReDim FtpActif(4)
        ReDim FtpAdresse(4)
        ReDim FtpUser(4)
        ReDim FtpPass(4)
        ReDim FtpDossier(4)
        ReDim DossierLocal(4)
        ' Server 1 is always loaded, matching SaveXml.
        FtpNom(1) = CStr(reader.GetValue("AppNomFTP1", GetType(String)))
        FtpActif(1) = CStr(reader.GetValue("AppActifFTP1", GetType(String)))
        FtpAdresse(1) = CStr(reader.GetValue("AppAdresseFTP1", GetType(String)))
        FtpUser(1) = CStr(reader.GetValue("AppLogFTP1", GetType(String)))
        FtpPass(1) = CStr(reader.GetValue("AppMpFTP1", GetType(String)))
        FtpDossier(1) = CStr(reader.GetValue("AppDossierFTP1", GetType(String)))
        DossierLocal(1) = CStr(reader.GetValue("AppDossierSource1", GetType(String)))

        ' Servers above NbFtp stay Nothing. AfficheReglages hides their checkboxes, and EnvoiFtp
        ' only loops up to NbFtp.
        If NbFtp >= 2 Then
            FtpNom(2) = CStr(reader.GetValue("AppNomFTP2", GetType(String)))
            FtpActif(2) = CStr(reader.GetValue("AppActifFTP2", GetType(String)))
            FtpAdresse(2) = CStr(reader.GetValue("AppAdresseFTP2", GetType(String)))
            FtpUser(2) = CStr(reader.GetValue("AppLogFTP2", GetType(String)))
            FtpPass(2) = CStr(reader.GetValue("AppMpFTP2", GetType(String)))
            FtpDossier(2) = CStr(reader.GetValue("AppDossierFTP2", GetType(String)))
            DossierLocal(2) = CStr(reader.GetValue("AppDossierSource2", GetType(String)))
        End If

        If NbFtp >= 3 Then
            FtpNom(3) = CStr(reader.GetValue("AppNomFTP3", GetType(String)))
            FtpActif(3) = CStr(reader.GetValue("AppActifFTP3", GetType(String)))
            FtpAdresse(3) = CStr(reader.GetValue("AppAdresseFTP3", GetType(String)))
            FtpUser(3) = CStr(reader.GetValue("AppLogFTP3", GetType(String)))
            FtpPass(3) = CStr(reader.GetValue("AppMpFTP3", GetType(String)))
            FtpDossier(3) = CStr(reader.GetValue("AppDossierFTP3", GetType(String)))
            DossierLocal(3) = CStr(reader.GetValue("AppDossierSource3", GetType(String)))
        End If

        If NbFtp >= 4 Then
            FtpNom(4) = CStr(reader.GetValue("AppNomFTP4", GetType(String)))
            FtpActif(4) = CStr(reader.GetValue("AppActifFTP4", GetType(String)))
            FtpAdresse(4) = CStr(reader.GetValue("AppAdresseFTP4", GetType(String)))
            FtpUser(4) = CStr(reader.GetValue("AppLogFTP4", GetType(String)))
            FtpPass(4) = CStr(reader.GetValue("AppMpFTP4", GetType(String)))
            FtpDossier(4) = CStr(reader.GetValue("AppDossierFTP4", GetType(String)))
            DossierLocal(4) = CStr(reader.GetValue("AppDossierSource4", GetType(String)))
        End If

    End Sub

    Private Sub FTPAssist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Initialise()
        ' Transparence is a percentage: 25 gives an Opacity of 1 - 25 / 100 = 0.75. The / operator
        ' divides as a floating-point number, so the fraction is kept.
        Opacity = 1 - Transparence / 100
        AfficheReglages()
    End Sub

    ''' <summary>
    ''' Position in this array is the server number minus one; the checkbox handler and EnvoiFtp
    ''' both rely on this order.
    ''' </summary>
    Private Function CasesFtp() As CheckBox()
        Return {CkFtp1, CkFtp2, CkFtp3, CkFtp4}
    End Function

    ''' <summary>
    ''' Shows the servers (names, ticks, up to NbFtp), the background and the server images.
    ''' </summary>
    Public Sub AfficheReglages()
        Dim cases() As CheckBox = CasesFtp()
        ' Setting Checked here raises CkFtp_CheckedChanged, which writes the same "True" or
        ' "False" back into FtpActif.
        For n As Integer = 1 To 4
            cases(n - 1).Text = FtpNom(n)
            cases(n - 1).Checked = (FtpActif(n) = "True")
            ' Checkboxes for servers above NbFtp are hidden, so only configured servers can be
            ' ticked.
            cases(n - 1).Visible = n <= NbFtp
        Next
        ' An empty path leaves the current background; a path to a missing file makes
        ' Image.FromFile throw.
        If ImageLocale(0) <> "" Then BackgroundImage = Image.FromFile(ImageLocale(0))
        Initialise(PicFtp1)
        Initialise(PicFtp2)
        Initialise(PicFtp3)
        Initialise(PicFtp4)
    End Sub

    Private Sub CkFtp_CheckedChanged(sender As Object, e As EventArgs) Handles CkFtp1.CheckedChanged, CkFtp2.CheckedChanged, CkFtp3.CheckedChanged, CkFtp4.CheckedChanged
        ' The index of the sender in CasesFtp plus one gives the server number, for example CkFtp3
        ' gives 3. It stores "True" or "False", which is the text AfficheReglages compares
        ' against.
        FtpActif(Array.IndexOf(CasesFtp(), sender) + 1) = sender.Checked.ToString()
    End Sub

    ''' <summary>
    ''' Sends the newest file of each ticked server's local folder to that server.
    ''' </summary>
    Public Sub EnvoiFtp()
        ' The label is cleared on each run, so it shows only the results of this run, one line per
        ' server.
        LInfo.Text = ""
        For n As Integer = 1 To NbFtp
            ' The checkbox state, not the stored FtpActif text, decides whether a server is sent
            ' to.
            If Not CasesFtp(n - 1).Checked Then Continue For
            Dim recent As FileInfo = Nothing
            Try
                ' Keeps the file with the latest LastWriteTime. Because the comparison is strict,
                ' when two files have the same time the first one listed is kept.
                For Each f As FileInfo In New DirectoryInfo(DossierLocal(n)).GetFiles()
                    If recent Is Nothing OrElse f.LastWriteTime > recent.LastWriteTime Then recent = f
                Next
                ' An empty folder skips that server with a message. A missing folder throws
                ' instead and is reported by the Catch.
                If recent Is Nothing Then
                    LInfo.Text &= FtpNom(n) & " : aucun fichier dans " & DossierLocal(n) & vbCrLf
                    Continue For
                End If
                ' The remote name is the server folder plus "/" plus the file name, or the bare
                ' file name when FtpDossier is empty; for example "photos" and "a.jpg" give
                ' "photos/a.jpg". The stored password goes through Config.UncryptPassw before use.
                FtpUpload(FtpAdresse(n), FtpUser(n), Config.UncryptPassw(FtpPass(n)), If(FtpDossier(n) = "", "", FtpDossier(n) & "/") & recent.Name, recent.FullName)
                ' This is set only after FtpUpload returns without an exception.
                ImageLocale(7) = recent.FullName
                LInfo.Text &= recent.Name & " envoyé sur " & FtpNom(n) & vbCrLf
            Catch ex As Exception
                ' An error on one server is only reported on the label, and the loop moves on to
                ' the next server.
                LInfo.Text &= FtpNom(n) & " : " & ex.Message & vbCrLf
            End Try
        Next
    End Sub

    Private Sub BtUpload_Click(sender As Object, e As EventArgs) Handles BtUpload.Click
        EnvoiFtp()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' This flag decides whether each Timer1 tick sends files.
        DemarrageFtp = CheckBox1.Checked
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick calls EnvoiFtp again while the flag is on, so a folder with no newer file
        ' sends the same file again.
        If DemarrageFtp Then EnvoiFtp()
    End Sub

    Private Sub BtConfig1_Click(sender As Object, e As EventArgs) Handles BtConfig1.Click
        ' The dialog runs modally. The display is refreshed afterwards because the dialog can
        ' change the shared settings.
        Config.ShowDialog()
        AfficheReglages()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Personalisation.ShowDialog()
        AfficheReglages()
    End Sub

    Private Sub BoutonTest_Click(sender As Object, e As EventArgs) Handles BoutonTest.Click
        Debug.ShowDialog()
    End Sub

    Private Sub PicFtp_Click(sender As Object, e As EventArgs) Handles PicFtp1.Click, PicFtp2.Click, PicFtp3.Click, PicFtp4.Click
        ' Sender is late-bound to read its Image property. An empty picture opens nothing.
        If sender.Image Is Nothing Then Return
        ' The clicked image is put in the shared ImageZoom before BigImage opens.
        ImageZoom = sender.Image
        BigImage.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes to the config file only when this button is clicked; nothing else in this class calls
    ''' SaveXml.
    ''' </summary>
    Private Sub BtSaveXml_Click(sender As Object, e As EventArgs) Handles BtSaveXml.Click
        SaveXml()
    End Sub

    Private Sub BtMinimise_Click(sender As Object, e As EventArgs) Handles BtMinimise.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

End Class
