''' <summary>
''' Serializable data holder of String auto-properties for one request: tramite and registry
''' identifiers, Colegiado identity and contact details, the CIFSociedad and RazónSocialSociedad
''' pair, and FechaSolicitud as unparsed text.
''' </summary>
<Serializable> _
Public Class SolicitudBonificacionSLP
    Public Sub New()

    End Sub

    Public Property NumeroTramite As String
    Public Property NumeroRegistro As String
    Public Property NumeroColegiado As String
    Public Property NIFColegiado As String
    Public Property Colegiado As String
    Public Property Email As String
    Public Property Telefono As String


    Public Property CIFSociedad As String
    Public Property RazónSocialSociedad As String
    Public Property FechaSolicitud As String
End Class
