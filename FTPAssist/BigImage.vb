Public Class BigImage

    Private Sub BigImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackgroundImage = nomimagezoom
    End Sub
End Class
