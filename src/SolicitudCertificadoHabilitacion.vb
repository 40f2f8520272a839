''' <summary>
''' SPs: [sp_VCPort_Get_SolCertificadoAdecuacion] y [sp_VCPort_Colegiado_Get_SolCertificadoAdecuacion]
''' </summary>
<Serializable> _
Public Class SolicitudCertificadoHabilitacion

    ''' <summary>
    ''' The empty constructor leaves every property Nothing, so callers fill the fields one by one.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property NumeroTramite As String
    Public Property NumeroRegistro As String
    Public Property NumeroColegiado As String
    Public Property NIFColegiado As String
    Public Property Colegiado As String
    Public Property DescripcionTrabajo As String
    Public Property CodigoPostal As String
    Public Property Emplazamiento As String
    Public Property Poblacion As String
    Public Property Provincia As String
    Public Property OrganismoSolicitante As String
    ''' <summary>
    ''' Promoters are four fixed name and CIF slots, not a collection; each pair is set
    ''' independently, unused slots stay Nothing, and nothing checks that a CIF comes with its name.
    ''' </summary>
    Public Property Promotor1 As String
    Public Property CIFPromotor1 As String
    Public Property Promotor2 As String
    Public Property CIFPromotor2 As String
    Public Property Promotor3 As String
    Public Property CIFPromotor3 As String
    Public Property Promotor4 As String
    Public Property CIFPromotor4 As String
    ''' <summary>
    ''' The request date is kept as text rather than Date, so its format is whatever the caller
    ''' supplies.
    ''' </summary>
    Public Property FechaSolicitud As String
End Class
