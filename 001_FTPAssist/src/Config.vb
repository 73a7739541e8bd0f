Public Class Config
    Public Function CrypPassw(passw As String)
        Dim passwArray() As Byte
        Dim TheString As String = passw

        For num = 0 To TheString.Length() - 1

            ReDim Preserve passwArray(num)
            passwArray(num) = Asc(Mid(TheString, num + 1, 1)) + 10

        Next
        Return passwArray
    End Function
    Public Sub UncryptPassw(passw As String)

    End Sub
End Class
