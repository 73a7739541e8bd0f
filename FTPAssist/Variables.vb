''' <summary>
''' Shared state for all forms: per-server arrays indexed 1 to 4, image paths, the opacity
''' percentage, the zoomed image and the automatic-sending flag.
''' </summary>
Module Variables

    Public NbFtp As Integer

    Public FtpNom() As String
    Public FtpActif() As String
    Public FtpAdresse() As String
    Public FtpUser() As String
    Public FtpPass() As String
    Public FtpDossier() As String

    Public DossierLocal() As String
    Public ImageLocale() As String
    Public LastImage() As String

    Public Transparence As Integer

    Public ImageZoom As System.Drawing.Image

    Public DemarrageFtp As Boolean

End Module
