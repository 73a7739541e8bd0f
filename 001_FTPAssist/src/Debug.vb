Public Class Debug

End Class
