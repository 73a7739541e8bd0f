Public Class BigImage

End Class
