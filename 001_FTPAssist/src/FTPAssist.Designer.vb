<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FTPAssist
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents BtUpload As Button
    Friend WithEvents CkFtp1 As CheckBox
    Friend WithEvents CkFtp2 As CheckBox
    Friend WithEvents CkFtp3 As CheckBox
    Friend WithEvents CkFtp4 As CheckBox
    Friend WithEvents BtConfig1 As Button
    Friend WithEvents PicFtp1 As PictureBox
    Friend WithEvents PicFtp3 As PictureBox
    Friend WithEvents PicFtp2 As PictureBox
    Friend WithEvents PicFtp4 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button2 As Button
    Friend WithEvents BtSaveXml As Button
    Friend WithEvents BtMinimise As Button
    Friend WithEvents BoutonTest As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
