''' <summary>
''' Second window. This part declares no members, and its controls come from the designer file.
''' </summary>
Public Class Personalisation

End Class
