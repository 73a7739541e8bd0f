<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RaFtp1 = New System.Windows.Forms.RadioButton()
        Me.RaFtp2 = New System.Windows.Forms.RadioButton()
        Me.RaFtp3 = New System.Windows.Forms.RadioButton()
        Me.RaFtp4 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxNom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxftpAdress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxftpUser = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxftpPass = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxFtpDossier = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxDossierLocal = New System.Windows.Forms.TextBox()
        Me.BtDossierLocal = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.RaFtp1)
        Me.Panel1.Controls.Add(Me.RaFtp2)
        Me.Panel1.Controls.Add(Me.RaFtp3)
        Me.Panel1.Controls.Add(Me.RaFtp4)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(396, 50)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(390, 17)
        Me.Label7.Text = "Serveur à modifier :"
        '
        'RaFtp1
        '
        Me.RaFtp1.Location = New System.Drawing.Point(3, 22)
        Me.RaFtp1.Name = "RaFtp1"
        Me.RaFtp1.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp1.Text = "FTP 1"
        '
        'RaFtp2
        '
        Me.RaFtp2.Location = New System.Drawing.Point(80, 22)
        Me.RaFtp2.Name = "RaFtp2"
        Me.RaFtp2.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp2.Text = "FTP 2"
        '
        'RaFtp3
        '
        Me.RaFtp3.Location = New System.Drawing.Point(157, 22)
        Me.RaFtp3.Name = "RaFtp3"
        Me.RaFtp3.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp3.Text = "FTP 3"
        '
        'RaFtp4
        '
        Me.RaFtp4.Location = New System.Drawing.Point(234, 22)
        Me.RaFtp4.Name = "RaFtp4"
        Me.RaFtp4.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp4.Text = "FTP 4"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.Text = "Nom :"
        '
        'TxNom
        '
        Me.TxNom.Location = New System.Drawing.Point(130, 72)
        Me.TxNom.Name = "TxNom"
        Me.TxNom.Size = New System.Drawing.Size(278, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.Text = "Adresse :"
        '
        'TxftpAdress
        '
        Me.TxftpAdress.Location = New System.Drawing.Point(130, 100)
        Me.TxftpAdress.Name = "TxftpAdress"
        Me.TxftpAdress.Size = New System.Drawing.Size(278, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.Text = "Utilisateur :"
        '
        'TxftpUser
        '
        Me.TxftpUser.Location = New System.Drawing.Point(130, 128)
        Me.TxftpUser.Name = "TxftpUser"
        Me.TxftpUser.Size = New System.Drawing.Size(278, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 20)
        Me.Label4.Text = "Mot de passe :"
        '
        'TxftpPass
        '
        Me.TxftpPass.Location = New System.Drawing.Point(130, 156)
        Me.TxftpPass.Name = "TxftpPass"
        Me.TxftpPass.PasswordChar = "*"c
        Me.TxftpPass.Size = New System.Drawing.Size(278, 20)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.Text = "Dossier distant :"
        '
        'TxFtpDossier
        '
        Me.TxFtpDossier.Location = New System.Drawing.Point(130, 184)
        Me.TxFtpDossier.Name = "TxFtpDossier"
        Me.TxFtpDossier.Size = New System.Drawing.Size(278, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 215)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.Text = "Dossier local :"
        '
        'TxDossierLocal
        '
        Me.TxDossierLocal.Location = New System.Drawing.Point(130, 212)
        Me.TxDossierLocal.Name = "TxDossierLocal"
        Me.TxDossierLocal.Size = New System.Drawing.Size(238, 20)
        '
        'BtDossierLocal
        '
        Me.BtDossierLocal.Location = New System.Drawing.Point(374, 211)
        Me.BtDossierLocal.Name = "BtDossierLocal"
        Me.BtDossierLocal.Size = New System.Drawing.Size(34, 23)
        Me.BtDossierLocal.Text = "..."
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(130, 240)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Actif"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(130, 270)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 27)
        Me.Button1.Text = "Enregistrer le serveur"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(290, 270)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 27)
        Me.Button2.Text = "Fermer"
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 310)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.BtDossierLocal)
        Me.Controls.Add(Me.TxDossierLocal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxFtpDossier)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxftpPass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxftpUser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxftpAdress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxNom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Config"
        Me.Text = "Serveurs FTP"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RaFtp1 As RadioButton
    Friend WithEvents RaFtp2 As RadioButton
    Friend WithEvents RaFtp3 As RadioButton
    Friend WithEvents RaFtp4 As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents TxNom As TextBox
    Friend WithEvents TxftpAdress As TextBox
    Friend WithEvents TxftpUser As TextBox
    Friend WithEvents TxftpPass As TextBox
    Friend WithEvents TxFtpDossier As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TxDossierLocal As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents BtDossierLocal As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents CheckBox1 As CheckBox
End Class
