''' <summary>
''' Plain data holder pairing one integer with one string, both read-write properties.
''' </summary>
Public Class PropReducida
    Public Property idTrabajo As Integer
    Public Property RazonSocial As String
End Class
