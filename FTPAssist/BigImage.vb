''' <summary>
''' Shows ImageZoom, set before the dialog opens, as the form's background.
''' </summary>
Public Class BigImage

    Private Sub BigImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackgroundImage = ImageZoom
    End Sub
End Class
