<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug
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
        Me.DebugInfo = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'DebugInfo
        '
        Me.DebugInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DebugInfo.Name = "DebugInfo"
        Me.DebugInfo.ReadOnly = True
        '
        'Debug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 350)
        Me.Controls.Add(Me.DebugInfo)
        Me.Name = "Debug"
        Me.Text = "Réglages chargés"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DebugInfo As RichTextBox
End Class
