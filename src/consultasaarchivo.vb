''' <summary>
''' Entity Framework ObjectContext entity for the consultasaarchivo set of BRISATRAModel, keyed by
''' idConsultaAArchivo. IsReference:=True makes DataContract serialization keep object identity, so
''' the navigation properties can form cycles without being written out twice.
''' </summary>
<System.Serializable()>
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName:="BRISATRAModel", Name:="consultasaarchivo")>
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class consultasaarchivo
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns. Inside the class, only the property setters below
    ''' write them, so each change goes through EF's change reporting. Until they are set, String
    ''' fields hold Nothing, Integer fields hold 0 and Boolean fields hold False.
    ''' </summary>
    Private _idConsultaAArchivo As Integer
    Private _idRegistroEntrada As Integer
    Private _CodigoPostal As String
    Private _CodigoMunicipio As String
    Private _idTipoDomicilio As Integer
    Private _Domicilio As String
    Private _ReferenciaCatastral As String
    Private _ArquitectoAutor As String
    Private _PromotorOriginal As String
    Private _NumeroExpedienteVisado As String
    Private _UsoDelEdificio As String
    Private _CopiaDocumentoCotejada As Boolean
    Private _CopiaDocumentoNoCotejada As Boolean
    Private _Consulta As Boolean
    ''' <summary>
    ''' Nullable(Of Integer), used here and on the other nullable fields, lets Nothing stand for a
    ''' NULL column, with HasValue False. The matching properties carry IsNullable:=True.
    ''' </summary>
    Private _idTrabajo As System.Nullable(Of Integer)
    Private _TipoSolicitante As Integer
    Private _CIFFactura As String
    Private _RazonSocialFactura As String
    Private _idTipoDireccionFactura As System.Nullable(Of Integer)
    Private _DomicilioFactura As String
    Private _CodigoPostalFactura As String
    Private _ProvinciaFactura As String
    Private _PoblacionFactura As String
    Private _CIFRepresentante As String
    Private _RazonSocialRepresentante As String
    Private _CodigoMunicipioFactura As String
    ''' <summary>
    ''' Integer? is the same type as the System.Nullable(Of Integer) spelled out above; the two
    ''' forms are interchangeable.
    ''' </summary>
    Private _idUbicacion As Integer?
    Private _FechaAbono As System.Nullable(Of Date)

    ''' <summary>
    ''' Sets the key plus every scalar marked IsNullable:=False, which is eleven columns besides the
    ''' key. The nullable ones, such as ArquitectoAutor, idTrabajo, the billing fields, idUbicacion
    ''' and FechaAbono, are left as Nothing for the caller to fill.
    ''' </summary>
    Public Shared Function Createconsultasaarchivo(ByVal idConsultaAArchivo As Integer, ByVal idRegistroEntrada As Integer, ByVal codigoPostal As String, ByVal codigoMunicipio As String, ByVal idTipoDomicilio As Integer, ByVal domicilio As String, ByVal referenciaCatastral As String, ByVal usoDelEdificio As String, ByVal copiaDocumentoCotejada As Boolean, ByVal copiaDocumentoNoCotejada As Boolean, ByVal consulta As Boolean, ByVal tipoSolicitante As Integer) As consultasaarchivo
        ' The new instance is not attached to any context yet, so the ReportPropertyChanging and
        ' ReportPropertyChanged calls in the setters below only raise notifications and involve no
        ' state manager. The caller must add the returned entity to a context before it can be
        ' saved.
        Dim nuevaConsulta As consultasaarchivo = New consultasaarchivo()
        ' Passing 0 leaves the key untouched because the setter's equality guard sees the default
        ' 0 already in the field. The resulting value is the same either way.
        nuevaConsulta.idConsultaAArchivo = idConsultaAArchivo
        nuevaConsulta.idRegistroEntrada = idRegistroEntrada
        ' Each string parameter here feeds a non-nullable column, so it must not be Nothing.
        ' SetValidValue with False throws a ConstraintException, so Createconsultasaarchivo(1, 5,
        ' Nothing, ...) fails on this line and returns no entity.
        nuevaConsulta.CodigoPostal = codigoPostal
        nuevaConsulta.CodigoMunicipio = codigoMunicipio
        nuevaConsulta.idTipoDomicilio = idTipoDomicilio
        nuevaConsulta.Domicilio = domicilio
        nuevaConsulta.ReferenciaCatastral = referenciaCatastral
        nuevaConsulta.UsoDelEdificio = usoDelEdificio
        nuevaConsulta.CopiaDocumentoCotejada = copiaDocumentoCotejada
        nuevaConsulta.CopiaDocumentoNoCotejada = copiaDocumentoNoCotejada
        nuevaConsulta.Consulta = consulta
        nuevaConsulta.TipoSolicitante = tipoSolicitante
        Return nuevaConsulta
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idConsultaAArchivo As Integer
        Get
            Return _idConsultaAArchivo
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter compares before reporting. EF refuses key changes on an entity
            ' it already tracks, so without this guard, re-assigning the same id (for example 42
            ' over 42 from a rebinding form) would still go through ReportPropertyChanging. A
            ' genuinely different value still goes through.
            If Not (_idConsultaAArchivo = value) Then
                ReportPropertyChanging("idConsultaAArchivo")
                ' For a non-nullable value type, SetValidValue returns the value unchanged. Only
                ' the string overloads further down validate anything.
                _idConsultaAArchivo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idConsultaAArchivo")
                ReportPropertyChanged("idConsultaAArchivo")
            End If
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idRegistroEntrada As Integer
        Get
            Return _idRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ' Unlike the key, this setter and all the remaining ones report a change even when the
            ' new value equals the old one. Assigning the same value therefore still raises
            ' PropertyChanging and PropertyChanged and passes through EF's change reporting.
            ReportPropertyChanging("idRegistroEntrada")
            ' There is no range check, so any Integer, including 0 or a negative number, is stored
            ' as given.
            _idRegistroEntrada = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroEntrada")
            ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ' ReportPropertyChanging must come before the write so EF can capture the original
            ' value, and ReportPropertyChanged must follow it. If SetValidValue throws, only the
            ' Changing notification has been raised and the field keeps its old value.
            ReportPropertyChanging("CodigoPostal")
            ' The False argument marks the column as non-nullable, so assigning Nothing throws a
            ' ConstraintException that names "CodigoPostal".
            _CodigoPostal = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoMunicipio As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ' The same non-null rule as CodigoPostal applies. This code is also what
            ' RellenaDatosTmp matches against Municipios.CodigoMunicipio to fill PoblacionTMP and
            ' ProvinciaTMP. Setting it does not refresh those names; RellenaDatosTmp has to be
            ' called again.
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDomicilio As Integer
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Integer)
            ' Non-nullable and set by the factory. Any Integer is accepted here; whatever links it
            ' to other rows lives in the model, not in this setter.
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Domicilio As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ReferenciaCatastral As String
        Get
            Return _ReferenciaCatastral
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ReferenciaCatastral")
            _ReferenciaCatastral = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "ReferenciaCatastral")
            ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ArquitectoAutor As String
        Get
            Return _ArquitectoAutor
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ArquitectoAutor")
            ' The True argument lets Nothing through, matching IsNullable:=True. The factory never
            ' sets this column, so it stays Nothing until assigned.
            _ArquitectoAutor = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ArquitectoAutor")
            ReportPropertyChanged("ArquitectoAutor")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PromotorOriginal As String
        Get
            Return _PromotorOriginal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PromotorOriginal")
            _PromotorOriginal = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "PromotorOriginal")
            ReportPropertyChanged("PromotorOriginal")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroExpedienteVisado As String
        Get
            Return _NumeroExpedienteVisado
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroExpedienteVisado")
            _NumeroExpedienteVisado = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NumeroExpedienteVisado")
            ReportPropertyChanged("NumeroExpedienteVisado")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property UsoDelEdificio As String
        Get
            Return _UsoDelEdificio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("UsoDelEdificio")
            ' This is a non-nullable string, which is why Createconsultasaarchivo takes it as a
            ' required parameter even though the authoring fields just above it are optional.
            _UsoDelEdificio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "UsoDelEdificio")
            ReportPropertyChanged("UsoDelEdificio")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CopiaDocumentoCotejada As Boolean
        Get
            Return _CopiaDocumentoCotejada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("CopiaDocumentoCotejada")
            ' SetValidValue passes a Boolean straight through. CopiaDocumentoCotejada and
            ' CopiaDocumentoNoCotejada are separate flags, and nothing in this class stops both
            ' being True or both False.
            _CopiaDocumentoCotejada = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CopiaDocumentoCotejada")
            ReportPropertyChanged("CopiaDocumentoCotejada")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CopiaDocumentoNoCotejada As Boolean
        Get
            Return _CopiaDocumentoNoCotejada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("CopiaDocumentoNoCotejada")
            _CopiaDocumentoNoCotejada = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CopiaDocumentoNoCotejada")
            ReportPropertyChanged("CopiaDocumentoNoCotejada")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Consulta As Boolean
        Get
            Return _Consulta
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Consulta")
            _Consulta = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Consulta")
            ReportPropertyChanged("Consulta")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTrabajo As System.Nullable(Of Integer)
        Get
            Return _idTrabajo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ReportPropertyChanging("idTrabajo")
            ' Nothing clears the value and is a valid state, since the factory leaves idTrabajo
            ' unset.
            _idTrabajo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTrabajo")
            ReportPropertyChanged("idTrabajo")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TipoSolicitante As Integer
        Get
            Return _TipoSolicitante
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("TipoSolicitante")
            ' Stored as a plain Integer. TipoSolicitanteEnum at the end of the class names the
            ' values 0 to 2, but this setter accepts any Integer, so callers are responsible for
            ' staying in that range.
            _TipoSolicitante = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TipoSolicitante")
            ReportPropertyChanged("TipoSolicitante")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFFactura As String
        Get
            Return _CIFFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIFFactura")
            ' Every billing and representative column, from CIFFactura through
            ' CodigoMunicipioFactura, passes True to SetValidValue. A consultation can therefore
            ' exist with no billing data at all.
            _CIFFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CIFFactura")
            ReportPropertyChanged("CIFFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocialFactura As String
        Get
            Return _RazonSocialFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocialFactura")
            _RazonSocialFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "RazonSocialFactura")
            ReportPropertyChanged("RazonSocialFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDireccionFactura As System.Nullable(Of Integer)
        Get
            Return _idTipoDireccionFactura
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccionFactura")
            ' Unlike idTipoDomicilio, this is nullable, so a billing address type may be absent
            ' while the building's address type is always present.
            _idTipoDireccionFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDireccionFactura")
            ReportPropertyChanged("idTipoDireccionFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DomicilioFactura As String
        Get
            Return _DomicilioFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DomicilioFactura")
            _DomicilioFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "DomicilioFactura")
            ReportPropertyChanged("DomicilioFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoPostalFactura As String
        Get
            Return _CodigoPostalFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostalFactura")
            _CodigoPostalFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CodigoPostalFactura")
            ReportPropertyChanged("CodigoPostalFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ProvinciaFactura As String
        Get
            Return _ProvinciaFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ProvinciaFactura")
            ' This stored column is separate from ProvinciaFacturaTMP. RellenaDatosTmp writes only
            ' the TMP name and never this column, so the two can differ.
            _ProvinciaFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ProvinciaFactura")
            ReportPropertyChanged("ProvinciaFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PoblacionFactura As String
        Get
            Return _PoblacionFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PoblacionFactura")
            ' Likewise, this stored column is independent of PoblacionFacturaTMP, and nothing in
            ' this class copies one into the other.
            _PoblacionFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "PoblacionFactura")
            ReportPropertyChanged("PoblacionFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFRepresentante As String
        Get
            Return _CIFRepresentante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIFRepresentante")
            ' This column is not linked to CIFFactura; nothing here copies the representative's
            ' data into the billing data or the other way round.
            _CIFRepresentante = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocialRepresentante As String
        Get
            Return _RazonSocialRepresentante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocialRepresentante")
            _RazonSocialRepresentante = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "RazonSocialRepresentante")
            ReportPropertyChanged("RazonSocialRepresentante")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoMunicipioFactura As String
        Get
            Return _CodigoMunicipioFactura
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMunicipioFactura")
            ' This is the lookup key for the billing names in RellenaDatosTmp. Changing it leaves
            ' PoblacionFacturaTMP and ProvinciaFacturaTMP stale until RellenaDatosTmp runs again.
            _CodigoMunicipioFactura = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CodigoMunicipioFactura")
            ReportPropertyChanged("CodigoMunicipioFactura")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idUbicacion As Integer?
        Get
            Return _idUbicacion
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idUbicacion")
            ' Nothing is allowed; the value passes through SetValidValue unchanged.
            _idUbicacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUbicacion")
            ReportPropertyChanged("idUbicacion")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaAbono As System.Nullable(Of Date)
        Get
            Return _FechaAbono
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ReportPropertyChanging("FechaAbono")
            ' Nothing is allowed, and no date range is checked here, so any Date value is kept as
            ' given.
            _FechaAbono = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAbono")
            ReportPropertyChanged("FechaAbono")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore stop the XML and SOAP serializers from following the entity graph,
    ''' which could loop through related entities. DataMember keeps the property in DataContract
    ''' output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "Enumeraciones")>
    Public Property Enumeraciones() As norviVan.Enumeraciones
        Get
            ' The getter resolves the link through the RelationshipManager by relationship name
            ' and role. Both strings must match the model, otherwise GetRelatedReference throws at
            ' run time. Value is the related entity held in memory; calling
            ' EnumeracionesReference.Load fetches it from the store.
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(ByVal value As norviVan.Enumeraciones)
            ' Assigning an entity sets this end of the relationship. Assigning Nothing removes the
            ' related Enumeraciones from this end.
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(False) hides the EntityReference from property grids and designers. It is still
    ''' public for Load, IsLoaded and EntityKey access, and for DataContract round-trips.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EnumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "Enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones))
            ' A Nothing assignment is ignored rather than clearing the link; to remove the related
            ' Enumeraciones, assign Nothing to Enumeraciones instead. InitializeRelatedReference
            ' wires an incoming reference object, such as one produced by deserialization, into
            ' this entity's RelationshipManager.
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is a second link to the same Enumeraciones type. Only the relationship name ending in
    ''' _TipoDomicilioFacturacion separates it from Enumeraciones, so the property name alone does
    ''' not say which link it is; the string does.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "Enumeraciones")>
    Public Property Enumeraciones1() As norviVan.Enumeraciones
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "Enumeraciones").Value
        End Get
        Set(ByVal value As norviVan.Enumeraciones)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "Enumeraciones").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "Enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "Enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is a third link to Enumeraciones, through the relationship ending in _Ubicacion. The
    ''' role name "Enumeraciones" is the same as in the other two, so the relationship name is what
    ''' selects the link.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_Ubicacion", "Enumeraciones")>
    Public Property Enumeraciones2() As norviVan.Enumeraciones
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "Enumeraciones").Value
        End Get
        Set(ByVal value As norviVan.Enumeraciones)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "Enumeraciones").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Enumeraciones2Reference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "Enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Enumeraciones))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Enumeraciones)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "Enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Municipios and Municipios1 both point to the Municipios type; Municipios1 uses the
    ''' relationship ending in _Fra. RellenaDatosTmp does not use either navigation and queries the
    ''' table by code instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Municipios", "Municipios")>
    Public Property Municipios() As norviVan.Municipios
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios", "Municipios").Value
        End Get
        Set(ByVal value As norviVan.Municipios)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios", "Municipios").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MunicipiosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Municipios)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios", "Municipios")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Municipios))
            ' As with the Enumeraciones references, Nothing is skipped, so this setter can only
            ' install a reference, never remove one.
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios", "Municipios", value)
            End If
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Municipios_Fra", "Municipios")>
    Public Property Municipios1() As norviVan.Municipios
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "Municipios").Value
        End Get
        Set(ByVal value As norviVan.Municipios)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "Municipios").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Municipios1Reference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Municipios)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "Municipios")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Municipios))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Municipios)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "Municipios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Solicitante reads through this navigation, so Solicitante can only be evaluated once this
    ''' reference has been loaded.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_RegistroEntrada", "RegistroEntrada")>
    Public Property RegistroEntrada() As norviVan.RegistroEntrada
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.RegistroEntrada)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "RegistroEntrada").Value
        End Get
        Set(ByVal value As norviVan.RegistroEntrada)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.RegistroEntrada)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "RegistroEntrada").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RegistroEntradaReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.RegistroEntrada)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.RegistroEntrada)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "RegistroEntrada")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.RegistroEntrada))
            ' A Nothing value is ignored here too. To unlink the RegistroEntrada, assign Nothing
            ' to the RegistroEntrada property.
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.RegistroEntrada)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "RegistroEntrada", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The relationship to Trabajos is kept by the RelationshipManager under this name, separately
    ''' from the idTrabajo field stored in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Runtime.Serialization.DataMemberAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_consultasaarchivo_Trabajos", "Trabajos")>
    Public Property Trabajos() As norviVan.Trabajos
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Trabajos)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "Trabajos").Value
        End Get
        Set(ByVal value As norviVan.Trabajos)
            DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Trabajos)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "Trabajos").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TrabajosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Trabajos)
        Get
            Return DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.Trabajos)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "Trabajos")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of norviVan.Trabajos))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.Trabajos)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' These are four plain auto-properties with no EDM or DataMember attributes. EF does not map
    ''' or save them, DataContract serialization leaves them out, and setting them raises no
    ''' PropertyChanged. RefrescaDatosTmp raises that event for them by hand.
    ''' </summary>
    Public Property PoblacionTMP As String
    Public Property ProvinciaTMP As String
    Public Property PoblacionFacturaTMP As String
    Public Property ProvinciaFacturaTMP As String

    ''' <summary>
    ''' Fills the four display-only names from the Municipios table. The building's town and
    ''' province come from CodigoMunicipio, and the billing ones from CodigoMunicipioFactura. The
    ''' entity must belong to a BRISATRAEntities context, because the CType throws for any other
    ''' context type. Each call runs two queries.
    ''' </summary>
    Public Sub RellenaDatosTmp()
        Dim contexto As BRISATRAEntities = CType(tsWPF.modExtensiones.ObtieneContexto(Me), BRISATRAEntities)
        ' FirstOrDefault takes the first row whose code matches and returns Nothing when none
        ' does. If several rows share a code, the result is whichever one the query yields first.
        Dim mun = (From x In contexto.Municipios
        Where x.CodigoMunicipio = CodigoMunicipio).FirstOrDefault
        ' When no municipality matches, PoblacionTMP and ProvinciaTMP keep their previous values
        ' instead of being cleared. For example, after changing CodigoMunicipio to a code missing
        ' from Municipios, the old names remain.
        If Not IsNothing(mun) Then
            PoblacionTMP = mun.Nombre
            ' This reads through the matched row's Provincias navigation, so that navigation must
            ' return a row. A Nothing there throws NullReferenceException after PoblacionTMP has
            ' already been set.
            ProvinciaTMP = mun.Provincias.Nombre
        End If
        ' mun is reused for the billing lookup. If both columns hold the same code, both pairs of
        ' TMP names end up identical.
        mun = (From x In contexto.Municipios
        Where x.CodigoMunicipio = CodigoMunicipioFactura).FirstOrDefault
        If Not IsNothing(mun) Then
            PoblacionFacturaTMP = mun.Nombre
            ProvinciaFacturaTMP = mun.Provincias.Nombre
        End If
        ' The TMP properties were assigned without notification, so this single call at the end
        ' informs bound views about all four at once, including any left unchanged.
        RefrescaDatosTmp()
    End Sub

    ''' <summary>
    ''' This property is not mapped and not a DataMember, and it is computed on every read from
    ''' RegistroEntrada.Comunicante. If RegistroEntrada is Nothing, the read throws
    ''' NullReferenceException. No PropertyChanged("Solicitante") is raised when RegistroEntrada
    ''' changes.
    ''' </summary>
    Public ReadOnly Property Solicitante As String
        Get
            Return RegistroEntrada.Comunicante
        End Get
    End Property

    ''' <summary>
    ''' OnPropertyChanged raises only PropertyChanged, without the
    ''' ReportPropertyChanging/ReportPropertyChanged pair the mapped setters use. These calls
    ''' therefore update bindings without marking anything in EF change tracking. Because the method
    ''' is public, it can also be called after assigning the TMP properties directly.
    ''' </summary>
    Public Sub RefrescaDatosTmp()
        OnPropertyChanged("PoblacionTMP")
        OnPropertyChanged("ProvinciaTMP")
        OnPropertyChanged("PoblacionFacturaTMP")
        OnPropertyChanged("ProvinciaFacturaTMP")
    End Sub

    ''' <summary>
    ''' The members take implicit values 0, 1 and 2, so
    ''' CInt(TipoSolicitanteEnum.NO_ES_ARQUITECTO_COLEGIADO) is 2. Reordering or inserting members
    ''' would change which stored TipoSolicitante integers map to which names.
    ''' </summary>
    Public Enum TipoSolicitanteEnum As Integer
        ARQUITECTO_COLEGIADO_AUTOR
        ARQUITECTO_COLEGIADO_NO_AUTOR
        NO_ES_ARQUITECTO_COLEGIADO
    End Enum
End Class
