' Holds one document with its job data (identifiers, expedient numbers, dates, description,
' assigned person, state, architects and properties) and exposes a brush for its state colour.
Partial Public Class DocumentosExtendidos
    Private _Colegiados As String
    Private _Promotores As String
    ''' <summary>
    ''' Shared, so every instance sees one value.
    ''' </summary>
    Private Shared _idEstadoPartec As Integer

    Public Property idDocumento As Integer
    Public Property idTrabajo As Integer
    Public Property Municipio As String
    Public Property Domicilio As String
    Public Property NumeroExpedienteDocumento As String
    Public Property NumeroExpediente As String
    Public Property NRL As String
    Public Property NTL As String
    Public Property FechaEntrada As Date?
    Public Property FechaVisado As Date?
    Public Property DescripcionTrabajo As String
    Public Property ClaseTrabajo As String
    ''' <summary>
    ''' Both lists start empty rather than Nothing, so callers can add or loop without a null check.
    ''' </summary>
    Public Property ArqInter As New List(Of ArqInterExtendido)
    Public Property Propiedades As New List(Of PropiedadesExtendido)
    Public Property idTipoDocumento As Integer?
    Public Property idTipoDocumentoSOLDEREL As Integer?
    Public Property DescripcionTipoDocumento As String
    Public Property ContieneNotasVisado As Boolean
    Public Property PersonaAsignada As String
    Public Property EstadoColegio As estadoscolegio
    Public Property Color As Integer
    ''' <summary>
    ''' Nothing is stored; each read asks estadoscolegio.ObtieneColorEstado for a brush from the
    ''' current Color.
    ''' </summary>
    Public ReadOnly Property ColorEstado As System.Windows.Media.Brush
        Get
            Return estadoscolegio.ObtieneColorEstado(Color)
        End Get
    End Property
    ''' <summary>
    ''' Not nullable, so an unset value is Date's default, midnight of 1 January, year 1.
    ''' </summary>
    Public Property FechaGestion As Date
    Public Property FechaCreacion As Date?
    Public Property idPersonaAsignada As Integer?
    Public Property DescripcionFases As String
    Public Property ComunTecnicoLocalizacion As String
    Public Property TextoAAmpliar As String
    Public Property Traspasado As Boolean

End Class
