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
