''' <summary>
''' Serializable data holder of String auto-properties with an empty constructor, so every value,
''' including FechaSolicitud, starts as Nothing and is never parsed or validated.
''' </summary>
<Serializable> _
Public Class ConsentimientoDenegacionDatosAsamblea
    Public Sub New()

    End Sub

    Public Property NumeroTramite As String
    Public Property NumeroRegistro As String
    Public Property NumeroColegiado As String
    Public Property NIFColegiado As String
    Public Property Colegiado As String
    Public Property Email As String
    Public Property Telefono As String
    Public Property Declaro As String

    Public Property FechaSolicitud As String
End Class
