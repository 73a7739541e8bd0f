Partial Public Class FTPAssist
    Public Sub Initialise(picFtp As PictureBox)
        ' The box's server is its place among PicFtp1 to PicFtp4, and ImageLocale(1) to (4) hold their images.
        Dim n As Integer = Array.IndexOf({PicFtp1, PicFtp2, PicFtp3, PicFtp4}, picFtp) + 1
        If ImageLocale(n) <> "" Then picFtp.Image = Image.FromFile(ImageLocale(n))
    End Sub


End Class
