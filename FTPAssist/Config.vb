''' <summary>
''' Edits one of four server slots in the shared arrays. The checked radio button picks the slot:
''' its handler copies that slot into the text boxes and decodes the password, and Button1 copies
''' the boxes back and encodes it, in memory only. Encoding adds 22 to each character code, so 'A'
''' (65) becomes 'W' (87), and decoding subtracts it.
''' </summary>
Public Class Config
    'encrypt passw
    Function CrypPassw(passw As String)
        Dim result As New Text.StringBuilder

        For i As Integer = 0 To passw.Length - 1
            Dim c As Char = passw(i)

            'Use an arbitrary delta number
            result.Append(Chr(Asc(c) + 22))
        Next

        Return result.ToString()
    End Function

    'decrypt passw
    Function UncryptPassw(passw As String)
        Dim result As New Text.StringBuilder

        ' Len gives 0 for Nothing, so a slot never read from the file decodes to an empty string
        ' instead of throwing.
        For i As Integer = 0 To Len(passw) - 1
            result.Append(Chr(Asc(passw(i)) - 22))
        Next

        Return result.ToString()
    End Function

    'server chosen with RaFtp1 to RaFtp4
    Private Function NumFtp() As Integer
        Return Array.IndexOf({RaFtp1.Checked, RaFtp2.Checked, RaFtp3.Checked, RaFtp4.Checked}, True) + 1
    End Function

    Private Sub Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RaFtp1.Checked = True
    End Sub

    Private Sub RaFtp_CheckedChanged(sender As Object, e As EventArgs) Handles RaFtp1.CheckedChanged, RaFtp2.CheckedChanged, RaFtp3.CheckedChanged, RaFtp4.CheckedChanged
        ' Switching buttons raises the event on both the button turned off and the one turned on,
        ' and only the latter loads fields.
        If Not sender.Checked Then Return
        Dim n As Integer = NumFtp()
        TxNom.Text = FtpNom(n)
        TxftpAdress.Text = FtpAdresse(n)
        TxftpUser.Text = FtpUser(n)
        TxftpPass.Text = UncryptPassw(FtpPass(n))
        TxFtpDossier.Text = FtpDossier(n)
        TxDossierLocal.Text = DossierLocal(n)
        CheckBox1.Checked = (FtpActif(n) = "True")
    End Sub

    Private Sub BtDossierLocal_Click(sender As Object, e As EventArgs) Handles BtDossierLocal.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxDossierLocal.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim n As Integer = NumFtp()
        FtpNom(n) = TxNom.Text
        FtpAdresse(n) = TxftpAdress.Text
        FtpUser(n) = TxftpUser.Text
        FtpPass(n) = CrypPassw(TxftpPass.Text)
        FtpDossier(n) = TxFtpDossier.Text
        DossierLocal(n) = TxDossierLocal.Text
        FtpActif(n) = CheckBox1.Checked.ToString()
        ' NbFtp only grows: saving slot 3 while it is 1 makes it 3, which AfficheReglages then
        ' shows.
        If n > NbFtp Then NbFtp = n
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

End Class
