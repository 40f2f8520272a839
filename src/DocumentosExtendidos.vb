Partial Public Class DocumentosExtendidos
    Private _Colegiados As String
    Private _Promotores As String
    ''' <summary>
    ''' Shared, so this value is common to every DocumentosExtendidos instance rather than held per
    ''' document.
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
    Public Property ArqInter As New List(Of ArqInterExtendido)
    Public Property Propiedades As New List(Of PropiedadesExtendido)
    Public Property idTipoDocumento As Integer?
    Public Property idTipoDocumentoSOLDEREL As Integer?
    Public Property DescripcionTipoDocumento As String
    Public Property ContieneNotasVisado As Boolean
    Public Property PersonaAsignada As String
    Public Property EstadoColegio As estadoscolegio
    ''' <summary>
    ''' Integer code passed to ObtieneColorEstado to obtain ColorEstado.
    ''' </summary>
    Public Property Color As Integer
    Public ReadOnly Property ColorEstado As System.Windows.Media.Brush
        Get
            ' The brush is derived from Color, not from EstadoColegio, so setting only
            ' EstadoColegio leaves the displayed colour unchanged.
            Return estadoscolegio.ObtieneColorEstado(Color)
        End Get
    End Property
    Public Property FechaGestion As Date
    Public Property FechaCreacion As Date?
    Public Property idPersonaAsignada As Integer?
    Public Property DescripcionFases As String
    Public Property ComunTecnicoLocalizacion As String
    Public Property TextoAAmpliar As String
    Public Property Traspasado As Boolean
    ''' <summary>
    ''' The searches fill the next properties under these names; each is another name of the
    ''' property it returns, so the getters, the free-text filter and the grouping see the values.
    ''' </summary>
    Public Property ArqInterReclamados As List(Of ArqInterExtendido)
        Get
            Return ArqInter
        End Get
        Set(value As List(Of ArqInterExtendido))
            ArqInter = value
        End Set
    End Property
    Public Property ListaColegiados As List(Of ArqInterExtendido)
        Get
            Return ArqInter
        End Get
        Set(value As List(Of ArqInterExtendido))
            ArqInter = value
        End Set
    End Property
    Public Property ListaPropietarios As List(Of PropiedadesExtendido)
        Get
            Return Propiedades
        End Get
        Set(value As List(Of PropiedadesExtendido))
            Propiedades = value
        End Set
    End Property
    Public Property TrabajoDomicilio As String
        Get
            Return Domicilio
        End Get
        Set(value As String)
            Domicilio = value
        End Set
    End Property
    Public Property TrabajoCodigoMunicipio As String
        Get
            Return CodigoMunicipio
        End Get
        Set(value As String)
            CodigoMunicipio = value
        End Set
    End Property
    Public Property TrabajoNumeroExpediente As String
        Get
            Return NumeroExpediente
        End Get
        Set(value As String)
            NumeroExpediente = value
        End Set
    End Property
    Public Property NumeroExpedienteTrabajo As String
        Get
            Return NumeroExpediente
        End Get
        Set(value As String)
            NumeroExpediente = value
        End Set
    End Property
    Public Property TrabajoNTL As String
        Get
            Return NTL
        End Get
        Set(value As String)
            NTL = value
        End Set
    End Property
    Public Property TipoTrabajo As String
        Get
            Return ClaseTrabajo
        End Get
        Set(value As String)
            ClaseTrabajo = value
        End Set
    End Property
    Public Property TrabajoFechaCreacion As Date?
        Get
            Return FechaCreacion
        End Get
        Set(value As Date?)
            FechaCreacion = value
        End Set
    End Property
    Public Property FechaAltaTrabajo As Date?
        Get
            Return FechaCreacion
        End Get
        Set(value As Date?)
            FechaCreacion = value
        End Set
    End Property
    Public Property DescripcionTarea As String
        Get
            Return DescripcionFases
        End Get
        Set(value As String)
            DescripcionFases = value
        End Set
    End Property
    Public Property DescripcionFase As String
        Get
            Return DescripcionFases
        End Get
        Set(value As String)
            DescripcionFases = value
        End Set
    End Property
    Public Property AsignadoA As String
        Get
            Return PersonaAsignada
        End Get
        Set(value As String)
            PersonaAsignada = value
        End Set
    End Property
    Public Property NombreCompleto As String
        Get
            Return PersonaAsignada
        End Get
        Set(value As String)
            PersonaAsignada = value
        End Set
    End Property

End Class
