<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Config
    Inherits System.Windows.Forms.Form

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
End Class
