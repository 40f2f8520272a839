''' <summary>
''' SPs: [sp_VCPort_GetEstadoPlaneamientoAprobado] y [sp_VCPort_Colegiado_GetEstadoPlaneamientoAprobado]
''' </summary>
Public Class EstadoPlaneamiento

    ''' <summary>
    ''' Kept explicit so a parameterless constructor survives if others are added; serializers
    ''' such as XmlSerializer need one.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property CodigoMunicipio As String
    Public Property Municipio As String
    Public Property Figura_AD As String
    ''' <summary>
    ''' Nullable dates: Nothing means no date, so check HasValue before reading Value.
    ''' </summary>
    Public Property FechaVig_AD As Date?
    Public Property DCTR_AD As String
    Public Property FechaTra_AD As Date?
    Public Property AprobPacial_AD As String
    Public Property AdaptacionLOUA_AD As String


    Public Property Figura_ET As String 'Estado_PMUS de la tabla PB_VP_PlanMunicipal
    Public Property Estado_ET As String
    Public Property Fecha_ET As Date? 'Fecha_RevisionPro

    Public Property TipoTramite_APL As String 'Tipo_AO de la tabla PB_VP_PlanMunicipal
    ''' <summary>
    ''' Unlike the other dates this is a String, so it is neither parsed nor checked.
    ''' </summary>
    Public Property Fecha_APL As String 'Fecha_RevisionPro

    Public Property Figura_TIL As String 'Figura_TIL
    Public Property Estado_TIL As String 'Estado_TIL
    Public Property Fecha_TIL As Date? 'Fecha_RevisionPro

    Public Property Tipo_AO As String
    Public Property Tramite As String
    Public Property Fecha As Date?
End Class
