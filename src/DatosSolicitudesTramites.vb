' Three serializable records each hold one kind of request: an address change, a request for other
' certificates, or a responsible declaration. Each carries the same procedure, registry and member
' identifiers plus its own request text and date, all as plain strings.
Imports bd, usu
Imports tsCD
Imports tsMD
Imports System.Net.Mail

''' <summary>
''' Every property here is a String, dates included, so no format or parsing is checked in these
''' classes.
''' </summary>
<Serializable()> Public Class CambioDatosDomicilio
    Property NumeroTramite As String
    Property NumeroRegistro As String
    Property NumeroColegiado As String
    Property NIFColegiado As String
    Property Colegiado As String
    Property Email As String
    Property Telefono As String
    ''' <summary>
    ''' All new addresses share this one String rather than a collection.
    ''' </summary>
    Property NuevosDomicilios As String
    Property FechaCambio As String
End Class
<Serializable()> Public Class SolicitudOtrosCertificados
    Property NumeroTramite As String
    Property NumeroRegistro As String
    Property NumeroColegiado As String
    Property NIFColegiado As String
    Property Colegiado As String
    Property ObjetoDelCertificado As String
    Property FechaSolicitud As String
End Class
<Serializable()> Public Class SolicitudDeclaracionResponsable
    Property NumeroTramite As String
    Property NumeroRegistro As String
    Property NumeroColegiado As String
    Property NIFColegiado As String
    Property Colegiado As String
    Property Motivos As String
    Property FechaSolicitud As String
End Class
