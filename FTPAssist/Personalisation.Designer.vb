<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Personalisation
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
        Me.BtFond = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtLogo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtBlason = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RaFtp1 = New System.Windows.Forms.RadioButton()
        Me.RaFtp2 = New System.Windows.Forms.RadioButton()
        Me.RaFtp3 = New System.Windows.Forms.RadioButton()
        Me.RaFtp4 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'BtFond
        '
        Me.BtFond.Location = New System.Drawing.Point(12, 12)
        Me.BtFond.Name = "BtFond"
        Me.BtFond.Size = New System.Drawing.Size(130, 27)
        Me.BtFond.Text = "Fond d'écran..."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(150, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(258, 20)
        Me.Label6.Text = "Fond de la fenêtre principale"
        '
        'BtLogo
        '
        Me.BtLogo.Location = New System.Drawing.Point(12, 45)
        Me.BtLogo.Name = "BtLogo"
        Me.BtLogo.Size = New System.Drawing.Size(130, 27)
        Me.BtLogo.Text = "Logo..."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(150, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 20)
        Me.Label1.Text = "Logo"
        '
        'BtBlason
        '
        Me.BtBlason.Location = New System.Drawing.Point(12, 78)
        Me.BtBlason.Name = "BtBlason"
        Me.BtBlason.Size = New System.Drawing.Size(130, 27)
        Me.BtBlason.Text = "Blason..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(150, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 20)
        Me.Label2.Text = "Blason"
        '
        'RaFtp1
        '
        Me.RaFtp1.Checked = True
        Me.RaFtp1.Location = New System.Drawing.Point(12, 115)
        Me.RaFtp1.Name = "RaFtp1"
        Me.RaFtp1.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp1.Text = "FTP 1"
        '
        'RaFtp2
        '
        Me.RaFtp2.Location = New System.Drawing.Point(90, 115)
        Me.RaFtp2.Name = "RaFtp2"
        Me.RaFtp2.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp2.Text = "FTP 2"
        '
        'RaFtp3
        '
        Me.RaFtp3.Location = New System.Drawing.Point(168, 115)
        Me.RaFtp3.Name = "RaFtp3"
        Me.RaFtp3.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp3.Text = "FTP 3"
        '
        'RaFtp4
        '
        Me.RaFtp4.Location = New System.Drawing.Point(246, 115)
        Me.RaFtp4.Name = "RaFtp4"
        Me.RaFtp4.Size = New System.Drawing.Size(70, 24)
        Me.RaFtp4.Text = "FTP 4"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 27)
        Me.Button1.Text = "Image du serveur..."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(150, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(258, 20)
        Me.Label3.Text = "Image du serveur choisi ci-dessus"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
        '
        'Personalisation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 190)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RaFtp4)
        Me.Controls.Add(Me.RaFtp3)
        Me.Controls.Add(Me.RaFtp2)
        Me.Controls.Add(Me.RaFtp1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtBlason)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtLogo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtFond)
        Me.Name = "Personalisation"
        Me.Text = "Personnalisation"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RaFtp4 As RadioButton
    Friend WithEvents RaFtp3 As RadioButton
    Friend WithEvents RaFtp2 As RadioButton
    Friend WithEvents RaFtp1 As RadioButton
    Friend WithEvents BtFond As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents BtLogo As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents BtBlason As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label3 As Label
    Friend WithEvents Button1 As Button
End Class
