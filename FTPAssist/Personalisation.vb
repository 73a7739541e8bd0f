''' <summary>
''' Second window. Its controls come from the designer file.
''' </summary>
Public Class Personalisation

    'keeps the image file chosen in ImageLocale(n), and shows its path on the label beside the button
    Private Sub ChoisirImage(n As Integer, etiquette As Label)
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ImageLocale(n) = OpenFileDialog1.FileName
            etiquette.Text = ImageLocale(n)
        End If
    End Sub

    Private Sub BtFond_Click(sender As Object, e As EventArgs) Handles BtFond.Click
        ChoisirImage(0, Label6)
    End Sub

    Private Sub BtLogo_Click(sender As Object, e As EventArgs) Handles BtLogo.Click
        ChoisirImage(5, Label1)
    End Sub

    Private Sub BtBlason_Click(sender As Object, e As EventArgs) Handles BtBlason.Click
        ChoisirImage(6, Label2)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ChoisirImage(Array.IndexOf({RaFtp1.Checked, RaFtp2.Checked, RaFtp3.Checked, RaFtp4.Checked}, True) + 1, Label3)
    End Sub

End Class
