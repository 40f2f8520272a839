''' <summary>
''' SPs: [sp_VCPort_Get_SolCertificadoAutoria] y [sp_VCPort_Colegiado_Get_SolCertificadoAutoria]
''' </summary>
<Serializable> _
Public Class SolicitudCertificadoAutoria

    ''' <summary>
    ''' The empty constructor sets nothing, so every property below stays Nothing until a caller
    ''' assigns it.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property NumeroTramite As String
    Public Property NumeroRegistro As String
    Public Property NumeroColegiado As String
    Public Property NIFColegiado As String
    Public Property Colegiado As String
    Public Property TiposTrabajo As String
    ''' <summary>
    ''' FechaInicial and FechaFinal are plain strings, so this class enforces no date format and no
    ''' ordering between them.
    ''' </summary>
    Public Property FechaInicial As String
    Public Property FechaFinal As String
    Public Property NumeroExpediente As String
    Public Property FechaSolicitud As String

End Class
