Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Trabajos")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class Trabajos
    Inherits EntityObject

    Private _idTrabajo As Int32
    Private _idTipoActuacion As Nullable(Of Int32)
    Private _idGrupoTrabajo As Nullable(Of Int32)
    Private _FechaCreacion As Nullable(Of DateTime)
    Private _NTL As String
    Private _NumeroExpediente As String
    Private _DescripcionTrabajo As String
    Private _ClaseTrabajo As String
    Private _CodigoMunicipio As String
    Private _CodigoPostal As String
    Private _idTipoDomicilio As Nullable(Of Int32)
    Private _Domicilio As String
    Private _ReferenciaCatastral As String
    Private _ServicioInterterritorial As Boolean
    Private _idColegiadoCreador As Nullable(Of Int32)
    Private _AprobacionAdministrativa As Nullable(Of Boolean)
    Private _idTipoAprobacion As Nullable(Of Int32)
    Private _idAcuerdoDe As Nullable(Of Int32)
    Private _FechaAprobacion As Nullable(Of DateTime)
    Private _TramitacionAdministrativa As Nullable(Of Boolean)
    Private _idPresentadoPara As Nullable(Of Int32)
    Private _EntidadConvocante As String
    Private _FechaTraspasoAHP As Nullable(Of DateTime)
    Private _DescripcionFases As String
    Private _OcultarEnTrabajosRecientes As Boolean
    Private _idPersonaAsignada As Nullable(Of Int32)
    Private _Observaciones As String
    Private _EnvioACatastroAutorizado As Boolean
    Private _FechaExpLibroOrdenes As Nullable(Of DateTime)
    Private _FechaLibroIncidencias As Nullable(Of DateTime)
    Private _CierreParcial As Nullable(Of DateTime)
    Private _CierreDefinitivo As Nullable(Of DateTime)

    Public Shared Function CreateTrabajos(idTrabajo As Int32, servicioInterterritorial As Boolean, ocultarEnTrabajosRecientes As Boolean, envioACatastroAutorizado As Boolean) As Trabajos
        Dim trabajos as Trabajos = New Trabajos
        trabajos.idTrabajo = idTrabajo
        trabajos.ServicioInterterritorial = servicioInterterritorial
        trabajos.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        trabajos.EnvioACatastroAutorizado = envioACatastroAutorizado
        Return trabajos
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTrabajo() As Int32
        Get
            Return _idTrabajo
        End Get
        Set(value As Int32)
            If (_idTrabajo <> value) Then
                ReportPropertyChanging("idTrabajo")
                _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoActuacion() As Nullable(Of Int32)
        Get
            Return _idTipoActuacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoTrabajo() As Nullable(Of Int32)
        Get
            Return _idGrupoTrabajo
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idGrupoTrabajo")
            _idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Nullable(Of DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NTL() As String
        Get
            Return _NTL
        End Get
        Set(value As String)
            ReportPropertyChanging("NTL")
            _NTL = StructuralObject.SetValidValue(value, True, "NTL")
            ReportPropertyChanged("NTL")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroExpediente() As String
        Get
            Return _NumeroExpediente
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroExpediente")
            _NumeroExpediente = StructuralObject.SetValidValue(value, True, "NumeroExpediente")
            ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionTrabajo() As String
        Get
            Return _DescripcionTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTrabajo")
            _DescripcionTrabajo = StructuralObject.SetValidValue(value, True, "DescripcionTrabajo")
            ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ClaseTrabajo() As String
        Get
            Return _ClaseTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("ClaseTrabajo")
            _ClaseTrabajo = StructuralObject.SetValidValue(value, True, "ClaseTrabajo")
            ReportPropertyChanged("ClaseTrabajo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio() As Nullable(Of Int32)
        Get
            Return _idTipoDomicilio
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaCatastral() As String
        Get
            Return _ReferenciaCatastral
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaCatastral")
            _ReferenciaCatastral = StructuralObject.SetValidValue(value, True, "ReferenciaCatastral")
            ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ServicioInterterritorial() As Boolean
        Get
            Return _ServicioInterterritorial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ServicioInterterritorial")
            _ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
            ReportPropertyChanged("ServicioInterterritorial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idColegiadoCreador() As Nullable(Of Int32)
        Get
            Return _idColegiadoCreador
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idColegiadoCreador")
            _idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AprobacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return _AprobacionAdministrativa
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("AprobacionAdministrativa")
            _AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoAprobacion() As Nullable(Of Int32)
        Get
            Return _idTipoAprobacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idTipoAprobacion")
            _idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAcuerdoDe() As Nullable(Of Int32)
        Get
            Return _idAcuerdoDe
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idAcuerdoDe")
            _idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAprobacion() As Nullable(Of DateTime)
        Get
            Return _FechaAprobacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAprobacion")
            _FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TramitacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return _TramitacionAdministrativa
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TramitacionAdministrativa")
            _TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPresentadoPara() As Nullable(Of Int32)
        Get
            Return _idPresentadoPara
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idPresentadoPara")
            _idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EntidadConvocante() As String
        Get
            Return _EntidadConvocante
        End Get
        Set(value As String)
            ReportPropertyChanging("EntidadConvocante")
            _EntidadConvocante = StructuralObject.SetValidValue(value, True, "EntidadConvocante")
            ReportPropertyChanged("EntidadConvocante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaTraspasoAHP() As Nullable(Of DateTime)
        Get
            Return _FechaTraspasoAHP
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaTraspasoAHP")
            _FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionFases() As String
        Get
            Return _DescripcionFases
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionFases")
            _DescripcionFases = StructuralObject.SetValidValue(value, True, "DescripcionFases")
            ReportPropertyChanged("DescripcionFases")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OcultarEnTrabajosRecientes() As Boolean
        Get
            Return _OcultarEnTrabajosRecientes
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("OcultarEnTrabajosRecientes")
            _OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
            ReportPropertyChanged("OcultarEnTrabajosRecientes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPersonaAsignada() As Nullable(Of Int32)
        Get
            Return _idPersonaAsignada
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idPersonaAsignada")
            _idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EnvioACatastroAutorizado() As Boolean
        Get
            Return _EnvioACatastroAutorizado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EnvioACatastroAutorizado")
            _EnvioACatastroAutorizado = StructuralObject.SetValidValue(value, "EnvioACatastroAutorizado")
            ReportPropertyChanged("EnvioACatastroAutorizado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaExpLibroOrdenes() As Nullable(Of DateTime)
        Get
            Return _FechaExpLibroOrdenes
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaExpLibroOrdenes")
            _FechaExpLibroOrdenes = StructuralObject.SetValidValue(value, "FechaExpLibroOrdenes")
            ReportPropertyChanged("FechaExpLibroOrdenes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaLibroIncidencias() As Nullable(Of DateTime)
        Get
            Return _FechaLibroIncidencias
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaLibroIncidencias")
            _FechaLibroIncidencias = StructuralObject.SetValidValue(value, "FechaLibroIncidencias")
            ReportPropertyChanged("FechaLibroIncidencias")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CierreParcial() As Nullable(Of DateTime)
        Get
            Return _CierreParcial
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("CierreParcial")
            _CierreParcial = StructuralObject.SetValidValue(value, "CierreParcial")
            ReportPropertyChanged("CierreParcial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CierreDefinitivo() As Nullable(Of DateTime)
        Get
            Return _CierreDefinitivo
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("CierreDefinitivo")
            _CierreDefinitivo = StructuralObject.SetValidValue(value, "CierreDefinitivo")
            ReportPropertyChanged("CierreDefinitivo")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Trabajo", "avisos")>
    Public Property avisos() As EntityCollection(Of avisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Trabajo", "avisos")
        End Get
        Set(value As EntityCollection(Of avisos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Trabajo", "avisos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Trabajos_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Trabajos_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Trabajos_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Trabajos_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Trabajos", "consultasaarchivo")>
    Public Property consultasaarchivo() As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "consultasaarchivo")
        End Get
        Set(value As EntityCollection(Of consultasaarchivo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Trabajos", "consultasaarchivo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Documentos_Trabajos", "Documentos")>
    Public Property Documentos() As EntityCollection(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Trabajos", "Documentos")
        End Get
        Set(value As EntityCollection(Of Documentos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Trabajos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_duplicidades_Trabajos", "duplicidades")>
    Public Property duplicidades() As EntityCollection(Of duplicidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of duplicidades)("BRISATRAModel.FK_duplicidades_Trabajos", "duplicidades")
        End Get
        Set(value As EntityCollection(Of duplicidades))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of duplicidades)("BRISATRAModel.FK_duplicidades_Trabajos", "duplicidades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_duplicidades_Trabajos1", "duplicidades")>
    Public Property duplicidades1() As EntityCollection(Of duplicidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of duplicidades)("BRISATRAModel.FK_duplicidades_Trabajos1", "duplicidades")
        End Get
        Set(value As EntityCollection(Of duplicidades))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of duplicidades)("BRISATRAModel.FK_duplicidades_Trabajos1", "duplicidades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoActuacion", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoAcuerdoDe", "Enumeraciones")>
    Public Property Enumeraciones1() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoAprobacion", "Enumeraciones")>
    Public Property Enumeraciones2() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoDomicilio", "Enumeraciones")>
    Public Property Enumeraciones3() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones3Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoPresentadoPara", "Enumeraciones")>
    Public Property Enumeraciones4() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones4Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Trabajos", "gestionesexpediente")>
    Public Property gestionesexpediente() As EntityCollection(Of gestionesexpediente)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "gestionesexpediente")
        End Get
        Set(value As EntityCollection(Of gestionesexpediente))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "gestionesexpediente", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_GruposTrabajo", "GruposTrabajo")>
    Public Property GruposTrabajo() As GruposTrabajo
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "GruposTrabajo").Value
        End Get
        Set(value As GruposTrabajo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "GruposTrabajo").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property GruposTrabajoReference() As EntityReference(Of GruposTrabajo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "GruposTrabajo")
        End Get
        Set(value As EntityReference(Of GruposTrabajo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of GruposTrabajo)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "GruposTrabajo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Municipios", "Municipios")>
    Public Property Municipios() As Municipios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_Trabajos_Municipios", "Municipios").Value
        End Get
        Set(value As Municipios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_Trabajos_Municipios", "Municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_Trabajos_Municipios", "Municipios")
        End Get
        Set(value As EntityReference(Of Municipios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_Trabajos_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Personas", "Personas")>
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Trabajos_Personas", "Personas").Value
        End Get
        Set(value As Personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Trabajos_Personas", "Personas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Trabajos_Personas", "Personas")
        End Get
        Set(value As EntityReference(Of Personas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_Trabajos_Personas", "Personas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Trabajos", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias() As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "tramitacioneslicencias")
        End Get
        Set(value As EntityCollection(Of tramitacioneslicencias))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

End Class
