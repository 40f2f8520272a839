' Maps one document row of the BRISATRAModel conceptual model onto an Entity Framework
' EntityObject, and adds derived views used for display, payments and workflow. Each mapped scalar
' setter wraps its store in ReportPropertyChanging and ReportPropertyChanged around
' StructuralObject.SetValidValue, so the owning ObjectContext records the edit and bound views
' hear of it. Navigation properties pass all work to the RelationshipManager under fixed
' association names. The computed members combine those scalars with related entities (Trabajos,
' estadoscolegio, FicherosColegiados, calculoscostesvisado, datosadicionalesdocumentos and others)
' and with lists held on BRISATRAEntities. Most of them dereference a navigation without a null
' check, so the related entities must be loaded, or reachable by lazy loading, before they are
' read. Two string caches and a deserialized file list sit in private fields beside the mapped
' state and are filled on first read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5
Imports tsl5.Extensiones.StringExtensions
''' <summary>
''' EdmEntityType ties the class to the Documentos entity type of BRISATRAModel. DataContract with
''' IsReference:=True makes the data contract serializer write each object once and refer back to it
''' afterwards. The graph needs this because it loops back to itself through Trabajos.Documentos and
''' through the Documentos1/Documentos2 self association.
''' </summary>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Documentos"), Serializable(), DataContract(IsReference:=True)>
Public Class Documentos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields of the mapped scalars. Assign them only through their properties. Writing a
    ''' field directly skips ReportPropertyChanging and ReportPropertyChanged, so the context would
    ''' not see the edit and the value would not be saved.
    ''' </summary>
    Private _idDocumento As Integer
    Private _idTrabajo As Integer
    Private _idTipoDocumento As Integer?
    Private _NRL As String
    Private _NumeroExpedienteDocumento As String
    Private _Documento As String
    Private _FechaCreacion As Date?
    Private _FechaVisado As Date?
    Private _idEstado As Integer?
    Private _UltimoEnvio As Integer?
    Private _CosteArquitecto As Decimal
    Private _CostePromotor As Decimal
    Private _FicheroEscaneado As String
    Private _ReferenciaPagoAnticipado As String
    Private _ImportePagoAnticipado As Double
    Private _VisadoUrgente As Boolean
    Private _DenominacionCopiaIdentica As String
    Private _FechaVisadoPapel As Date?
    Private _ImporteGastos As Double
    Private _idOtrasFases As Integer?
    Private _NombreProyectistaYODirector As String
    Private _TitulacionProyectistaYODirector As String
    Private _DescripcionTrabajoProyectistaYODirector As String
    Private _Estructura As String
    Private _DocumentoGeneradoExternamente As Boolean
    Private _DocumentoExterno As String
    Private _DocumentoGeneradoExternamenteAdjunto As Boolean?
    Private _DocumentoExternoAdjunto As String
    Private _DescripcionTipoDocumento As String
    Private _FechaEstado As Date?
    Private _ReferenciaPagoAnticipadoAsignada As String
    Private _Intercolegial As Boolean
    Private _AutorizacionDescargaOrganismos As Boolean
    Private _DescripcionFaseUnica As String
    Private _FechaEntrada As Date?
    Private _idEstadoActual As Integer?
    Private _idTipoDocumentoSOLDEREL As Integer?
    Private _VisarSinProteccionPDF As Boolean
    Private _FechaFalloPago As Date?
    Private _NumeroSellado As String
    Private _TipoSello As Integer?
    Private _CodigoVerificacionSeguro As String
    Private _idDocumentoOriginal As Integer?
    Private _PendienteRevisionSOLDEREL As Boolean
    Private _FechaError As Date?
    Private _TipoError As Integer?
    Private _Observaciones As String
    ''' <summary>
    ''' Cache of the Colegiados text. It has no Edm attribute and is not mapped. It starts as
    ''' Nothing, which VB's = operator treats as equal to "", so the first read of Colegiados builds
    ''' it.
    ''' </summary>
    Private _Colegiados As String
    ''' <summary>
    ''' Cache of the Promotores text, built from Propiedades on first read in the same way as
    ''' _Colegiados.
    ''' </summary>
    Private _Promotores As String

#Region "Factory Method"

    ''' <summary>
    ''' Create a new Documentos object.
    ''' </summary>
    ''' <param name="idDocumento">Initial value of the idDocumento property.</param><param name="idTrabajo">Initial value of the idTrabajo property.</param><param name="costeArquitecto">Initial value of the CosteArquitecto property.</param><param name="costePromotor">Initial value of the CostePromotor property.</param><param name="referenciaPagoAnticipado">Initial value of the ReferenciaPagoAnticipado property.</param><param name="importePagoAnticipado">Initial value of the ImportePagoAnticipado property.</param><param name="visadoUrgente">Initial value of the VisadoUrgente property.</param><param name="importeGastos">Initial value of the ImporteGastos property.</param><param name="documentoGeneradoExternamente">Initial value of the DocumentoGeneradoExternamente property.</param><param name="referenciaPagoAnticipadoAsignada">Initial value of the ReferenciaPagoAnticipadoAsignada property.</param><param name="intercolegial">Initial value of the Intercolegial property.</param><param name="autorizacionDescargaOrganismos">Initial value of the AutorizacionDescargaOrganismos property.</param><param name="visarSinProteccionPDF">Initial value of the VisarSinProteccionPDF property.</param><param name="pendienteRevisionCOAS">Initial value of the PendienteRevisionSOLDEREL property.</param>
    Public Shared Function CreateDocumentos(ByVal idDocumento As Global.System.Int32, ByVal idTrabajo As Global.System.Int32, ByVal costeArquitecto As Global.System.Decimal, ByVal costePromotor As Global.System.Decimal, ByVal referenciaPagoAnticipado As Global.System.String, ByVal importePagoAnticipado As Global.System.Double, ByVal visadoUrgente As Global.System.Boolean, ByVal importeGastos As Global.System.Double, ByVal documentoGeneradoExternamente As Global.System.Boolean, ByVal referenciaPagoAnticipadoAsignada As Global.System.String, ByVal intercolegial As Global.System.Boolean, ByVal autorizacionDescargaOrganismos As Global.System.Boolean, ByVal visarSinProteccionPDF As Global.System.Boolean, ByVal pendienteRevisionCOAS As Global.System.Boolean) As Documentos
        ' Builds a detached entity with only the non-nullable columns set. Each assignment runs
        ' through the property setter, so the usual change notifications fire.
        ' referenciaPagoAnticipado and referenciaPagoAnticipadoAsignada must not be Nothing: their
        ' setters pass isNullable False to SetValidValue, which throws a ConstraintException on
        ' Nothing.
        Dim documentos As New Documentos()
        documentos.idDocumento = idDocumento
        documentos.idTrabajo = idTrabajo
        documentos.CosteArquitecto = costeArquitecto
        documentos.CostePromotor = costePromotor
        documentos.ReferenciaPagoAnticipado = referenciaPagoAnticipado
        documentos.ImportePagoAnticipado = importePagoAnticipado
        documentos.VisadoUrgente = visadoUrgente
        documentos.ImporteGastos = importeGastos
        documentos.DocumentoGeneradoExternamente = documentoGeneradoExternamente
        documentos.ReferenciaPagoAnticipadoAsignada = referenciaPagoAnticipadoAsignada
        documentos.Intercolegial = intercolegial
        documentos.AutorizacionDescargaOrganismos = autorizacionDescargaOrganismos
        documentos.VisarSinProteccionPDF = visarSinProteccionPDF
        ' The parameter named pendienteRevisionCOAS is the value stored in
        ' PendienteRevisionSOLDEREL.
        documentos.PendienteRevisionSOLDEREL = pendienteRevisionCOAS
        Return documentos
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key. The ObjectContext identifies a tracked instance by this value, so two instances
    ''' with the same idDocumento cannot both be attached to one context.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idDocumento As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            ' The key is the only scalar whose setter skips equal values. Entity Framework throws
            ' when a change is reported on the key of an attached entity, so this guard lets code
            ' reassign the same id without error.
            If _idDocumento <> value Then
                ReportPropertyChanging("idDocumento")
                _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property idTrabajo As Integer
        Get
            Return _idTrabajo
        End Get
        Set(value As Integer)
            ' Unlike the key, this setter and every other scalar setter report a change even when
            ' the new value equals the old one. Bound views are therefore told of every
            ' assignment.
            ReportPropertyChanging("idTrabajo")
            ' For value types, SetValidValue returns the value as given, so the line amounts to a
            ' plain store between the two notifications.
            _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
            ReportPropertyChanged("idTrabajo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idTipoDocumento As Integer?
        Get
            Return _idTipoDocumento
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoDocumento")
            ' idTipoDocumento is the key looked up in BRISATRAEntities.ListaTiposDocumentos by the
            ' description members further down. Its setter notifies only under its own name, so
            ' call ActualizaDescripcionTipoDocumentoTmp after changing it.
            _idTipoDocumento = StructuralObject.SetValidValue(value, "idTipoDocumento")
            ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property NRL As String
        Get
            Return _NRL
        End Get
        Set(value As String)
            ReportPropertyChanging("NRL")
            ' Strings use the overload with an isNullable flag. True here lets NRL be Nothing.
            ' ClaveDescarga produces a key only when NRL is non-empty.
            _NRL = StructuralObject.SetValidValue(value, True, "NRL")
            ReportPropertyChanged("NRL")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property NumeroExpedienteDocumento As String
        Get
            Return _NumeroExpedienteDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroExpedienteDocumento")
            ' NumeroExpedienteDocumento feeds Orden, CodigoAutorizacion,
            ' NumeroExpedienteDocumentoNumDoc and the filter in DocumentosDelTrabajo. Orden
            ' expects at least one "-" in it and reads the part after the first dash as a number.
            _NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, True, "NumeroExpedienteDocumento")
            ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Documento As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            ReportPropertyChanging("Documento")
            _Documento = StructuralObject.SetValidValue(value, True, "Documento")
            ReportPropertyChanged("Documento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaCreacion As Date?
        Get
            Return _FechaCreacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idEstado As Integer?
        Get
            Return _idEstado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idEstado")
            ' idEstado drives the Estado label and ClaveDescarga, which needs the value 9. It is a
            ' different column from idEstadoActual, which is the one looked up in the
            ' estadoscolegio lists.
            _idEstado = StructuralObject.SetValidValue(value, "idEstado")
            ReportPropertyChanged("idEstado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property UltimoEnvio As Integer?
        Get
            Return _UltimoEnvio
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("UltimoEnvio")
            _UltimoEnvio = StructuralObject.SetValidValue(value, "UltimoEnvio")
            ReportPropertyChanged("UltimoEnvio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property CosteArquitecto As Decimal
        Get
            Return _CosteArquitecto
        End Get
        Set(value As Decimal)
            ReportPropertyChanging("CosteArquitecto")
            _CosteArquitecto = StructuralObject.SetValidValue(value, "CosteArquitecto")
            ReportPropertyChanged("CosteArquitecto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property CostePromotor As Decimal
        Get
            Return _CostePromotor
        End Get
        Set(value As Decimal)
            ReportPropertyChanging("CostePromotor")
            _CostePromotor = StructuralObject.SetValidValue(value, "CostePromotor")
            ReportPropertyChanged("CostePromotor")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FicheroEscaneado As String
        Get
            Return _FicheroEscaneado
        End Get
        Set(value As String)
            ReportPropertyChanging("FicheroEscaneado")
            _FicheroEscaneado = StructuralObject.SetValidValue(value, True, "FicheroEscaneado")
            ReportPropertyChanged("FicheroEscaneado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property ReferenciaPagoAnticipado As String
        Get
            Return _ReferenciaPagoAnticipado
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaPagoAnticipado")
            ' isNullable False means assigning Nothing throws a ConstraintException. An empty
            ' string is accepted, and PendientePago and EliminarPermitido treat "" the same as
            ' having no advance payment reference.
            _ReferenciaPagoAnticipado = StructuralObject.SetValidValue(value, False, "ReferenciaPagoAnticipado")
            ReportPropertyChanged("ReferenciaPagoAnticipado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property ImportePagoAnticipado As Double
        Get
            Return _ImportePagoAnticipado
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImportePagoAnticipado")
            _ImportePagoAnticipado = StructuralObject.SetValidValue(value, "ImportePagoAnticipado")
            ReportPropertyChanged("ImportePagoAnticipado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property VisadoUrgente As Boolean
        Get
            Return _VisadoUrgente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("VisadoUrgente")
            _VisadoUrgente = StructuralObject.SetValidValue(value, "VisadoUrgente")
            ReportPropertyChanged("VisadoUrgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DenominacionCopiaIdentica As String
        Get
            Return _DenominacionCopiaIdentica
        End Get
        Set(value As String)
            ReportPropertyChanging("DenominacionCopiaIdentica")
            _DenominacionCopiaIdentica = StructuralObject.SetValidValue(value, True, "DenominacionCopiaIdentica")
            ReportPropertyChanged("DenominacionCopiaIdentica")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaVisadoPapel As Date?
        Get
            Return _FechaVisadoPapel
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaVisadoPapel")
            _FechaVisadoPapel = StructuralObject.SetValidValue(value, "FechaVisadoPapel")
            ReportPropertyChanged("FechaVisadoPapel")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property ImporteGastos As Double
        Get
            Return _ImporteGastos
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteGastos")
            ' ImporteGastos is what PendientePago reports as owed for REGISTRO works that have no
            ' advance payment reference.
            _ImporteGastos = StructuralObject.SetValidValue(value, "ImporteGastos")
            ReportPropertyChanged("ImporteGastos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idOtrasFases As Integer?
        Get
            Return _idOtrasFases
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idOtrasFases")
            _idOtrasFases = StructuralObject.SetValidValue(value, "idOtrasFases")
            ReportPropertyChanged("idOtrasFases")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property NombreProyectistaYODirector As String
        Get
            Return _NombreProyectistaYODirector
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreProyectistaYODirector")
            _NombreProyectistaYODirector = StructuralObject.SetValidValue(value, True, "NombreProyectistaYODirector")
            ReportPropertyChanged("NombreProyectistaYODirector")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property TitulacionProyectistaYODirector As String
        Get
            Return _TitulacionProyectistaYODirector
        End Get
        Set(value As String)
            ReportPropertyChanging("TitulacionProyectistaYODirector")
            _TitulacionProyectistaYODirector = StructuralObject.SetValidValue(value, True, "TitulacionProyectistaYODirector")
            ReportPropertyChanged("TitulacionProyectistaYODirector")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DescripcionTrabajoProyectistaYODirector As String
        Get
            Return _DescripcionTrabajoProyectistaYODirector
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTrabajoProyectistaYODirector")
            _DescripcionTrabajoProyectistaYODirector = StructuralObject.SetValidValue(value, True, "DescripcionTrabajoProyectistaYODirector")
            ReportPropertyChanged("DescripcionTrabajoProyectistaYODirector")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Estructura As String
        Get
            Return _Estructura
        End Get
        Set(value As String)
            ReportPropertyChanging("Estructura")
            ' Estructura holds the serialized text that FicherosDelDocumento turns into a List(Of
            ' FicheroDocumento). Changing it after that list has been read does not refresh the
            ' cached list.
            _Estructura = StructuralObject.SetValidValue(value, True, "Estructura")
            ReportPropertyChanged("Estructura")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property DocumentoGeneradoExternamente As Boolean
        Get
            Return _DocumentoGeneradoExternamente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("DocumentoGeneradoExternamente")
            _DocumentoGeneradoExternamente = StructuralObject.SetValidValue(value, "DocumentoGeneradoExternamente")
            ReportPropertyChanged("DocumentoGeneradoExternamente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DocumentoExterno As String
        Get
            Return _DocumentoExterno
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoExterno")
            _DocumentoExterno = StructuralObject.SetValidValue(value, True, "DocumentoExterno")
            ReportPropertyChanged("DocumentoExterno")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DocumentoGeneradoExternamenteAdjunto As Boolean?
        Get
            Return _DocumentoGeneradoExternamenteAdjunto
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("DocumentoGeneradoExternamenteAdjunto")
            _DocumentoGeneradoExternamenteAdjunto = StructuralObject.SetValidValue(value, "DocumentoGeneradoExternamenteAdjunto")
            ReportPropertyChanged("DocumentoGeneradoExternamenteAdjunto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DocumentoExternoAdjunto As String
        Get
            Return _DocumentoExternoAdjunto
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoExternoAdjunto")
            _DocumentoExternoAdjunto = StructuralObject.SetValidValue(value, True, "DocumentoExternoAdjunto")
            ReportPropertyChanged("DocumentoExternoAdjunto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DescripcionTipoDocumento As String
        Get
            Return _DescripcionTipoDocumento
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTipoDocumento")
            ' DescripcionTipoDocumento is the free text shown by DescripcionTipoDocumentoExtendida
            ' and edited through DescripcionTipoDocumentoTmp. Simply reading Tmp can clear it.
            _DescripcionTipoDocumento = StructuralObject.SetValidValue(value, True, "DescripcionTipoDocumento")
            ReportPropertyChanged("DescripcionTipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property ReferenciaPagoAnticipadoAsignada As String
        Get
            Return _ReferenciaPagoAnticipadoAsignada
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaPagoAnticipadoAsignada")
            ' Same non-nullable rule as ReferenciaPagoAnticipado: Nothing throws, "" is accepted.
            _ReferenciaPagoAnticipadoAsignada = StructuralObject.SetValidValue(value, False, "ReferenciaPagoAnticipadoAsignada")
            ReportPropertyChanged("ReferenciaPagoAnticipadoAsignada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property Intercolegial As Boolean
        Get
            Return _Intercolegial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Intercolegial")
            _Intercolegial = StructuralObject.SetValidValue(value, "Intercolegial")
            ReportPropertyChanged("Intercolegial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property AutorizacionDescargaOrganismos As Boolean
        Get
            Return _AutorizacionDescargaOrganismos
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AutorizacionDescargaOrganismos")
            _AutorizacionDescargaOrganismos = StructuralObject.SetValidValue(value, "AutorizacionDescargaOrganismos")
            ReportPropertyChanged("AutorizacionDescargaOrganismos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property DescripcionFaseUnica As String
        Get
            Return _DescripcionFaseUnica
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionFaseUnica")
            _DescripcionFaseUnica = StructuralObject.SetValidValue(value, True, "DescripcionFaseUnica")
            ReportPropertyChanged("DescripcionFaseUnica")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idEstadoActual As Integer?
        Get
            Return _idEstadoActual
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idEstadoActual")
            ' idEstadoActual is the key into estadoscolegio.ListadoEstadosCOAS for EstadoCOAS,
            ' PermiteRecalculo and ObtieneEstadosSiguientes. When it has a value, those members
            ' expect a matching entry, or First throws.
            _idEstadoActual = StructuralObject.SetValidValue(value, "idEstadoActual")
            ReportPropertyChanged("idEstadoActual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idTipoDocumentoSOLDEREL As Integer?
        Get
            Return _idTipoDocumentoSOLDEREL
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoDocumentoSOLDEREL")
            ' When set, idTipoDocumentoSOLDEREL takes precedence over idTipoDocumento in
            ' DescripcionTipoDocumentoExtendida. It also decides whether another document of the
            ' same work counts towards PagoBloqueado.
            _idTipoDocumentoSOLDEREL = StructuralObject.SetValidValue(value, "idTipoDocumentoSOLDEREL")
            ReportPropertyChanged("idTipoDocumentoSOLDEREL")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property VisarSinProteccionPDF As Boolean
        Get
            Return _VisarSinProteccionPDF
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("VisarSinProteccionPDF")
            _VisarSinProteccionPDF = StructuralObject.SetValidValue(value, "VisarSinProteccionPDF")
            ReportPropertyChanged("VisarSinProteccionPDF")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaFalloPago As Date?
        Get
            Return _FechaFalloPago
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaFalloPago")
            _FechaFalloPago = StructuralObject.SetValidValue(value, "FechaFalloPago")
            ReportPropertyChanged("FechaFalloPago")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property NumeroSellado As String
        Get
            Return _NumeroSellado
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroSellado")
            _NumeroSellado = StructuralObject.SetValidValue(value, True, "NumeroSellado")
            ReportPropertyChanged("NumeroSellado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property TipoSello As Integer?
        Get
            Return _TipoSello
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("TipoSello")
            ' TipoSello stores a TipoSelladoEnum value as an integer. DescripcionTipoSellado turns
            ' it back into the enum member's name.
            _TipoSello = StructuralObject.SetValidValue(value, "TipoSello")
            ReportPropertyChanged("TipoSello")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property CodigoVerificacionSeguro As String
        Get
            Return _CodigoVerificacionSeguro
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoVerificacionSeguro")
            _CodigoVerificacionSeguro = StructuralObject.SetValidValue(value, True, "CodigoVerificacionSeguro")
            ReportPropertyChanged("CodigoVerificacionSeguro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idDocumentoOriginal As Integer?
        Get
            Return _idDocumentoOriginal
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idDocumentoOriginal")
            _idDocumentoOriginal = StructuralObject.SetValidValue(value, "idDocumentoOriginal")
            ReportPropertyChanged("idDocumentoOriginal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property PendienteRevisionSOLDEREL As Boolean
        Get
            Return _PendienteRevisionSOLDEREL
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PendienteRevisionSOLDEREL")
            _PendienteRevisionSOLDEREL = StructuralObject.SetValidValue(value, "PendienteRevisionSOLDEREL")
            ReportPropertyChanged("PendienteRevisionSOLDEREL")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaError As Date?
        Get
            Return _FechaError
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaError")
            _FechaError = StructuralObject.SetValidValue(value, "FechaError")
            ReportPropertyChanged("FechaError")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property TipoError As Integer?
        Get
            Return _TipoError
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("TipoError")
            ' TipoError is read only by Estado, for state 11, where a positive value is shown
            ' through its TipoErrorEnum name.
            _TipoError = StructuralObject.SetValidValue(value, "TipoError")
            ReportPropertyChanged("TipoError")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Navigation collections follow one pattern. The getter asks the RelationshipManager for the
    ''' end of the named association tracked for this entity. The setter initializes that end only
    ''' from a non-Nothing collection; Nothing is ignored and leaves the current end in place.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_archivosadjuntos_Documentos", "archivosadjuntos")>
    Public Property archivosadjuntos As EntityCollection(Of archivosadjuntos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of archivosadjuntos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "archivosadjuntos")
        End Get
        Set(value As EntityCollection(Of archivosadjuntos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of archivosadjuntos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "archivosadjuntos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' ArqInter rows feed Colegiados and Arquitectos. Each row's Colegiados must be loaded for
    ''' those texts to be built.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "ArqInter_Documentos", "ArqInter")>
    Public Property ArqInter As EntityCollection(Of ArqInter)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Documentos", "ArqInter")
        End Get
        Set(value As EntityCollection(Of ArqInter))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Documentos", "ArqInter", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' calculoscostesvisado backs PEMProyecto, CoeficienteActualizacion, Modulo, ObraOficial,
    ''' CoeficienteLocalizacion and the cost in NumeroExpediente_CD_Doc_Tipo. Its rows carry a
    ''' CalculoOficial flag that several of those members sort or filter on.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_calculoscostesvisado_Documentos", "calculoscostesvisado")>
    Public Property calculoscostesvisado As EntityCollection(Of calculoscostesvisado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calculoscostesvisado)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "calculoscostesvisado")
        End Get
        Set(value As EntityCollection(Of calculoscostesvisado))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calculoscostesvisado)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "calculoscostesvisado", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Colaboradores_Documentos", "Colaboradores")>
    Public Property Colaboradores As EntityCollection(Of Colaboradores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colaboradores)("BRISATRAModel.FK_Colaboradores_Documentos", "Colaboradores")
        End Get
        Set(value As EntityCollection(Of Colaboradores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colaboradores)("BRISATRAModel.FK_Colaboradores_Documentos", "Colaboradores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only datosadicionalesdocumentos end that the proxy properties near the end of
    ''' the class use. They read its first row and add a row when it is empty.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos", "datosadicionalesdocumentos")>
    Public Property datosadicionalesdocumentos As EntityCollection(Of datosadicionalesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "datosadicionalesdocumentos")
        End Get
        Set(value As EntityCollection(Of datosadicionalesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "datosadicionalesdocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' datosadicionalesdocumentos1, 2 and 3 reach the same entity type through three other
    ''' associations, suffixed Documentos1, Documentos2 and Documentos3. Nothing in this class reads
    ''' those three ends.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos1", "datosadicionalesdocumentos")>
    Public Property datosadicionalesdocumentos1 As EntityCollection(Of datosadicionalesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "datosadicionalesdocumentos")
        End Get
        Set(value As EntityCollection(Of datosadicionalesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "datosadicionalesdocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos2", "datosadicionalesdocumentos")>
    Public Property datosadicionalesdocumentos2 As EntityCollection(Of datosadicionalesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "datosadicionalesdocumentos")
        End Get
        Set(value As EntityCollection(Of datosadicionalesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "datosadicionalesdocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos3", "datosadicionalesdocumentos")>
    Public Property datosadicionalesdocumentos3 As EntityCollection(Of datosadicionalesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "datosadicionalesdocumentos")
        End Get
        Set(value As EntityCollection(Of datosadicionalesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosadicionalesdocumentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "datosadicionalesdocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FechaDescargaUsuarioSaetas filters these download rows by user id.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_DescargasOrganismos_DescargasOrganismos", "DescargasOrganismos")>
    Public Property DescargasOrganismos As EntityCollection(Of DescargasOrganismos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DescargasOrganismos)("BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "DescargasOrganismos")
        End Get
        Set(value As EntityCollection(Of DescargasOrganismos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DescargasOrganismos)("BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "DescargasOrganismos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desglosecontenidodocumento_Documentos", "desglosecontenidodocumento")>
    Public Property desglosecontenidodocumento As EntityCollection(Of desglosecontenidodocumento)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desglosecontenidodocumento)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "desglosecontenidodocumento")
        End Get
        Set(value As EntityCollection(Of desglosecontenidodocumento))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desglosecontenidodocumento)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "desglosecontenidodocumento", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detallesmovimientoscaja_Documentos", "detallesmovimientoscaja")>
    Public Property detallesmovimientoscaja As EntityCollection(Of detallesmovimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_Documentos", "detallesmovimientoscaja")
        End Get
        Set(value As EntityCollection(Of detallesmovimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_Documentos", "detallesmovimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Self association FK_Documentos_Documentos. Documentos1 is its many end, and Documentos2
    ''' below is its single end. DocumentoOriginal gives Documentos2 a second name.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_Documentos", "Documentos1")>
    Public Property Documentos1 As EntityCollection(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos1")
        End Get
        Set(value As EntityCollection(Of Documentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos1", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_Documentos", "Documentos")>
    Public Property Documentos2 As Documentos
        Get
            ' Value is Nothing when no related document exists or the reference has not been
            ' loaded. Whether it loads on first access depends on the context's lazy-loading
            ' setting. The setter assigns through the same EntityReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for Load, IsLoaded or EntityKey. Browsable(False) keeps
    ''' it out of property grids. As with the collections, a Nothing value is ignored.
    ''' </summary>
    <Browsable(False), DataMember()>
    Public Property Documentos2Reference As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_Documentos_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_Enumeraciones", "Enumeraciones")>
    Public Property Enumeraciones As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Documentos_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Documentos_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property EnumeracionesReference As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Documentos_Enumeraciones", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Documentos_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' estadoscolegio is the current-state entity that ColorEstado, EstadoCOAS,
    ''' ObtieneEstadosSiguientes and PermiteRecalculo reach without a null check. With
    ''' idEstadoActual set, it has to be available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_estadoscolegio", "estadoscolegio")>
    Public Property estadoscolegio As estadoscolegio
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_Documentos_estadoscolegio", "estadoscolegio").Value
        End Get
        Set(value As estadoscolegio)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_Documentos_estadoscolegio", "estadoscolegio").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property estadoscolegioReference As EntityReference(Of estadoscolegio)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_Documentos_estadoscolegio", "estadoscolegio")
        End Get
        Set(value As EntityReference(Of estadoscolegio))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_Documentos_estadoscolegio", "estadoscolegio", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' TiposDocumentos is read by Estado, for states 7, 9 and 12, when idTipoDocumento has a value.
    ''' It is also read at the start of FicherosDelDocumento.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_TiposDocumentos", "TiposDocumentos")>
    Public Property TiposDocumentos As TiposDocumentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "TiposDocumentos").Value
        End Get
        Set(value As TiposDocumentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "TiposDocumentos").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property TiposDocumentosReference As EntityReference(Of TiposDocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "TiposDocumentos")
        End Get
        Set(value As EntityReference(Of TiposDocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "TiposDocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' NumeroExpediente_CD_Doc_Tipo reads Descripcion from tiposdocumentosSOLDEREL. PagoBloqueado
    ''' reads SiOtrosPendientesBloquearPago from it and checks it for Nothing first.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")>
    Public Property tiposdocumentosSOLDEREL As tiposdocumentosSOLDEREL
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value
        End Get
        Set(value As tiposdocumentosSOLDEREL)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property tiposdocumentosSOLDERELReference As EntityReference(Of tiposdocumentosSOLDEREL)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")
        End Get
        Set(value As EntityReference(Of tiposdocumentosSOLDEREL))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos is the parent work. Estado, PendientePago, NumeroExpedienteNumDoc,
    ''' NumeroExpediente_CD_Doc_Tipo, ObtieneEstadosSiguientes, OtrosDocumentosDelTrabajo,
    ''' DocumentosDelTrabajo and PagoBloqueado all go through it. Of these, only PendientePago
    ''' checks it for Nothing.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_Trabajos", "Trabajos")>
    Public Property Trabajos As Trabajos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_Documentos_Trabajos", "Trabajos").Value
        End Get
        Set(value As Trabajos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_Documentos_Trabajos", "Trabajos").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property TrabajosReference As EntityReference(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_Documentos_Trabajos", "Trabajos")
        End Get
        Set(value As EntityReference(Of Trabajos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_Documentos_Trabajos", "Trabajos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_documentosconsultas_Documentos", "documentosconsultas")>
    Public Property documentosconsultas As EntityCollection(Of documentosconsultas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosconsultas)("BRISATRAModel.FK_documentosconsultas_Documentos", "documentosconsultas")
        End Get
        Set(value As EntityCollection(Of documentosconsultas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosconsultas)("BRISATRAModel.FK_documentosconsultas_Documentos", "documentosconsultas", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estructurasdocumentos_Documentos", "estructurasdocumentos")>
    Public Property estructurasdocumentos As estructurasdocumentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estructurasdocumentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "estructurasdocumentos").Value
        End Get
        Set(value As estructurasdocumentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estructurasdocumentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "estructurasdocumentos").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property estructurasdocumentosReference As EntityReference(Of estructurasdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estructurasdocumentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "estructurasdocumentos")
        End Get
        Set(value As EntityReference(Of estructurasdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estructurasdocumentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "estructurasdocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' facturasemitidas is split by series code: "TSP" invoices feed PendientePago and all other
    ''' series feed ImportePagado. Each invoice's seriesfacturas must be loaded.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_facturasemitidas_Documentos", "facturasemitidas")>
    Public Property facturasemitidas As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Documentos", "facturasemitidas")
        End Get
        Set(value As EntityCollection(Of facturasemitidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Documentos", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FicherosColegiados drives FechaUltimoEnvio, Autores, EliminarPermitido and the document
    ''' filters of the work. A file counts as sent when its FechaEnvio has a value.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FicherosColegiados_Documentos", "FicherosColegiados")>
    Public Property FicherosColegiados As EntityCollection(Of FicherosColegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Documentos", "FicherosColegiados")
        End Get
        Set(value As EntityCollection(Of FicherosColegiados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Documentos", "FicherosColegiados", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FicherosRecibidos_Documentos", "FicherosColegio")>
    Public Property FicherosColegio As EntityCollection(Of FicherosColegio)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "FicherosColegio")
        End Get
        Set(value As EntityCollection(Of FicherosColegio))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "FicherosColegio", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionesdocumentos_Documentos", "gestionesdocumentos")>
    Public Property gestionesdocumentos As EntityCollection(Of gestionesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "gestionesdocumentos")
        End Get
        Set(value As EntityCollection(Of gestionesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "gestionesdocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_historicosestados_Documentos", "historicosestados")>
    Public Property historicosestados As EntityCollection(Of historicosestados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_Documentos", "historicosestados")
        End Get
        Set(value As EntityCollection(Of historicosestados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_Documentos", "historicosestados", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_minutas_Documentos", "minutas")>
    Public Property minutas As EntityCollection(Of minutas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Documentos", "minutas")
        End Get
        Set(value As EntityCollection(Of minutas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Documentos", "minutas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' NumeroNotasVisado counts these notes, but only those of Tipo 0.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_notasvisado_Documentos", "notasvisado")>
    Public Property notasvisado As EntityCollection(Of notasvisado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of notasvisado)("BRISATRAModel.FK_notasvisado_Documentos", "notasvisado")
        End Get
        Set(value As EntityCollection(Of notasvisado))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of notasvisado)("BRISATRAModel.FK_notasvisado_Documentos", "notasvisado", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Pagos_Documentos", "Pagos")>
    Public Property Pagos As EntityCollection(Of Pagos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Pagos)("BRISATRAModel.FK_Pagos_Documentos", "Pagos")
        End Get
        Set(value As EntityCollection(Of Pagos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Pagos)("BRISATRAModel.FK_Pagos_Documentos", "Pagos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_pagosanticipados_Documentos", "pagosanticipados")>
    Public Property pagosanticipados As EntityCollection(Of pagosanticipados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagosanticipados)("BRISATRAModel.FK_pagosanticipados_Documentos", "pagosanticipados")
        End Get
        Set(value As EntityCollection(Of pagosanticipados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagosanticipados)("BRISATRAModel.FK_pagosanticipados_Documentos", "pagosanticipados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' ObjectEstadosSiguientes only checks whether any row exists here, and only for the ANULADO
    ''' state, to choose between REGISTRO and NUMDOC as the next state.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_registroencadenado_Documentos", "registroencadenado")>
    Public Property registroencadenado As EntityCollection(Of registroencadenado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registroencadenado)("BRISATRAModel.FK_registroencadenado_Documentos", "registroencadenado")
        End Get
        Set(value As EntityCollection(Of registroencadenado))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registroencadenado)("BRISATRAModel.FK_registroencadenado_Documentos", "registroencadenado", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Documents relate to one another through relacionesentredocumentos rows under two
    ''' associations. This end, ending in DocumentoHijo, is exposed as RelacionesComoHijo. The next
    ''' one, ending in DocumentoPadre, is exposed as RelacionesComoPadre.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_relacionesentredocumentos_DocumentoHijo", "relacionesentredocumentos")>
    Public Property relacionesentredocumentos As EntityCollection(Of relacionesentredocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of relacionesentredocumentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "relacionesentredocumentos")
        End Get
        Set(value As EntityCollection(Of relacionesentredocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of relacionesentredocumentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "relacionesentredocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_relacionesentredocumentos_DocumentoPadre", "relacionesentredocumentos")>
    Public Property relacionesentredocumentos1 As EntityCollection(Of relacionesentredocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of relacionesentredocumentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "relacionesentredocumentos")
        End Get
        Set(value As EntityCollection(Of relacionesentredocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of relacionesentredocumentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "relacionesentredocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Propiedades rows feed Promotores, which reads each row's Entidades.RazonSocialCIF.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "Propiedades_Documentos", "Propiedades")>
    Public Property Propiedades As EntityCollection(Of Propiedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Propiedades)("BRISATRAModel.Propiedades_Documentos", "Propiedades")
        End Get
        Set(value As EntityCollection(Of Propiedades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Propiedades)("BRISATRAModel.Propiedades_Documentos", "Propiedades", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Black when there is no current state. Otherwise the estadoscolegio navigation must be
    ''' loaded, since it is read without a null check.
    ''' </summary>
    ' Read-only, so never in an XML snapshot; ignored so that serializing a document does not
    ' load the WPF type, which cannot be loaded where WPF does not run.
    <Xml.Serialization.XmlIgnore>
    ReadOnly Property ColorEstado As System.Windows.Media.Brush
        Get
            If Not idEstadoActual.HasValue Then
                Return System.Windows.Media.Brushes.Black
            Else
                ' Whether a state exists is judged from idEstadoActual, while the colour comes
                ' from the navigation. The id and the loaded state entity therefore have to
                ' describe the same state.
                Return Me.estadoscolegio.ColorEstado
            End If
        End Get
    End Property

    ''' <summary>
    ''' Looks up the description of idEstadoActual in ListadoEstadosCOAS, reached through
    ''' estadoscolegio, and returns "" when there is no current state. First throws
    ''' InvalidOperationException when the id is missing from that list.
    ''' </summary>
    ReadOnly Property EstadoCOAS As String
        Get
            If idEstadoActual.HasValue Then
                Return estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.idEstadoColegio = idEstadoActual).Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property FechaUltimoEnvio As Date?
        Get
            ' Any runs first so that First never meets an empty sequence. Only files with a
            ' FechaEnvio count. For three files of which two were sent, the later of the two send
            ' times is returned and the unsent file is ignored.
            If FicherosColegiados.Any(Function(x) x.FechaEnvio.HasValue) Then
                Return FicherosColegiados.Where(Function(x) x.FechaEnvio.HasValue).OrderByDescending(Function(x) x.FechaEnvio).First.FechaEnvio
            Else
                Return Nothing
            End If
        End Get
    End Property

    ReadOnly Property ClaveDescarga As String
        Get
            ' On a Nullable, idEstado = 9 gives Nothing when idEstado is Nothing, and the If
            ' treats that as False. A document with no state therefore gets "* NO DISPONIBLE *",
            ' as does one with an empty NRL. State 9 is the one Estado labels VISADO or
            ' REGISTRADO.
            If idEstado = 9 AndAlso NRL IsNot Nothing AndAlso NRL <> "" Then
                Return CoasCrypt.Crypt.ObtieneCodigoDescarga(NRL, "CLAVE_DESCARGA_PLACEHOLDER".ToCharArray)
            Else
                Return "* NO DISPONIBLE *"
            End If
        End Get
    End Property

    ReadOnly Property FechaDescargaUsuarioSaetas As Date?
        Get
            ' Matches download rows against the shared Utilidades.idUsuario, so the result changes
            ' with that value rather than with this document alone. When several rows match, the
            ' first in collection order is returned, which is not necessarily the latest. Any and
            ' First each walk the collection.
            If DescargasOrganismos.Any(Function(x) x.idUsuarioSaetas = Utilidades.idUsuario) Then
                Return DescargasOrganismos.First(Function(x) x.idUsuarioSaetas = Utilidades.idUsuario).FechaDescarga
            Else
                Return Nothing
            End If
        End Get
    End Property

    ReadOnly Property DescripcionTipoDocumentoExtendida As String
        Get
            ' A SOLDEREL type wins. Otherwise the ordinary type is used, and its own description
            ' is returned unless PedirDescripcion is set and DescripcionTipoDocumento has text.
            ' For example, a type with PedirDescripcion and the text "Anexo" gives "Anexo", the
            ' same type with no text gives the type's Descripcion, and no type ids at all gives
            ' "".
            If idTipoDocumentoSOLDEREL.HasValue Then
                ' The list is read from BRISATRAEntities, not from the tiposdocumentosSOLDEREL
                ' navigation, so this works with the navigation unloaded. First throws when the id
                ' is absent from the list.
                Dim TipoCOAS = BRISATRAEntities.ListaTiposDocumentosSOLDEREL.First(Function(x) x.idTipoDocumentosSOLDEREL = idTipoDocumentoSOLDEREL)
                Return TipoCOAS.Descripcion
            ElseIf idTipoDocumento.HasValue Then
                Dim Tipo = BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento)
                If Tipo.PedirDescripcion Then
                    ' NothingAVacio lets a Nothing description compare as empty, so Nothing and ""
                    ' both fall back to the type's text.
                    If NothingAVacio(DescripcionTipoDocumento) = "" Then
                        Return Tipo.Descripcion
                    Else
                        Return DescripcionTipoDocumento
                    End If
                Else
                    Return Tipo.Descripcion
                End If
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' True exactly when the document's type asks for a free-text description, which lets a view
    ''' enable the edit box. With no idTipoDocumento it is False. The type is looked up in the same
    ''' list as above, and First throws on an unknown id.
    ''' </summary>
    ReadOnly Property DescripcionTipoDocumentoModificable As Boolean
        Get
            If idTipoDocumento.HasValue Then
                Dim Tipo = BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento)
                Return Tipo.PedirDescripcion
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Binding wrapper over DescripcionTipoDocumento. It exposes the free text only when the
    ''' document type has PedirDescripcion set, and returns "" otherwise. idTipoDocumento must match
    ''' an entry of BRISATRAEntities.ListaTiposDocumentos, or First throws.
    ''' </summary>
    Property DescripcionTipoDocumentoTmp As String
        Get
            If idTipoDocumento.HasValue Then
                Dim Tipo = BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento)
                If Tipo.PedirDescripcion Then
                    Return NothingAVacio(DescripcionTipoDocumento)
                Else
                    ' Reading this property has a side effect. When the type takes no free text,
                    ' the getter clears DescripcionTipoDocumento through its setter, which reports
                    ' a change to the context, so just displaying the value can modify the entity.
                    DescripcionTipoDocumento = ""
                    Return ""
                End If
            Else
                Return ""
            End If
        End Get
        Set(value As String)
            DescripcionTipoDocumento = value
            ' DescripcionTipoDocumento's setter reports only its own name. This wrapper therefore
            ' raises its own notification for views bound to DescripcionTipoDocumentoTmp.
            OnPropertyChanged("DescripcionTipoDocumentoTmp")
        End Set
    End Property

    ''' <summary>
    ''' Call this after idTipoDocumento changes. The type decides what the Tmp getter returns, but
    ''' nothing else notifies under this name, so bound views would otherwise keep the old text.
    ''' </summary>
    Sub ActualizaDescripcionTipoDocumentoTmp()
        OnPropertyChanged("DescripcionTipoDocumentoTmp")
    End Sub

    ''' <summary>
    ''' Raises a notification only for Modulo, which is computed from calculoscostesvisado and has
    ''' none of its own. Call it after the calculation rows change.
    ''' </summary>
    Sub RefrescaCamposSoloLectura()
        OnPropertyChanged("Modulo")
    End Sub

    ''' <summary>
    ''' Turns stamp code text into a TipoSelladoEnum. Dots are removed and the rest is converted to
    ''' an integer, so "2.1" becomes "21", which is SELLO_VERDE. The literal "1P" is checked on the
    ''' raw input and maps to SELLO_1_PRIMA. Any failure, such as Nothing input or non-numeric text,
    ''' ends in the Catch and gives SIN_SELLO. A number with no named member, such as "5", is cast
    ''' without error and comes back as the bare value 5.
    ''' </summary>
    Public Shared Function ObtieneTipoSello(TipoSelloHP As String) As Documentos.TipoSelladoEnum
        Try
            Dim Tipo = TipoSelloHP.Replace(".", "")
            If TipoSelloHP = "1P" Then
                Return Documentos.TipoSelladoEnum.SELLO_1_PRIMA
            End If
            Return CType(CInt(Tipo), Documentos.TipoSelladoEnum)
        Catch ex As Exception
            Return Documentos.TipoSelladoEnum.SIN_SELLO
        End Try
    End Function

    ''' <summary>
    ''' Returns the states the document may move to, but only for works whose idTipoActuacion is 3.
    ''' For other works it returns Nothing rather than an empty list, so callers must test for
    ''' Nothing. idTipoActuacion.Value throws when the work has no type.
    ''' </summary>
    Function ObtieneEstadosSiguientes() As List(Of estadoscolegio)
        If Trabajos.idTipoActuacion.Value = 3 Then
            Dim Codigos As New List(Of String)
            If idEstadoActual.HasValue Then
                ' Transition table keyed on the current state's Codigo. A code not listed leaves
                ' Codigos empty, and the result is then an empty list. ANULADO leads to REGISTRO
                ' when registroencadenado has rows, and to NUMDOC otherwise.
                Select Case estadoscolegio.Codigo
                    Case "NUMDOC"
                        Codigos.Add("ANULADO")
                    Case "PARTEC"
                        Codigos.Add("ANULADO")
                        Codigos.Add("NUMDOC")
                    Case "COBRADO"
                        Codigos.Add("ANULADO")
                    Case "ANULADO"
                        If registroencadenado.Any Then
                            Codigos.Add("REGISTRO")
                        Else
                            Codigos.Add("NUMDOC")
                        End If
                    Case "REGISTRO"
                        Codigos.Add("ANULADO")
                    Case "SELLADO"
                        Codigos.Add("ANULADO")
                        Codigos.Add("NUMDOC")
                End Select
            Else
                ' A document with no current state can only start at NUMDOC.
                Codigos.Add("NUMDOC")
            End If
            ' The filter keeps the order of ListadoEstadosCOAS, not the order in which codes were
            ' added. For PARTEC, ANULADO and NUMDOC come back in that list's order.
            Return estadoscolegio.ListadoEstadosCOAS.Where(Function(x) Codigos.Contains(x.Codigo)).ToList
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Maps idEstado, not idEstadoActual, to a fixed label. Nothing, and any number without a case
    ''' such as 13, gives "* DESCONOCIDO *".
    ''' </summary>
    ReadOnly Property Estado As String
        Get
            If Not idEstado.HasValue Then
                Return "* DESCONOCIDO *"
            Else
                Select Case idEstado.Value
                    Case 0 : Return "SIN ESTADO"
                    Case 1 : Return "ANULADO"
                    Case 2 : Return "EN PREPARACION"
                    Case 3 : Return "FALTA ALGUNA FIRMA"
                    Case 4 : Return "PENDIENTE ENVIO"
                    Case 5 : Return "ENVIANDO O EN COLA"
                    Case 6 : Return "ERROR EN ENVÍO"
                    Case 7
                        ' For states 7, 9 and 12, the VISADO wording is used only when the work's
                        ' idTipoActuacion is VISADO and the type code is not "COMUN.ENCARGO
                        ' PROF."; otherwise the REGISTRO wording is used. And does not
                        ' short-circuit, but TiposDocumentos is read only when idTipoDocumento has
                        ' a value. A work with no idTipoActuacion gives a Nothing comparison,
                        ' which the If treats as False, so it gets the REGISTRO wording.
                        If Trabajos.idTipoActuacion = Trabajos.TipoActuacionEnum.VISADO And Not (idTipoDocumento.HasValue AndAlso TiposDocumentos.Codigo = "COMUN.ENCARGO PROF.") Then Return "PENDIENTE VISADO"
                        Return "PENDIENTE REGISTRO"
                    Case 8 : Return "CAJA"
                    Case 9
                        If Trabajos.idTipoActuacion = Trabajos.TipoActuacionEnum.VISADO And Not (idTipoDocumento.HasValue AndAlso TiposDocumentos.Codigo = "COMUN.ENCARGO PROF.") Then Return "VISADO"
                        Return "REGISTRADO"
                    Case 12
                        If Trabajos.idTipoActuacion = Trabajos.TipoActuacionEnum.VISADO And Not (idTipoDocumento.HasValue AndAlso TiposDocumentos.Codigo = "COMUN.ENCARGO PROF.") Then Return "VISADO (SIN FIC. FIRMADO)"
                        Return "REGISTRADO (SIN FIC. FIRMADO)"
                    Case 10 : Return "PENDIENTE POR NOTA VISADO"
                    Case 11
                        ' A positive TipoError is shown as its enum name, with "__" turned into ".
                        ' " and then "_" into a space. The value 100 therefore reads "DOCUMENTO
                        ' RECHAZADO. FIRMAS DIGITALES ERRONEAS O NO APORTADAS". The double
                        ' underscore must be replaced first, or it would become two spaces. A
                        ' value with no member prints as its digits.
                        If TipoError.HasValue AndAlso TipoError.Value > 0 Then
                            Return CType(TipoError.Value, Documentos.TipoErrorEnum).ToString.Replace("__", ". ").Replace("_", " ")
                        End If
                        Return "FICHERO RECIBIDO CORRUPTO"
                End Select
                Return "* DESCONOCIDO *"
            End If
        End Get
    End Property

    ReadOnly Property Colegiados As String
        Get
            ' The text is built once and kept, so later changes to ArqInter are not reflected
            ' while the cache holds text. When ArqInter is empty, the cache stays empty and the
            ' loop runs again on the next read.
            If _Colegiados = "" Then
                For Each arq In ArqInter
                    _Colegiados += ", " + arq.Colegiados.ApellidosNombreNumeroColegiado
                Next
                If _Colegiados <> "" Then
                    ' Each name was prefixed with ", ", so Substring(2) drops the leading
                    ' separator. Two architects A and B give ", A, B" and then "A, B".
                    _Colegiados = _Colegiados.Substring(2)
                    Return _Colegiados
                Else
                    Return ""
                End If
            Else
                Return _Colegiados
            End If
        End Get
    End Property

    ReadOnly Property Promotores As String
        Get
            ' Same scheme as Colegiados, over Propiedades and using each entity's RazonSocialCIF.
            ' Every Propiedades row needs its Entidades loaded.
            If _Promotores = "" Then
                For Each prop In Propiedades
                    _Promotores += ", " + prop.Entidades.RazonSocialCIF
                Next
                If _Promotores <> "" Then
                    _Promotores = _Promotores.Substring(2)
                    Return _Promotores
                Else
                    Return ""
                End If
            Else
                Return _Promotores
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives the first six characters of what crypt.SHA1ASCII returns for a fixed prefix, a dot and
    ''' NumeroExpedienteDocumento. It is "" when there is no number. Substring(0, 6) throws if that
    ''' call returns fewer than six characters.
    ''' </summary>
    ReadOnly Property CodigoAutorizacion As String
        Get
            If NothingAVacio(NumeroExpedienteDocumento) <> "" Then
                Return crypt.SHA1ASCII("SALT_PLACEHOLDER." + NumeroExpedienteDocumento).Substring(0, 6)
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Cache behind FicherosDelDocumento. It is not mapped, so it is never written to the store.
    ''' </summary>
    Private _FicherosDelDocumento As List(Of FicheroDocumento)
    Public Property FicherosDelDocumento As List(Of FicheroDocumento)
        Get
            ' An exception in the getter, such as one from deserializing Estructura, returns
            ' Nothing. Because the cache stays Nothing after a failure, the next read tries again.
            Try
                If TiposDocumentos IsNot Nothing Then
                    Select Case CType(TiposDocumentos.Clase, TiposDocumentos.ClaseTipoDocumentoEnum)
                        Case TiposDocumentos.ClaseTipoDocumentoEnum.ADHESION_GUMA
                    End Select
                End If

                ' Deserialization happens only while the cache is empty and Estructura has text.
                ' After that the same list instance is returned, so edits made through one reader
                ' are seen by all. Assigning the property replaces the cache but does not write
                ' Estructura back.
                If _FicherosDelDocumento Is Nothing AndAlso NothingAVacio(Estructura) <> "" Then
                    _FicherosDelDocumento = deserializar(Estructura, GetType(List(Of FicheroDocumento)))
                End If
                Return _FicherosDelDocumento
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As List(Of FicheroDocumento))
            _FicherosDelDocumento = value
        End Set
    End Property

    ''' <summary>
    ''' Rows whose DocumentoPadre end is this document. DocumentosQueAnula reads the same
    ''' collection.
    ''' </summary>
    ReadOnly Property RelacionesComoPadre As EntityCollection(Of relacionesentredocumentos)
        Get
            Return Me.relacionesentredocumentos1
        End Get
    End Property


    ''' <summary>
    ''' Rows whose DocumentoHijo end is this document.
    ''' </summary>
    ReadOnly Property RelacionesComoHijo As EntityCollection(Of relacionesentredocumentos)
        Get
            Return Me.relacionesentredocumentos
        End Get
    End Property

    ''' <summary>
    ''' Not mapped and not a DataMember. When it has a value, it overrides the invoice sum in
    ''' PendientePago for works that are not of type REGISTRO.
    ''' </summary>
    Public Property PendientePagoHP As Double?


    ''' <summary>
    ''' Takes the sequence number from the second dash-separated part of NumeroExpedienteDocumento
    ''' and converts it implicitly to Integer, so "A-12-3" gives 12. No dash (index 1 out of range)
    ''' or a non-numeric part ends in the Catch and gives 0, as does an empty number.
    ''' </summary>
    ReadOnly Property Orden As Integer
        Get
            Try
                If NothingAVacio(NumeroExpedienteDocumento) <> "" Then
                    Return NumeroExpedienteDocumento.Split("-")(1)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ReadOnly Property PendientePago As Double
        Get
            ' A document whose work is not available owes 0.
            If Trabajos IsNot Nothing Then
                ' REGISTRO works owe nothing once an advance payment reference exists, and owe
                ' ImporteGastos otherwise. Other works use PendientePagoHP when it is set, or else
                ' the sum of TotalFactura over invoices in the "TSP" series. Sum over no invoices
                ' gives 0.
                If Trabajos.idTipoActuacion = Trabajos.TipoActuacionEnum.REGISTRO Then
                    If NothingAVacio(ReferenciaPagoAnticipado) <> "" Then
                        Return 0
                    Else
                        Return ImporteGastos
                    End If
                Else
                    If PendientePagoHP.HasValue Then
                        Return PendientePagoHP.Value
                    Else
                        Return facturasemitidas.Where(Function(x) x.seriesfacturas.Codigo = "TSP").Sum(Function(x) x.TotalFactura)
                    End If
                End If
            End If
            Return 0
        End Get
    End Property

    ReadOnly Property ImportePagado As Double?
        Get

            ' The complement of PendientePago's filter: only invoices outside the "TSP" series
            ' count. Returning Nothing when there are none keeps "no such invoices" apart from
            ' "invoices with nothing paid", which sums to 0.
            Dim SoloHP = facturasemitidas.Where(Function(x) x.seriesfacturas.Codigo <> "TSP").ToList
            If SoloHP.Count > 0 Then
                Return SoloHP.Sum(Function(x) x.ImportePagado)
            Else
                Return Nothing
            End If

        End Get
    End Property

    ReadOnly Property DescripcionTipoSellado As String
        Get
            ' A stored number with no TipoSelladoEnum member prints as its digits.
            If TipoSello.HasValue Then
                Return CType(TipoSello.Value, Documentos.TipoSelladoEnum).ToString
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property NumeroNotasVisado As Integer
        Get
            ' Only notes with Tipo 0 are counted; notes of any other type are ignored.
            Return notasvisado.Where(Function(x) x.Tipo = 0).Count
        End Get
    End Property


    ReadOnly Property NumeroExpedienteNumDoc As String
        Get
            ' Trim removes the trailing space when Documento is Nothing or empty. Trabajos must be
            ' available.
            Return (Trabajos.NumeroExpediente + " " + NothingAVacio(Documento)).Trim
        End Get
    End Property

    ''' <summary>
    ''' Expediente number, document, cost and COAS type in one line. The cost is ControlDocumental
    ''' of the official calculation, or 0 when there is none. It is formatted with "c2", so the
    ''' currency symbol and separators follow the current culture. tiposdocumentosSOLDEREL must be
    ''' loaded.
    ''' </summary>
    ReadOnly Property NumeroExpediente_CD_Doc_Tipo As String
        Get
            Dim Coste As Double = 0
            ' If several calculations are marked official, the first one in collection order
            ' supplies the cost.
            Dim CalculoOficial = calculoscostesvisado.Where(Function(x) x.CalculoOficial).FirstOrDefault
            If CalculoOficial IsNot Nothing Then Coste = CalculoOficial.ControlDocumental

            Return (Trabajos.NumeroExpediente + " " + NothingAVacio(Documento)).Trim + " (" + Coste.ToString("c2") + ") " + tiposdocumentosSOLDEREL.Descripcion

        End Get
    End Property


    ReadOnly Property NumeroExpedienteDocumentoNumDoc As String
        Get
            ' Both parts go through NothingAVacio, so a document with neither value gives "".
            Return (NothingAVacio(NumeroExpedienteDocumento) + " " + NothingAVacio(Documento)).Trim
        End Get
    End Property

    ReadOnly Property Autores As String
        Get
            ' Uses only the file with the highest NumeroFichero and names the signers whose
            ' HaFirmado is True. No signers gives "", one gives "Autor: X", and two or more give
            ' "Autores: X - Y". That file's Firmantes and their Colegiados must be loaded.
            Dim UltimoFichero = FicherosColegiados.OrderByDescending(Function(x) x.NumeroFichero).FirstOrDefault
            If UltimoFichero IsNot Nothing Then
                Dim Ls = UltimoFichero.Firmantes.Where(Function(x) x.HaFirmado).Select(Function(x) x.Colegiados.RazonSocial).ToList
                Select Case Ls.Count
                    Case 0 : Return ""
                    Case 1 : Return "Autor: " + Ls.First
                    Case Else : Return "Autores: " + String.Join(" - ", Ls)
                End Select
            Else
                Return ""
            End If
        End Get
    End Property


    ReadOnly Property Arquitectos As String
        Get
            Try
                Dim L As String = ""

                If ArqInter.Count > 0 Then
                    For Each aa In ArqInter
                        L += aa.Colegiados.RazonSocial + "; "
                    Next
                    ' Each name ends in "; ", so A and B give "A; B; ". Trim leaves "A; B;", and
                    ' TrimEnd removes the final semicolon. Any exception, such as one from an
                    ' unloaded Colegiados, gives "" instead.
                    Return L.Trim.TrimEnd(";")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Second name for Documentos2, the single end of FK_Documentos_Documentos. Setting it goes
    ''' through that EntityReference.
    ''' </summary>
    Property DocumentoOriginal As Documentos
        Get
            Return Documentos2
        End Get
        Set(value As Documentos)
            Documentos2 = value
        End Set
    End Property

    ReadOnly Property EliminarPermitido As Boolean
        Get
            ' Deletion is refused only when some file has been sent and there is no advance
            ' payment reference. A document with sent files and a reference, or with no sent file
            ' at all, may be deleted.
            Return Not (FicherosColegiados.Any(Function(y) y.FechaEnvio.HasValue) AndAlso NothingAVacio(ReferenciaPagoAnticipado) = "")
        End Get
    End Property

    Function OtrosDocumentosDelTrabajo() As List(Of Documentos)
        ' Returns the documents of the same work, other than this one by idDocumento, that have at
        ' least one sent file.
        Return Trabajos.Documentos.Where(Function(x) x.idDocumento <> idDocumento AndAlso x.FicherosColegiados.Any(Function(y) y.FechaEnvio.HasValue)).ToList
    End Function

    ''' <summary>
    ''' Transient flag that is not mapped. In this class only DocumentosDelTrabajo sets it, and only
    ''' to True, to mark which entry of the returned list is the current document.
    ''' </summary>
    Public Property DocumentoActual_TMP As Boolean

    Function DocumentosDelTrabajo() As List(Of Documentos)
        ' Keeps documents that have an expediente number or a sent file. The current document must
        ' pass that test itself, or First on the next line throws InvalidOperationException.
        Dim retorno = Trabajos.Documentos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing OrElse x.FicherosColegiados.Any(Function(y) y.FechaEnvio.HasValue)).ToList
        Dim doc = retorno.Where(Function(x) x.idDocumento = idDocumento).First
        ' The flag is set on the matching instance from the work's collection. Within one context,
        ' identity resolution makes that the same object as Me.
        doc.DocumentoActual_TMP = True
        Return retorno
    End Function


    Function DocumentosQueAnula() As List(Of Documentos)
        ' Takes the relation rows where this document is the parent end, keeps those of type
        ' ANULACION, and returns the Documentos navigation of each. That navigation must be loaded
        ' on every row.
        Return relacionesentredocumentos1.Where(Function(x) x.Tipo = norviVan.relacionesentredocumentos.TipoRelacionEntreDocumentosEnum.ANULACION).Select(Function(x) x.Documentos).ToList
    End Function


    ReadOnly Property PagoBloqueado As Boolean
        Get
            ' Payment is blocked only when this document's SOLDEREL type has
            ' SiOtrosPendientesBloquearPago and another document of the same work, with a SOLDEREL
            ' type, is in the state coded "CAJA". With no SOLDEREL type, AndAlso stops early and
            ' Trabajos is never touched.
            Return tiposdocumentosSOLDEREL IsNot Nothing AndAlso tiposdocumentosSOLDEREL.SiOtrosPendientesBloquearPago AndAlso Trabajos.Documentos.Any(Function(x) x.idDocumento <> idDocumento AndAlso
                                                                           x.idTipoDocumentoSOLDEREL.HasValue AndAlso
                                                                            x.estadoscolegio IsNot Nothing AndAlso
                                                                            x.estadoscolegio.Codigo = "CAJA")
        End Get
    End Property


    ReadOnly Property PermiteRecalculo As Boolean
        Get
            ' User id 1 may always recalculate. For other users the current state's
            ' PermiteRecalculo decides, and a document without a current state allows it. The
            ' state must be present in ListadoEstadosCOAS, or First throws.
            If idUsuario <> 1 Then
                If idEstadoActual.HasValue Then
                    Dim est = estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.idEstadoColegio = idEstadoActual)
                    Return est.PermiteRecalculo
                End If
                Return True
            Else
                Return True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Proxy for the first datosadicionalesdocumentos row, returning Nothing when there is no row.
    ''' The setter creates and adds a row when none exists, even for a Nothing value. Adding it to
    ''' the collection of an attached document brings it into the context as a new entity.
    ''' </summary>
    Property FechaVisadoArqTec As Date?
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return Nothing
            Return datosadicionalesdocumentos.First.FechaVisadoArqTec
        End Get
        Set(value As Date?)
            ' FirstOrDefault runs before the count test, so d is Nothing exactly when the
            ' collection is empty, and only then is it replaced by the new row.
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.FechaVisadoArqTec = value
        End Set
    End Property


    ''' <summary>
    ''' Same proxy pattern as FechaVisadoArqTec, for FechaFinObra on the first row.
    ''' </summary>
    Property FechaFinObra As Date?
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return Nothing
            Return datosadicionalesdocumentos.First.FechaFinObra
        End Get
        Set(value As Date?)
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.FechaFinObra = value
        End Set
    End Property


    ''' <summary>
    ''' Same proxy pattern. A missing row reads as 0, so a stored 0 and an absent row look the same.
    ''' </summary>
    Property NumeroPaginasLibroOrdenes() As Integer
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return 0
            Return datosadicionalesdocumentos.First.NumeroPaginasLibroOrdenes
        End Get
        Set(value As Integer)
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.NumeroPaginasLibroOrdenes = value
        End Set
    End Property

    ''' <summary>
    ''' Same proxy pattern. The value lives in the column NumeroEjemplaresPapel, not under this
    ''' property's name.
    ''' </summary>
    Property NumeroEjemplares() As Integer
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return 0
            Return datosadicionalesdocumentos.First.NumeroEjemplaresPapel
        End Get
        Set(value As Integer)
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.NumeroEjemplaresPapel = value
        End Set
    End Property

    ''' <summary>
    ''' Same proxy pattern, but it also raises a notification under its own name so bound views
    ''' refresh. Only this property and idDocumentoRef2 do so among the proxies.
    ''' </summary>
    Property idDocumentoRef1() As Integer?
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return Nothing
            Return datosadicionalesdocumentos.First.idDocumentoRef1
        End Get
        Set(value As Integer?)
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.idDocumentoRef1 = value
            OnPropertyChanged("idDocumentoRef1")
        End Set
    End Property

    ''' <summary>
    ''' Same as idDocumentoRef1, for idDocumentoRef2, including its own change notification.
    ''' </summary>
    Property idDocumentoRef2() As Integer?
        Get
            If datosadicionalesdocumentos.Count = 0 Then Return Nothing
            Return datosadicionalesdocumentos.First.idDocumentoRef2
        End Get
        Set(value As Integer?)
            Dim d = datosadicionalesdocumentos.FirstOrDefault
            If datosadicionalesdocumentos.Count = 0 Then
                d = New datosadicionalesdocumentos
                datosadicionalesdocumentos.Add(d)
            End If
            d.idDocumentoRef2 = value
            OnPropertyChanged("idDocumentoRef2")
        End Set
    End Property


    ''' <summary>
    ''' Proxy over calculoscostesvisado. The getter reads the first row in collection order, while
    ''' the setter writes the official row, because OrderByDescending puts True before False. The
    ''' two touch the same row when there is a single row or the first row is official. With no
    ''' rows, the setter creates one marked official.
    ''' </summary>
    Property PEMProyecto() As Double
        Get
            If calculoscostesvisado.Count = 0 Then Return 0
            Return calculoscostesvisado.First.PEMProyecto
        End Get
        Set(value As Double)
            Dim d = calculoscostesvisado.OrderByDescending(Function(x) x.CalculoOficial).FirstOrDefault
            If calculoscostesvisado.Count = 0 Then
                d = New calculoscostesvisado
                d.CalculoOficial = True
                calculoscostesvisado.Add(d)
            End If
            d.PEMProyecto = value
        End Set
    End Property

    ''' <summary>
    ''' Same getter and setter behaviour as PEMProyecto, for CoeficienteActualizacion.
    ''' </summary>
    Property CoeficienteActualizacion() As Double
        Get
            If calculoscostesvisado.Count = 0 Then Return 0
            Return calculoscostesvisado.First.CoeficienteActualizacion
        End Get
        Set(value As Double)
            Dim d = calculoscostesvisado.OrderByDescending(Function(x) x.CalculoOficial).FirstOrDefault
            If calculoscostesvisado.Count = 0 Then
                d = New calculoscostesvisado
                d.CalculoOficial = True
                calculoscostesvisado.Add(d)
            End If
            d.CoeficienteActualizacion = value
        End Set
    End Property

    ''' <summary>
    ''' Prefers the official calculation. With rows [non-official, official], it returns the
    ''' official row's Modulo, whereas PEMProyecto's getter would read the non-official one.
    ''' </summary>
    ReadOnly Property Modulo() As Double
        Get
            If calculoscostesvisado.Count = 0 Then Return 0
            Return calculoscostesvisado.OrderByDescending(Function(x) x.CalculoOficial).First.Modulo
        End Get
    End Property

    Property ObraOficial() As Boolean
        Get
            If calculoscostesvisado.Count = 0 Then Return False
            ' Any non-zero DtoObraOficial on the first row reads as True.
            Return CBool(calculoscostesvisado.First.DtoObraOficial)
        End Get
        Set(value As Boolean)
            ' Writes 30 or 0 into every calculation row. With no rows nothing is stored, and the
            ' getter keeps returning False.
            For Each c In calculoscostesvisado
                If value Then
                    c.DtoObraOficial = 30
                Else
                    c.DtoObraOficial = 0
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Same getter and setter behaviour as PEMProyecto, for CoeficienteLocalizacion.
    ''' </summary>
    Property CoeficienteLocalizacion() As Double
        Get
            If calculoscostesvisado.Count = 0 Then Return 0
            Return calculoscostesvisado.First.CoeficienteLocalizacion
        End Get
        Set(value As Double)
            Dim d = calculoscostesvisado.OrderByDescending(Function(x) x.CalculoOficial).FirstOrDefault
            If calculoscostesvisado.Count = 0 Then
                d = New calculoscostesvisado
                d.CalculoOficial = True
                calculoscostesvisado.Add(d)
            End If
            d.CoeficienteLocalizacion = value
        End Set
    End Property

    ''' <summary>
    ''' Error kinds stored in TipoError. Estado shows the member names as text, so in a new name a
    ''' double underscore becomes ". " and a single one becomes a space.
    ''' </summary>
    Public Enum TipoErrorEnum
        ERROR_EN_CAMBIO_ESTADO = 1
        ERROR_EN_RECEPCION_DOCUMENTO = 2
        DOCUMENTO_RECHAZADO__FIRMAS_DIGITALES_ERRONEAS_O_NO_APORTADAS = 100
    End Enum

    ''' <summary>
    ''' Stamp kinds stored as integers in TipoSello. ObtieneTipoSello builds them from text with the
    ''' dots removed, so input such as "2.1" lands on 21. SIN_SELLO is its fallback for input it
    ''' cannot convert.
    ''' </summary>
    Public Enum TipoSelladoEnum
        OBRA_OFICIAL = 0
        SELLO_1 = 10
        SELLO_AZUL = 11
        SELLO_AZUL_VISADO_URBANISTICO_OTORGANDO = 12
        SELLO_AZUL_VISADO_URBANISTICO_DENEGANDO = 13
        SELLO_1_PRIMA = 19
        SELLO_2 = 20
        SELLO_VERDE = 21
        SELLO_VERDE_VISADO_URBANISTICO_OTORGANDO = 22
        SELLO_VERDE_VISADO_URBANISTICO_DENEGANDO = 23
        SELLO_3 = 30
        SELLO_VERDE_SOMETIDO_A_APROBACION = 31
        SELLO_VERDE_SOMETIDO_A_APROBACION_CON_INFORME = 32
        SELLO_4 = 40
        SIN_SELLO = 99
    End Enum
End Class
