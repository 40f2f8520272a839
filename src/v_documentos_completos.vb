' Maps one row of the v_documentos_completos view to an Entity Framework entity whose setters
' report every change to the object state manager. It also groups loaded rows into one summary per
' idTrabajo, resolves a display name for the document type, and runs the document search.
' ObtieneDocumentos looks at the shape of the search text and picks one of two paths. It either
' runs an exact lookup on a single number column, or a filtered general query that adds an
' in-memory text filter. When an exact lookup finds nothing, it falls back to the general query.
' Its result can be passed to AgrupacionDocumentosCompletos.GeneraListaTrabajos for a per-work
' listing. DescripcionTipoDocumentoExtendida reads the type lists held on BRISATRAEntities, so
' those lists must contain every type id it meets.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Web
Imports tsl5.Extensiones
Imports System.Data.Entity

''' <summary>
''' This is an Entity Framework entity for the v_documentos_completos view. Its entity key is
''' idDocumento, idTrabajo, Promotores and PendienteRevisionSOLDEREL together, so all four must be
''' set before the entity is attached.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="v_documentos_completos")>
<DataContract(IsReference:=True)>
Public Class v_documentos_completos
    Inherits EntityObject

#Region "Entidad"

    ''' <summary>
    ''' Backing fields for the mapped properties. Code in this class writes them only through the
    ''' property setters, so each change passes through ReportPropertyChanging and
    ''' ReportPropertyChanged.
    ''' </summary>
    Private _idDocumento As Integer
    Private _idTrabajo As Integer
    Private _NumeroExpedienteDocumento As String
    Private _NumeroExpediente As String
    Private _NRL As String
    Private _NTL As String
    Private _FechaEntrada As Date?
    Private _FechaEstado As Date?
    Private _FechaVisado As Date?
    Private _DescripcionTrabajo As String
    Private _DescripcionFases As String
    Private _Poblacion As String
    Private _Provincia As String
    Private _Direccion As String
    Private _PersonaAsignada As String
    Private _Arquitectos As String
    Private _Promotores As String
    Private _EstadoSOLDEREL As String
    Private _PendienteRevisionSOLDEREL As Boolean
    Private _idEstado As Integer?
    Private _idEstadoActual As Integer?
    Private _idTipoActuacion As Integer?
    Private _ClaseTrabajo As String
    Private _idTipoDocumento As Integer?
    Private _CodigoMunicipio As String
    Private _TipoDocumento As String
    Private _DescripcionTipoDocumento As String
    Private _idTipoDocumentoSOLDEREL As Integer?

    ''' <summary>
    ''' Sets only the four key properties and leaves every other field at its default. The key
    ''' setters skip equal values, so passing 0, False or "" leaves the field untouched with no
    ''' change reported. VB string comparison treats Nothing as "", so promotores = "" leaves
    ''' Promotores as Nothing.
    ''' </summary>
    Public Shared Function Createv_documentos_completos(idDocumento As Integer, idTrabajo As Integer, promotores As String, pendienteRevisionSOLDEREL As Boolean) As v_documentos_completos
        Dim documento As New v_documentos_completos
        documento.idDocumento = idDocumento
        documento.idTrabajo = idTrabajo
        documento.Promotores = promotores
        documento.PendienteRevisionSOLDEREL = pendienteRevisionSOLDEREL
        Return documento
    End Function

    ''' <summary>
    ''' Key setters compare before reporting, so assigning the current value raises no
    ''' notifications. This matters because Entity Framework rejects a reported change to a key
    ''' property of an entity that its context is tracking.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDocumento As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            If (_idDocumento <> value) Then
                ReportPropertyChanging("idDocumento")
                _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key part, and also the grouping key in GeneraListaTrabajos.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTrabajo As Integer
        Get
            Return _idTrabajo
        End Get
        Set(value As Integer)
            If (_idTrabajo <> value) Then
                ReportPropertyChanging("idTrabajo")
                _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-key setters report a change even when the value is the same. The True argument lets
    ''' Nothing through. The general search keeps only rows where this is not Nothing, and search
    ''' cases 4 and 6 match it exactly.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroExpedienteDocumento As String
        Get
            Return _NumeroExpedienteDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroExpedienteDocumento")
            _NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, True, "NumeroExpedienteDocumento")
            ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property

    ''' <summary>
    ''' Matched exactly by search cases 3, 5 and 7, and copied into the work summary.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroExpediente As String
        Get
            Return _NumeroExpediente
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroExpediente")
            _NumeroExpediente = StructuralObject.SetValidValue(value, True, "NumeroExpediente")
            ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property

    ''' <summary>
    ''' Matched exactly by search case 2.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NRL As String
        Get
            Return _NRL
        End Get
        Set(value As String)
            ReportPropertyChanging("NRL")
            _NRL = StructuralObject.SetValidValue(value, True, "NRL")
            ReportPropertyChanged("NRL")
        End Set
    End Property

    ''' <summary>
    ''' Matched exactly by search case 1, and copied into the work summary.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NTL As String
        Get
            Return _NTL
        End Get
        Set(value As String)
            ReportPropertyChanging("NTL")
            _NTL = StructuralObject.SetValidValue(value, True, "NTL")
            ReportPropertyChanged("NTL")
        End Set
    End Property

    ''' <summary>
    ''' The general search filters its date range on this value and sorts on it newest first.
    ''' GeneraListaTrabajos takes the earliest row by this value as the source of a work's summary
    ''' fields.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaEntrada As Date?
        Get
            Return _FechaEntrada
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaEntrada")
            _FechaEntrada = StructuralObject.SetValidValue(value, "FechaEntrada")
            ReportPropertyChanged("FechaEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaEstado As Date?
        Get
            Return _FechaEstado
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaEstado")
            _FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            ReportPropertyChanged("FechaEstado")
        End Set
    End Property

    ''' <summary>
    ''' Unless Incluirtodos is set, the general search drops rows where this has a value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaVisado As Date?
        Get
            Return _FechaVisado
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaVisado")
            _FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
            ReportPropertyChanged("FechaVisado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionTrabajo As String
        Get
            Return _DescripcionTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTrabajo")
            _DescripcionTrabajo = StructuralObject.SetValidValue(value, True, "DescripcionTrabajo")
            ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionFases As String
        Get
            Return _DescripcionFases
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionFases")
            _DescripcionFases = StructuralObject.SetValidValue(value, True, "DescripcionFases")
            ReportPropertyChanged("DescripcionFases")
        End Set
    End Property

    ''' <summary>
    ''' Copied into the work summary as Municipio.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion As String
        Get
            Return _Poblacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia As String
        Get
            Return _Provincia
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property

    ''' <summary>
    ''' Copied into the work summary as Domicilio, and one of the fields scanned by the free-text
    ''' filter.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Direccion As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PersonaAsignada As String
        Get
            Return _PersonaAsignada
        End Get
        Set(value As String)
            ReportPropertyChanging("PersonaAsignada")
            _PersonaAsignada = StructuralObject.SetValidValue(value, True, "PersonaAsignada")
            ReportPropertyChanged("PersonaAsignada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Arquitectos As String
        Get
            Return _Arquitectos
        End Get
        Set(value As String)
            ReportPropertyChanging("Arquitectos")
            _Arquitectos = StructuralObject.SetValidValue(value, True, "Arquitectos")
            ReportPropertyChanged("Arquitectos")
        End Set
    End Property

    ''' <summary>
    ''' VB's &lt;&gt; treats Nothing and "" as equal, so changing between those two values is
    ''' ignored. The False argument makes SetValidValue reject Nothing for this key.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property Promotores As String
        Get
            Return _Promotores
        End Get
        Set(value As String)
            If (_Promotores <> value) Then
                ReportPropertyChanging("Promotores")
                _Promotores = StructuralObject.SetValidValue(value, False, "Promotores")
                ReportPropertyChanged("Promotores")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EstadoSOLDEREL As String
        Get
            Return _EstadoSOLDEREL
        End Get
        Set(value As String)
            ReportPropertyChanging("EstadoSOLDEREL")
            _EstadoSOLDEREL = StructuralObject.SetValidValue(value, True, "EstadoSOLDEREL")
            ReportPropertyChanged("EstadoSOLDEREL")
        End Set
    End Property

    ''' <summary>
    ''' Key part. SoloPendientesRevisionSOLDEREL in the general search keeps only rows where this is
    ''' True.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property PendienteRevisionSOLDEREL As Boolean
        Get
            Return _PendienteRevisionSOLDEREL
        End Get
        Set(value As Boolean)
            If (_PendienteRevisionSOLDEREL <> value) Then
                ReportPropertyChanging("PendienteRevisionSOLDEREL")
                _PendienteRevisionSOLDEREL = StructuralObject.SetValidValue(value, "PendienteRevisionSOLDEREL")
                ReportPropertyChanged("PendienteRevisionSOLDEREL")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Matched by the EstadosColegiado list in the general search.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idEstado As Integer?
        Get
            Return _idEstado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idEstado")
            _idEstado = StructuralObject.SetValidValue(value, "idEstado")
            ReportPropertyChanged("idEstado")
        End Set
    End Property

    ''' <summary>
    ''' Matched by the EstadosSOLDEREL list in the general search. GeneraListaTrabajos compares it
    ''' with DocumentosExtendidos.idEstadoPARTEC to set ContieneDocumentosParalizados.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idEstadoActual As Integer?
        Get
            Return _idEstadoActual
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idEstadoActual")
            _idEstadoActual = StructuralObject.SetValidValue(value, "idEstadoActual")
            ReportPropertyChanged("idEstadoActual")
        End Set
    End Property

    ''' <summary>
    ''' When TipoActuacion is given, every search branch, exact or general, filters on this value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoActuacion As Integer?
        Get
            Return _idTipoActuacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ClaseTrabajo As String
        Get
            Return _ClaseTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("ClaseTrabajo")
            _ClaseTrabajo = StructuralObject.SetValidValue(value, True, "ClaseTrabajo")
            ReportPropertyChanged("ClaseTrabajo")
        End Set
    End Property

    ''' <summary>
    ''' Looked up in BRISATRAEntities.ListaTiposDocumentos by DescripcionTipoDocumentoExtendida, and
    ''' takes precedence over idTipoDocumentoSOLDEREL.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDocumento As Integer?
        Get
            Return _idTipoDocumento
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoDocumento")
            _idTipoDocumento = StructuralObject.SetValidValue(value, "idTipoDocumento")
            ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoMunicipio As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoDocumento As String
        Get
            Return _TipoDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDocumento")
            _TipoDocumento = StructuralObject.SetValidValue(value, True, "TipoDocumento")
            ReportPropertyChanged("TipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionTipoDocumento As String
        Get
            Return _DescripcionTipoDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTipoDocumento")
            _DescripcionTipoDocumento = StructuralObject.SetValidValue(value, True, "DescripcionTipoDocumento")
            ReportPropertyChanged("DescripcionTipoDocumento")
        End Set
    End Property

    ''' <summary>
    ''' Used for the description only when idTipoDocumento has no value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDocumentoSOLDEREL As Integer?
        Get
            Return _idTipoDocumentoSOLDEREL
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoDocumentoSOLDEREL")
            _idTipoDocumentoSOLDEREL = StructuralObject.SetValidValue(value, "idTipoDocumentoSOLDEREL")
            ReportPropertyChanged("idTipoDocumentoSOLDEREL")
        End Set
    End Property

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' One row per work for a listing. It carries the header fields of one representative document
    ''' and the work's full document list.
    ''' </summary>
    Public Class AgrupacionDocumentosCompletos
        Public Property idTrabajo As Integer
        Public Property Municipio As String
        Public Property Domicilio As String
        Public Property NumeroExpediente As String
        Public Property NTL As String
        Public Property FechaEntrada As Date?
        Public Property DescripcionTrabajo As String
        Public Property ClaseTrabajo As String
        Public Property Arquitectos As String
        Public Property Promotores As String
        Public Property PersonaAsignada As String
        Public Property ListaDocumentos As List(Of v_documentos_completos)
        Public Property ContieneDocumentosParalizados As Boolean

        ''' <summary>
        ''' Groups the documents by idTrabajo and builds one summary for each group. The groups
        ''' follow the order in which each idTrabajo first appears in the input. An empty input
        ''' gives an empty list.
        ''' </summary>
        Public Shared Function GeneraListaTrabajos(Documentos As List(Of v_documentos_completos)) As List(Of AgrupacionDocumentosCompletos)
            Try
                Dim ListaTrabajos As New List(Of AgrupacionDocumentosCompletos)
                Dim Grupos = Documentos.GroupBy(Function(x) x.idTrabajo)
                For Each Gr In Grupos
                    ' Ascending order in LINQ to Objects puts Nothing dates before any value. With
                    ' dates Nothing and 5 March in one group, the undated row supplies the header.
                    Dim Orden = (From x In Gr Order By x.FechaEntrada Select x).ToList
                    ' A GroupBy group always holds at least one element, so First cannot throw
                    ' here.
                    Dim trab = Orden.First
                    ' ListaDocumentos keeps the group's input order, not the date order used to
                    ' pick the header row.
                    ListaTrabajos.Add(New AgrupacionDocumentosCompletos With {.ListaDocumentos = Gr.ToList, .idTrabajo = trab.idTrabajo,
                                                                              .FechaEntrada = trab.FechaEntrada, .Domicilio = trab.Direccion,
                                                                              .Municipio = trab.Poblacion, .NumeroExpediente = trab.NumeroExpediente,
                                                                              .NTL = trab.NTL, .DescripcionTrabajo = trab.DescripcionTrabajo,
                                                                              .ClaseTrabajo = trab.ClaseTrabajo, .Arquitectos = trab.Arquitectos,
                                                                              .Promotores = trab.Promotores, .PersonaAsignada = trab.PersonaAsignada,
                                                                             .ContieneDocumentosParalizados = Gr.Any(Function(x) x.idEstadoActual.HasValue AndAlso x.idEstadoActual = DocumentosExtendidos.idEstadoPARTEC)})
                Next
                Return ListaTrabajos
            Catch ex As Exception
                ' Rewraps any failure with the same message. A Nothing Documentos list, for
                ' example, reaches here as an ArgumentNullException from GroupBy.
                Throw New Exception(ex.Message, ex)
            End Try

        End Function
    End Class


    ''' <summary>
    ''' A document type from the main list takes precedence over the SOLDEREL type. When neither id
    ''' has a value, the result is "".
    ''' </summary>
    Public ReadOnly Property DescripcionTipoDocumentoExtendida As String
        Get
            ' A ListaTiposDocumentos entry must exist for the id, or First throws
            ' InvalidOperationException.
            If idTipoDocumento.HasValue Then
                Dim TipoDoc = BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento)
                If TipoDoc.PedirDescripcion Then
                    ' Types flagged PedirDescripcion prefer the document's own text and fall back
                    ' to the type name when that text is Nothing or "".
                    If DescripcionTipoDocumento.NothingAVacio = "" Then Return TipoDoc.Descripcion Else Return DescripcionTipoDocumento
                Else
                    Return TipoDoc.Descripcion
                End If

            Else
                If idTipoDocumentoSOLDEREL.HasValue Then
                    ' The SOLDEREL list must likewise contain the id, or First throws.
                    Dim TipoDoc = BRISATRAEntities.ListaTiposDocumentosSOLDEREL.First(Function(x) x.idTipoDocumentosSOLDEREL = idTipoDocumentoSOLDEREL)
                    Return TipoDoc.Descripcion
                Else
                    Return ""
                End If

            End If
        End Get

    End Property

#End Region

#Region "Métodos"
    ''' <summary>
    ''' Returns matching view rows for the given filters and search text. The text decides between
    ''' an exact lookup and the general filtered query. Typed lookups that find nothing are retried
    ''' as a general query. A failure restarts the whole attempt, and the method throws on the
    ''' fourth failure.
    ''' </summary>
    Public Shared Function ObtieneDocumentos(bd As BRISATRAEntities, TipoActuacion As Integer?, SoloPendientesRevisionSOLDEREL As Boolean,
                                             FechaInicio As Date?, FechaFin As Date?, Incluirtodos As Boolean, idColegiado As Integer?,
                                             EstadosSOLDEREL As List(Of Object), EstadosColegiado As List(Of Object), TextoBusqueda As String) As List(Of v_documentos_completos)
        ' Counts failed attempts across the outer loop. It is not reset between attempts.
        Dim numerointentos As Integer = 0
        Dim ActuacionBusqueda As Integer?
        Dim FechaInicioBusqueda As Date?
        Dim FechaFinBusqueda As Date?
        Dim idColegiadoBusqueda As Integer?
        Dim TextoBusquedaBusqueda As String
        ' Working copies of the parameters. Only the end date is changed afterwards.
        ActuacionBusqueda = TipoActuacion
        FechaInicioBusqueda = FechaInicio
        FechaFinBusqueda = FechaFin
        idColegiadoBusqueda = idColegiado
        TextoBusquedaBusqueda = TextoBusqueda
        ' One day is added once, before any retry, so that the end date is inclusive. An end
        ' of day D becomes "< D+1", which keeps entries at any time on day D.
        If FechaFinBusqueda IsNot Nothing Then FechaFinBusqueda = FechaFinBusqueda.Value.AddDays(1)

        ' The query is rebuilt from scratch on every pass, so no filter carries over between
        ' passes.
        Dim ListaBusqueda As IQueryable(Of v_documentos_completos) = Nothing
        Dim ListaDevolver As New List(Of v_documentos_completos)
        ' Each pass of this loop is one full attempt. Classification runs again on each attempt,
        ' so a retry after an exception goes back to the exact lookup first.
        While True
            Try
                Dim TipoBusqueda As Integer = 0
                ' Classification runs only for non-empty text with no spaces. Text like "calle
                ' mayor" stays at 0 and is used only by the free-text filter.
                If TextoBusquedaBusqueda <> "" Then
                    If TextoBusquedaBusqueda.Split(" ").Length = 1 Then
                        ' Like's # matches one digit, so "2024-000123" gives case 1, while
                        ' "2024-00012" matches nothing here.
                        If TextoBusquedaBusqueda Like "####-######" Then
                            TipoBusqueda = 1 'Búsqueda por NTL
                        End If

                        ' "2024-000123.001" gives case 2. It cannot also match the case 1 pattern
                        ' because the lengths differ.
                        If TextoBusquedaBusqueda Like "####-######.###" Then
                            TipoBusqueda = 2 'Búsqueda por NRL
                        End If

                        ' Like's ? matches any single character, so "23/x12345" and "23/012345"
                        ' both give case 3.
                        If TextoBusquedaBusqueda Like "##/?#####" OrElse TextoBusquedaBusqueda Like "R##/?####" OrElse TextoBusquedaBusqueda Like "A########" Then
                            TipoBusqueda = 3 'Búsqueda por Numero de Expediente
                        End If

                        ' The same three shapes followed by "-" and three digits, for example
                        ' "23/012345-001", give case 4.
                        If TextoBusquedaBusqueda Like "##/?#####-###" OrElse TextoBusquedaBusqueda Like "R##/?####-###" OrElse TextoBusquedaBusqueda Like "A########-###" Then
                            TipoBusqueda = 4 'Búsqueda por Numero de Expediente de Documento
                        End If

                        ' Cases 5 to 7 are tested only when no exact pattern matched, and the
                        ' first of them to match wins. Text with a "-" is a document number
                        ' (case 6), text without one a work number (case 5).
                        If TipoBusqueda = 0 AndAlso
                           ((TextoBusquedaBusqueda Like "##/*" AndAlso (TextoBusquedaBusqueda.Length < 10)) OrElse (TextoBusquedaBusqueda Like "R##/*" AndAlso
                                TextoBusquedaBusqueda.Length < 11)) AndAlso Not TextoBusquedaBusqueda.Contains("-") Then
                            TipoBusqueda = 5 'Búsqueda por Expediente en formato 1 a 3
                        End If

                        If TipoBusqueda = 0 AndAlso ((TextoBusquedaBusqueda Like "##/*" AndAlso (TextoBusquedaBusqueda.Length < 10)) OrElse (TextoBusquedaBusqueda Like "R##/*" AndAlso
                               TextoBusquedaBusqueda.Length < 11)) AndAlso TextoBusquedaBusqueda.Contains("-") Then
                            TipoBusqueda = 6 'Búsqueda por Expediente de Documento en formato 1 a 3
                        End If

                        ' Short text starting with a digit or "I" gives case 7, for example "123"
                        ' or a single character. Substring(1, 1) runs only when the length is
                        ' above 1, thanks to OrElse.
                        If TipoBusqueda = 0 AndAlso (TextoBusquedaBusqueda.Length < 7 AndAlso "01234567890I".Contains(TextoBusquedaBusqueda.Substring(0, 1)) AndAlso
                                ((TextoBusquedaBusqueda.Length = 1) OrElse ("01234567890".Contains(TextoBusquedaBusqueda.Substring(1, 1))))) Then
                            TipoBusqueda = 7 'Búsqueda por Expediente de documento en formato 1 a 5
                        End If
                    End If
                End If

                ' One-element parameter array passed to every string-based Where call below.
                Dim par(0) As Object
                ' At most two passes run. Either a typed lookup returns rows, or the loop switches
                ' to case 0, which always returns.
                Do
                    Select Case TipoBusqueda
                        Case 0
                            ' Case 0 stacks filters onto one IQueryable, so they all run as a
                            ' single database query at ToList.
                            If SoloPendientesRevisionSOLDEREL Then
                                ListaBusqueda = (From x In bd.v_documentos_completos Where x.PendienteRevisionSOLDEREL).AsQueryable
                            Else
                                ListaBusqueda = bd.v_documentos_completos.AsQueryable
                            End If
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                            ' FechaEntrada must be at or after the start and before the widened
                            ' end. For 1 to 3 March, a row entered on 3 March at 18:00 is kept
                            ' because it falls before 4 March.
                            If FechaInicioBusqueda IsNot Nothing OrElse FechaFinBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                    ((FechaInicioBusqueda IsNot Nothing AndAlso x.FechaEntrada >= FechaInicioBusqueda) OrElse FechaInicioBusqueda Is Nothing) AndAlso
                                                    ((FechaFinBusqueda IsNot Nothing AndAlso x.FechaEntrada < FechaFinBusqueda) OrElse FechaFinBusqueda Is Nothing)).AsQueryable
                            Else
                                ' Without dates, the only row filter here is that
                                ' NumeroExpedienteDocumento has a value.
                                ListaBusqueda = (From x In ListaBusqueda Where x.NumeroExpedienteDocumento IsNot Nothing).AsQueryable
                            End If
                            If idColegiadoBusqueda IsNot Nothing Then
                                ' Keeps only documents that have an ArqInter row with the given
                                ' idColegiado, joined on idDocumento.
                                ListaBusqueda = (From d In ListaBusqueda Join arq In bd.ArqInter On d.idDocumento Equals arq.idDocumento Where arq.idColegiado = idColegiadoBusqueda Select d).AsQueryable
                            End If
                            ' The items are joined into an "or" predicate for the string-based
                            ' Where, and Substring(3) strips the leading "or ". An empty list,
                            ' like Nothing, filters nothing.
                            If EstadosSOLDEREL IsNot Nothing AndAlso EstadosSOLDEREL.Count > 0 Then
                                Dim strw As String = ""
                                For Each Item In EstadosSOLDEREL
                                    strw = strw & "or idEstadoActual=" & Item.ToString
                                Next
                                ListaBusqueda = ListaBusqueda.Where(strw.Substring(3), par)
                            End If
                            If EstadosColegiado IsNot Nothing AndAlso EstadosColegiado.Count > 0 Then
                                Dim strw As String = ""
                                For Each Item In EstadosColegiado
                                    strw = strw & "or idEstado=" & Item.ToString
                                Next
                                ListaBusqueda = ListaBusqueda.Where(strw.Substring(3), par)
                            End If

                            ' Both orders put the newest FechaEntrada first and break ties by the
                            ' higher idDocumento.
                            If Incluirtodos = False Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.FechaVisado Is Nothing Order By x.FechaEntrada Descending, x.idDocumento Descending).AsQueryable
                            Else
                                ListaBusqueda = (From x In ListaBusqueda Order By x.FechaEntrada Descending, x.idDocumento Descending).AsQueryable
                            End If
                        ' Typed lookups ignore dates, colegiado, state lists,
                        ' SoloPendientesRevisionSOLDEREL and Incluirtodos. They apply only
                        ' TipoActuacion and have no ordering.
                        Case 1 'Búsqueda por NTL
                            ListaBusqueda = (From x In bd.v_documentos_completos Where x.NTL = TextoBusquedaBusqueda).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 2 'Búsqueda por NRL
                            ListaBusqueda = (From x In bd.v_documentos_completos Where x.NRL = TextoBusquedaBusqueda).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 3 'Búsqueda por Numero de Expediente
                            ListaBusqueda = (From x In bd.v_documentos_completos Where x.NumeroExpediente = TextoBusquedaBusqueda).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 4 'Búsqueda por Numero de Expediente de Documento
                            ' AsNoTracking returns entities that bd's context does not track, so
                            ' changes made to them are not saved through bd. Case 6 does the same.
                            ListaBusqueda = (From x In bd.v_documentos_completos.AsNoTracking Where x.NumeroExpedienteDocumento = TextoBusquedaBusqueda).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 5 'Búsqueda por Expediente en formato 1 a 3
                            ' "23/45" becomes year "23", number "00045" and search key "23/00045".
                            ' "R23/45" keeps "R23" as the year part.
                            Dim Año As String = TextoBusquedaBusqueda.Split("/")(0)
                            Dim Numero As String = TextoBusquedaBusqueda.Split("/")(1).PadLeft(5, "0")
                            Dim ExpBusq As String = Año & "/" & Numero
                            ListaBusqueda = (From x In bd.v_documentos_completos Where x.NumeroExpediente = ExpBusq).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 6 'Búsqueda por Expediente de docuemnto en formato 1 a 3
                            Dim Año As String = TextoBusquedaBusqueda.Split("/")(0)
                            ' "23/45-2" becomes "23/00045-002": the number is padded to five
                            ' digits and the part after "-" to three.
                            Dim Numero As String = TextoBusquedaBusqueda.Split("/")(1).Split("-")(0).PadLeft(5, "0")
                            Dim ComplementoDocumento As String = TextoBusquedaBusqueda.Split("-")(1).PadLeft(3, "0")
                            Dim ExpBusq As String = Año & "/" & Numero & "-" & ComplementoDocumento
                            ListaBusqueda = (From x In bd.v_documentos_completos.AsNoTracking Where x.NumeroExpedienteDocumento = ExpBusq).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                        Case 7 'Búsqueda por Expediente de documento en formato 1 a 5
                            ' The last two digits of the current year are prefixed, so "123"
                            ' becomes that two-digit year, "/", then "00123". It is matched
                            ' against NumeroExpediente.
                            Dim Año As String = Today.Year.ToString.Substring(2)
                            Dim ExpBusq As String = Año & "/" & TextoBusquedaBusqueda.PadLeft(5, "0")
                            ListaBusqueda = (From x In bd.v_documentos_completos Where x.NumeroExpediente = ExpBusq).AsQueryable
                            If ActuacionBusqueda IsNot Nothing Then
                                ListaBusqueda = (From x In ListaBusqueda Where x.idTipoActuacion = ActuacionBusqueda).AsQueryable
                            End If
                    End Select


                    ' Runs the built query against the database here. Any exception restarts the
                    ' outer loop.
                    ListaDevolver = ListaBusqueda.ToList
                    Dim LeTD = (From x In ListaDevolver Select x.idDocumento).ToList
                    ' When the text did not fit a typed pattern, it filters the loaded list in
                    ' memory. The expression is built from the text over six fields joined with
                    ' "and", so only rows already loaded by the database filters can match.
                    If TextoBusquedaBusqueda <> "" AndAlso TipoBusqueda = 0 Then
                        Dim Campos() As String = {"Direccion", "ClaseTrabajo", "DescripcionTrabajo", "Arquitectos", "Promotores", "TipoDocumento"}

                        Dim exp As String = tsWPF.Utilidades.Varias.GeneraExpresionBusquedaNoNulos(TextoBusquedaBusqueda, Nothing, Campos, Nothing, Nothing, "and")
                        ListaDevolver = ListaDevolver.AsQueryable.Where(exp, par).ToList
                    End If

                    ' Typed lookups that found rows return them. Otherwise the next pass reruns
                    ' the search as case 0 with the same text, which then goes through the
                    ' in-memory text filter.
                    If ListaDevolver.Count > 0 OrElse TipoBusqueda = 0 Then
                        Return ListaDevolver
                    Else
                        TipoBusqueda = 0
                    End If
                Loop
            Catch ex As Exception
                ' The fourth failure rethrows with the last message. The earlier three each start
                ' a fresh attempt.
                numerointentos = numerointentos + 1
                If numerointentos > 3 Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

        End While
    End Function

#End Region


End Class
