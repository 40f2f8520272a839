''' <summary>
''' Holds one recipient name for the registry template's recipient list.
''' </summary>
Public Class DestinatarioARRegistro
    Public Property Destinatario As String
End Class
