Public Class Config
    'encrypt passw
    Function CrypPassw(passw As String)
        Dim result As New Text.StringBuilder

        For i As Integer = 0 To passw.Length - 1
            Dim c As Char = passw(i)

            'Use an arbitrary delta number
            result.Append(Chr(Asc(c) + 22))
        Next

        Return result
    End Function

    'decrypt passw
    Sub UncryptPassw(passw As String)

    End Sub
End Class
