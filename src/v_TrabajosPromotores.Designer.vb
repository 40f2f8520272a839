Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_TrabajosPromotores")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_TrabajosPromotores
    Inherits EntityObject
    
    Private _idTrabajo As Integer
    
    Private _idTipoActuacion As Nullable(Of Integer)
    
    Private _idGrupoTrabajo As Nullable(Of Integer)
    
    Private _FechaCreacion As Nullable(Of Date)
    
    Private _NTL As String
    
    Private _NumeroExpediente As String
    
    Private _DescripcionTrabajo As String
    
    Private _ClaseTrabajo As String
    
    Private _CodigoMunicipio As String
    
    Private _CodigoPostal As String
    
    Private _idTipoDomicilio As Nullable(Of Integer)
    
    Private _Domicilio As String
    
    Private _ReferenciaCatastral As String
    
    Private _ServicioInterterritorial As Boolean
    
    Private _idColegiadoCreador As Nullable(Of Integer)
    
    Private _AprobacionAdministrativa As Nullable(Of Boolean)
    
    Private _idTipoAprobacion As Nullable(Of Integer)
    
    Private _idAcuerdoDe As Nullable(Of Integer)
    
    Private _FechaAprobacion As Nullable(Of Date)
    
    Private _TramitacionAdministrativa As Nullable(Of Boolean)
    
    Private _idPresentadoPara As Nullable(Of Integer)
    
    Private _EntidadConvocante As String
    
    Private _FechaTraspasoAHP As Nullable(Of Date)
    
    Private _DescripcionFases As String
    
    Private _OcultarEnTrabajosRecientes As Boolean
    
    Private _idPersonaAsignada As Nullable(Of Integer)
    
    Private _Observaciones As String
    
    Private _Promotores As String
    
    '''<summary>
    '''Crear nuevo objeto de v_TrabajosPromotores
    '''</summary>
    '''<param name="idTrabajo">Valor inicial de la propiedad idTrabajo.</param>
    '''<param name="servicioInterterritorial">Valor inicial de la propiedad ServicioInterterritorial.</param>
    '''<param name="ocultarEnTrabajosRecientes">Valor inicial de la propiedad OcultarEnTrabajosRecientes.</param>
    Public Shared Function Createv_TrabajosPromotores(idTrabajo As Integer, servicioInterterritorial As Boolean, ocultarEnTrabajosRecientes As Boolean) As v_TrabajosPromotores
        Dim v_TrabajosPromotores As v_TrabajosPromotores = New v_TrabajosPromotores()
        v_TrabajosPromotores.idTrabajo = idTrabajo
        v_TrabajosPromotores.ServicioInterterritorial = servicioInterterritorial
        v_TrabajosPromotores.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        Return v_TrabajosPromotores
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTrabajo() As Integer
        Get
            Return Me._idTrabajo
        End Get
        Set
            If (Me._idTrabajo <> value) Then
                Me.ReportPropertyChanging("idTrabajo")
                Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                Me.ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoActuacion() As Nullable(Of Integer)
        Get
            Return Me._idTipoActuacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoActuacion")
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupoTrabajo() As Nullable(Of Integer)
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoTrabajo")
            Me._idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            Me.ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NTL() As String
        Get
            Return Me._NTL
        End Get
        Set
            Me.ReportPropertyChanging("NTL")
            Me._NTL = StructuralObject.SetValidValue(value, true, "NTL")
            Me.ReportPropertyChanged("NTL")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroExpediente() As String
        Get
            Return Me._NumeroExpediente
        End Get
        Set
            Me.ReportPropertyChanging("NumeroExpediente")
            Me._NumeroExpediente = StructuralObject.SetValidValue(value, true, "NumeroExpediente")
            Me.ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescripcionTrabajo() As String
        Get
            Return Me._DescripcionTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionTrabajo")
            Me._DescripcionTrabajo = StructuralObject.SetValidValue(value, true, "DescripcionTrabajo")
            Me.ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ClaseTrabajo() As String
        Get
            Return Me._ClaseTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("ClaseTrabajo")
            Me._ClaseTrabajo = StructuralObject.SetValidValue(value, true, "ClaseTrabajo")
            Me.ReportPropertyChanged("ClaseTrabajo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoDomicilio() As Nullable(Of Integer)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set
            Me.ReportPropertyChanging("idTipoDomicilio")
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Domicilio() As String
        Get
            Return Me._Domicilio
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio")
            Me._Domicilio = StructuralObject.SetValidValue(value, true, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ReferenciaCatastral() As String
        Get
            Return Me._ReferenciaCatastral
        End Get
        Set
            Me.ReportPropertyChanging("ReferenciaCatastral")
            Me._ReferenciaCatastral = StructuralObject.SetValidValue(value, true, "ReferenciaCatastral")
            Me.ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ServicioInterterritorial() As Boolean
        Get
            Return Me._ServicioInterterritorial
        End Get
        Set
            If (Me._ServicioInterterritorial <> value) Then
                Me.ReportPropertyChanging("ServicioInterterritorial")
                Me._ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
                Me.ReportPropertyChanged("ServicioInterterritorial")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idColegiadoCreador() As Nullable(Of Integer)
        Get
            Return Me._idColegiadoCreador
        End Get
        Set
            Me.ReportPropertyChanging("idColegiadoCreador")
            Me._idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            Me.ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AprobacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return Me._AprobacionAdministrativa
        End Get
        Set
            Me.ReportPropertyChanging("AprobacionAdministrativa")
            Me._AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            Me.ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoAprobacion() As Nullable(Of Integer)
        Get
            Return Me._idTipoAprobacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoAprobacion")
            Me._idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            Me.ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAcuerdoDe() As Nullable(Of Integer)
        Get
            Return Me._idAcuerdoDe
        End Get
        Set
            Me.ReportPropertyChanging("idAcuerdoDe")
            Me._idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            Me.ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAprobacion() As Nullable(Of Date)
        Get
            Return Me._FechaAprobacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAprobacion")
            Me._FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            Me.ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TramitacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return Me._TramitacionAdministrativa
        End Get
        Set
            Me.ReportPropertyChanging("TramitacionAdministrativa")
            Me._TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            Me.ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPresentadoPara() As Nullable(Of Integer)
        Get
            Return Me._idPresentadoPara
        End Get
        Set
            Me.ReportPropertyChanging("idPresentadoPara")
            Me._idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            Me.ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EntidadConvocante() As String
        Get
            Return Me._EntidadConvocante
        End Get
        Set
            Me.ReportPropertyChanging("EntidadConvocante")
            Me._EntidadConvocante = StructuralObject.SetValidValue(value, true, "EntidadConvocante")
            Me.ReportPropertyChanged("EntidadConvocante")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaTraspasoAHP() As Nullable(Of Date)
        Get
            Return Me._FechaTraspasoAHP
        End Get
        Set
            Me.ReportPropertyChanging("FechaTraspasoAHP")
            Me._FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            Me.ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescripcionFases() As String
        Get
            Return Me._DescripcionFases
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionFases")
            Me._DescripcionFases = StructuralObject.SetValidValue(value, true, "DescripcionFases")
            Me.ReportPropertyChanged("DescripcionFases")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property OcultarEnTrabajosRecientes() As Boolean
        Get
            Return Me._OcultarEnTrabajosRecientes
        End Get
        Set
            If (Me._OcultarEnTrabajosRecientes <> value) Then
                Me.ReportPropertyChanging("OcultarEnTrabajosRecientes")
                Me._OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
                Me.ReportPropertyChanged("OcultarEnTrabajosRecientes")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPersonaAsignada() As Nullable(Of Integer)
        Get
            Return Me._idPersonaAsignada
        End Get
        Set
            Me.ReportPropertyChanging("idPersonaAsignada")
            Me._idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            Me.ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Promotores() As String
        Get
            Return Me._Promotores
        End Get
        Set
            Me.ReportPropertyChanging("Promotores")
            Me._Promotores = StructuralObject.SetValidValue(value, true, "Promotores")
            Me.ReportPropertyChanged("Promotores")
        End Set
    End Property
End Class
