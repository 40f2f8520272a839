Public Class FicheroARRegistro
    ''' <summary>
    ''' Each attached file carries a description and its SHA-256 hash as text.
    ''' </summary>
    Public Property NombreFichero As String
    Public Property Descripcion As String
    Public Property SHA256 As String
End Class
