Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''No Metadoc
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="prueba"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class prueba
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto prueba.
    '''</summary>
    '''<param name="idTrabajo">Valor inicial de la propiedad idTrabajo.</param>
    '''<param name="servicioInterterritorial">Valor inicial de la propiedad ServicioInterterritorial.</param>
    '''<param name="ocultarEnTrabajosRecientes">Valor inicial de la propiedad OcultarEnTrabajosRecientes.</param>
    Public Shared Function Createprueba(idTrabajo As Integer, servicioInterterritorial As Boolean, ocultarEnTrabajosRecientes As Boolean) As prueba
        Dim prueba As New prueba()
        prueba.idTrabajo = idTrabajo
        prueba.ServicioInterterritorial = servicioInterterritorial
        prueba.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        Return prueba
    End Function
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _idTrabajo As Integer
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoActuacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoActuacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoActuacion")
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    Private _idTipoActuacion As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupoTrabajo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoTrabajo")
            Me._idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            Me.ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property
    Private _idGrupoTrabajo As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _NTL As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _NumeroExpediente As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _DescripcionTrabajo As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _ClaseTrabajo As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _CodigoMunicipio As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _CodigoPostal As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoDomicilio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set
            Me.ReportPropertyChanging("idTipoDomicilio")
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _Domicilio As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _ReferenciaCatastral As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _ServicioInterterritorial As Boolean
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idColegiadoCreador() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegiadoCreador
        End Get
        Set
            Me.ReportPropertyChanging("idColegiadoCreador")
            Me._idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            Me.ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property
    Private _idColegiadoCreador As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AprobacionAdministrativa() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._AprobacionAdministrativa
        End Get
        Set
            Me.ReportPropertyChanging("AprobacionAdministrativa")
            Me._AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            Me.ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property
    Private _AprobacionAdministrativa As Global.System.Nullable(Of Boolean)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoAprobacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoAprobacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoAprobacion")
            Me._idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            Me.ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property
    Private _idTipoAprobacion As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAcuerdoDe() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAcuerdoDe
        End Get
        Set
            Me.ReportPropertyChanging("idAcuerdoDe")
            Me._idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            Me.ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property
    Private _idAcuerdoDe As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAprobacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAprobacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAprobacion")
            Me._FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            Me.ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property
    Private _FechaAprobacion As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TramitacionAdministrativa() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._TramitacionAdministrativa
        End Get
        Set
            Me.ReportPropertyChanging("TramitacionAdministrativa")
            Me._TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            Me.ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property
    Private _TramitacionAdministrativa As Global.System.Nullable(Of Boolean)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPresentadoPara() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPresentadoPara
        End Get
        Set
            Me.ReportPropertyChanging("idPresentadoPara")
            Me._idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            Me.ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property
    Private _idPresentadoPara As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _EntidadConvocante As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaTraspasoAHP() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaTraspasoAHP
        End Get
        Set
            Me.ReportPropertyChanging("FechaTraspasoAHP")
            Me._FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            Me.ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property
    Private _FechaTraspasoAHP As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _DescripcionFases As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _OcultarEnTrabajosRecientes As Boolean
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPersonaAsignada() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPersonaAsignada
        End Get
        Set
            Me.ReportPropertyChanging("idPersonaAsignada")
            Me._idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            Me.ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property
    Private _idPersonaAsignada As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _Observaciones As String
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nrls() As String
        Get
            Return Me._nrls
        End Get
        Set
            Me.ReportPropertyChanging("nrls")
            Me._nrls = StructuralObject.SetValidValue(value, true, "nrls")
            Me.ReportPropertyChanged("nrls")
        End Set
    End Property
    Private _nrls As String
    
End Class

'''<summary>
'''No Metadoc
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="prueba1"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class prueba1
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto prueba1.
    '''</summary>
    '''<param name="idtrabajo">Valor inicial de la propiedad idtrabajo.</param>
    Public Shared Function Createprueba1(idtrabajo As Integer) As prueba1
        Dim prueba1 As New prueba1()
        prueba1.idtrabajo = idtrabajo
        Return prueba1
    End Function
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idtrabajo() As Integer
        Get
            Return Me._idtrabajo
        End Get
        Set
            If (Me._idtrabajo <> value) Then
                Me.ReportPropertyChanging("idtrabajo")
                Me._idtrabajo = StructuralObject.SetValidValue(value, "idtrabajo")
                Me.ReportPropertyChanged("idtrabajo")
            End If
        End Set
    End Property
    Private _idtrabajo As Integer
    
    '''<summary>
    '''No Metadoc
    '''</summary>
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
    Private _Promotores As String
    
End Class

'''<summary>
'''No Metadoc
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="pruebacol"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class pruebacol
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto pruebacol.
    '''</summary>
    '''<param name="idColegiado">Valor inicial de la propiedad idColegiado.</param>
    Public Shared Function Createpruebacol(idColegiado As Integer) As pruebacol
        Dim pruebacol As New pruebacol()
        pruebacol.idColegiado = idColegiado
        Return pruebacol
    End Function
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            If (Me._idColegiado <> value) Then
                Me.ReportPropertyChanging("idColegiado")
                Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
                Me.ReportPropertyChanged("idColegiado")
            End If
        End Set
    End Property
    Private _idColegiado As Integer
    
    '''<summary>
    '''No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Expr1() As String
        Get
            Return Me._Expr1
        End Get
        Set
            Me.ReportPropertyChanging("Expr1")
            Me._Expr1 = StructuralObject.SetValidValue(value, true, "Expr1")
            Me.ReportPropertyChanged("Expr1")
        End Set
    End Property
    Private _Expr1 As String
    
End Class
