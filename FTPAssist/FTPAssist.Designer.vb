<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPAssist
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'Remarque : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PicFtp1 = New System.Windows.Forms.PictureBox()
        Me.PicFtp2 = New System.Windows.Forms.PictureBox()
        Me.PicFtp3 = New System.Windows.Forms.PictureBox()
        Me.PicFtp4 = New System.Windows.Forms.PictureBox()
        Me.CkFtp1 = New System.Windows.Forms.CheckBox()
        Me.CkFtp2 = New System.Windows.Forms.CheckBox()
        Me.CkFtp3 = New System.Windows.Forms.CheckBox()
        Me.CkFtp4 = New System.Windows.Forms.CheckBox()
        Me.BtUpload = New System.Windows.Forms.Button()
        Me.BtConfig1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtSaveXml = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.BoutonTest = New System.Windows.Forms.Button()
        Me.BtMinimise = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LInfo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'PicFtp1
        '
        Me.PicFtp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicFtp1.Location = New System.Drawing.Point(12, 12)
        Me.PicFtp1.Name = "PicFtp1"
        Me.PicFtp1.Size = New System.Drawing.Size(125, 100)
        Me.PicFtp1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'PicFtp2
        '
        Me.PicFtp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicFtp2.Location = New System.Drawing.Point(147, 12)
        Me.PicFtp2.Name = "PicFtp2"
        Me.PicFtp2.Size = New System.Drawing.Size(125, 100)
        Me.PicFtp2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'PicFtp3
        '
        Me.PicFtp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicFtp3.Location = New System.Drawing.Point(282, 12)
        Me.PicFtp3.Name = "PicFtp3"
        Me.PicFtp3.Size = New System.Drawing.Size(125, 100)
        Me.PicFtp3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'PicFtp4
        '
        Me.PicFtp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicFtp4.Location = New System.Drawing.Point(417, 12)
        Me.PicFtp4.Name = "PicFtp4"
        Me.PicFtp4.Size = New System.Drawing.Size(125, 100)
        Me.PicFtp4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'CkFtp1
        '
        Me.CkFtp1.Location = New System.Drawing.Point(12, 118)
        Me.CkFtp1.Name = "CkFtp1"
        Me.CkFtp1.Size = New System.Drawing.Size(125, 24)
        '
        'CkFtp2
        '
        Me.CkFtp2.Location = New System.Drawing.Point(147, 118)
        Me.CkFtp2.Name = "CkFtp2"
        Me.CkFtp2.Size = New System.Drawing.Size(125, 24)
        '
        'CkFtp3
        '
        Me.CkFtp3.Location = New System.Drawing.Point(282, 118)
        Me.CkFtp3.Name = "CkFtp3"
        Me.CkFtp3.Size = New System.Drawing.Size(125, 24)
        '
        'CkFtp4
        '
        Me.CkFtp4.Location = New System.Drawing.Point(417, 118)
        Me.CkFtp4.Name = "CkFtp4"
        Me.CkFtp4.Size = New System.Drawing.Size(125, 24)
        '
        'BtUpload
        '
        Me.BtUpload.Location = New System.Drawing.Point(12, 150)
        Me.BtUpload.Name = "BtUpload"
        Me.BtUpload.Size = New System.Drawing.Size(125, 27)
        Me.BtUpload.Text = "Envoyer"
        '
        'BtConfig1
        '
        Me.BtConfig1.Location = New System.Drawing.Point(147, 150)
        Me.BtConfig1.Name = "BtConfig1"
        Me.BtConfig1.Size = New System.Drawing.Size(125, 27)
        Me.BtConfig1.Text = "Serveurs..."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(282, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 27)
        Me.Button1.Text = "Personnalisation..."
        '
        'BtSaveXml
        '
        Me.BtSaveXml.Location = New System.Drawing.Point(417, 150)
        Me.BtSaveXml.Name = "BtSaveXml"
        Me.BtSaveXml.Size = New System.Drawing.Size(125, 27)
        Me.BtSaveXml.Text = "Enregistrer"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 185)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(125, 27)
        Me.CheckBox1.Text = "Envoi automatique"
        '
        'BoutonTest
        '
        Me.BoutonTest.Location = New System.Drawing.Point(147, 185)
        Me.BoutonTest.Name = "BoutonTest"
        Me.BoutonTest.Size = New System.Drawing.Size(125, 27)
        Me.BoutonTest.Text = "Réglages chargés"
        '
        'BtMinimise
        '
        Me.BtMinimise.Location = New System.Drawing.Point(282, 185)
        Me.BtMinimise.Name = "BtMinimise"
        Me.BtMinimise.Size = New System.Drawing.Size(125, 27)
        Me.BtMinimise.Text = "Réduire"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(417, 185)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 27)
        Me.Button2.Text = "Quitter"
        '
        'LInfo
        '
        Me.LInfo.Location = New System.Drawing.Point(12, 220)
        Me.LInfo.Name = "LInfo"
        Me.LInfo.Size = New System.Drawing.Size(530, 60)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'FTPAssist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 290)
        Me.Controls.Add(Me.LInfo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BtMinimise)
        Me.Controls.Add(Me.BoutonTest)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.BtSaveXml)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtConfig1)
        Me.Controls.Add(Me.BtUpload)
        Me.Controls.Add(Me.CkFtp4)
        Me.Controls.Add(Me.CkFtp3)
        Me.Controls.Add(Me.CkFtp2)
        Me.Controls.Add(Me.CkFtp1)
        Me.Controls.Add(Me.PicFtp4)
        Me.Controls.Add(Me.PicFtp3)
        Me.Controls.Add(Me.PicFtp2)
        Me.Controls.Add(Me.PicFtp1)
        Me.Name = "FTPAssist"
        Me.Text = "FTPAssist"
        Me.ResumeLayout(False)

    End Sub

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
    Friend WithEvents LInfo As Label
End Class
