' Defines an Entity Framework EntityObject that holds one row of the model's
' v_TrabajosPromotoresArquitectos entity type. Each mapped column is exposed as a property backed
' by a private field. The entity key is composite, made of idTrabajo, ServicioInterterritorial and
' OcultarEnTrabajosRecientes, and the shared factory fills exactly those three. Every setter wraps
' its store in ReportPropertyChanging and ReportPropertyChanged, which is how the base class lets
' an attached context track edits; the two calls must surround the assignment in that order. Key
' setters skip both calls when the value is unchanged, while the other setters report even a
' repeated value.
Imports System.Data.Entity
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
''' <summary>
''' Serializable and DataContract make the entity usable with both binary and data-contract
''' serialization. IsReference:=True makes the data-contract serializer write a shared instance once
''' and refer back to it afterwards. EdmEntityType ties this class to the entity type of that name
''' in the BRISATRAModel namespace of the conceptual model.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="v_TrabajosPromotoresArquitectos")>
<DataContract(IsReference:=True)>
Public Class v_TrabajosPromotoresArquitectos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields hold the raw values the getters return; assigning them directly inside this
    ''' class would bypass change notification, so updates should go through the properties. The
    ''' three fields with non-nullable value types back the key properties, and the Integer?,
    ''' Boolean? and DateTime? fields mirror columns marked IsNullable:=True.
    ''' </summary>
    Private _idTrabajo As Integer
    Private _idTipoActuacion As Integer?
    Private _idGrupoTrabajo As Integer?
    Private _FechaCreacion As DateTime?
    Private _NTL As String
    Private _NumeroExpediente As String
    Private _DescripcionTrabajo As String
    Private _ClaseTrabajo As String
    Private _CodigoMunicipio As String
    Private _CodigoPostal As String
    Private _idTipoDomicilio As Integer?
    Private _Domicilio As String
    Private _ReferenciaCatastral As String
    Private _ServicioInterterritorial As Boolean
    Private _idColegiadoCreador As Integer?
    Private _AprobacionAdministrativa As Boolean?
    Private _idTipoAprobacion As Integer?
    Private _idAcuerdoDe As Integer?
    Private _FechaAprobacion As DateTime?
    Private _TramitacionAdministrativa As Boolean?
    Private _idPresentadoPara As Integer?
    Private _EntidadConvocante As String
    Private _FechaTraspasoAHP As DateTime?
    Private _DescripcionFases As String
    Private _OcultarEnTrabajosRecientes As Boolean
    Private _idPersonaAsignada As Integer?
    Private _Observaciones As String
    Private _Promotores As String
    Private _Municipio As String
    Private _idColegiado As Integer?

    ''' <summary>
    ''' The parameterless constructor leaves every field at its default (0, False or Nothing), which
    ''' is what lets the framework and the serializers create an instance before filling its
    ''' properties.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds an instance with only the three key values set, going through the property setters so
    ''' the usual notifications apply; every nullable column stays Nothing. For example,
    ''' Createv_TrabajosPromotoresArquitectos(42, False, True) moves idTrabajo from 0 to 42 and
    ''' OcultarEnTrabajosRecientes from False to True, each with notifications.
    ''' ServicioInterterritorial already holds False, so the guard in its setter raises no events
    ''' for it.
    ''' </summary>
    Public Shared Function Createv_TrabajosPromotoresArquitectos(idTrabajo As Integer, servicioInterterritorial As Boolean, ocultarEnTrabajosRecientes As Boolean) As v_TrabajosPromotoresArquitectos
        Dim item As New v_TrabajosPromotoresArquitectos()
        item.idTrabajo = idTrabajo
        item.ServicioInterterritorial = servicioInterterritorial
        item.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        Return item
    End Function

    #Region "Propiedades primitivas"
    ''' <summary>
    ''' This is the first of the three key members. EntityKeyProperty:=True with IsNullable:=False
    ''' means the value is part of the entity's identity and can never be absent.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTrabajo As Integer
        Get
            Return _idTrabajo
        End Get
        Set(value As Integer)
            ' Comparing with the stored value first means that assigning 42 over 42 raises no
            ' change events and leaves tracking untouched. Only a different value, such as 43,
            ' goes through the Changing, store, Changed sequence.
            If (_idTrabajo <> value) Then
                ReportPropertyChanging("idTrabajo")
                ' The field takes whatever SetValidValue returns, so every property assignment in
                ' the class passes through the same framework helper instead of writing the field
                ' directly.
                _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a non-key nullable property, so Nothing is a legal value and is stored as given.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoActuacion As Integer?
        Get
            Return _idTipoActuacion
        End Get
        Set(value As Integer?)
            ' Unlike the key setters, there is no equality check here. Setting idTipoActuacion
            ' from 3 to 3 still raises both notifications, so an attached context is told of a
            ' change even though the value is the same.
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idGrupoTrabajo As Integer?
        Get
            Return _idGrupoTrabajo
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idGrupoTrabajo")
            _idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCreacion As DateTime?
        Get
            Return _FechaCreacion
        End Get
        Set(value As DateTime?)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    ''' <summary>
    ''' String properties pass True as the second argument of SetValidValue, which allows Nothing.
    ''' This matches IsNullable:=True, which is set on every string property in the class.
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
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio As Integer?
        Get
            Return _idTipoDomicilio
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio As String
        Get
            Return _Domicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ReferenciaCatastral As String
        Get
            Return _ReferenciaCatastral
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaCatastral")
            _ReferenciaCatastral = StructuralObject.SetValidValue(value, True, "ReferenciaCatastral")
            ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property

    ''' <summary>
    ''' This is the second key member. Although it looks like a plain flag, it contributes to the
    ''' entity's identity, so two rows with the same idTrabajo but different values here are treated
    ''' as different entities.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property ServicioInterterritorial As Boolean
        Get
            Return _ServicioInterterritorial
        End Get
        Set(value As Boolean)
            ' The guard works the same way as in idTrabajo. Setting False over the default False
            ' after construction is silent, which is why the factory's False argument produces no
            ' events.
            If (_ServicioInterterritorial <> value) Then
                ReportPropertyChanging("ServicioInterterritorial")
                _ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
                ReportPropertyChanged("ServicioInterterritorial")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idColegiadoCreador As Integer?
        Get
            Return _idColegiadoCreador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idColegiadoCreador")
            _idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property

    ''' <summary>
    ''' This three-state flag stores Nothing, True or False exactly as given. The Boolean key
    ''' properties, by contrast, can only be True or False.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property AprobacionAdministrativa As Boolean?
        Get
            Return _AprobacionAdministrativa
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("AprobacionAdministrativa")
            _AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoAprobacion As Integer?
        Get
            Return _idTipoAprobacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoAprobacion")
            _idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAcuerdoDe As Integer?
        Get
            Return _idAcuerdoDe
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAcuerdoDe")
            _idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date properties keep Nothing for a missing date rather than substituting a default
    ''' DateTime value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAprobacion As DateTime?
        Get
            Return _FechaAprobacion
        End Get
        Set(value As DateTime?)
            ReportPropertyChanging("FechaAprobacion")
            _FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TramitacionAdministrativa As Boolean?
        Get
            Return _TramitacionAdministrativa
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("TramitacionAdministrativa")
            _TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPresentadoPara As Integer?
        Get
            Return _idPresentadoPara
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idPresentadoPara")
            _idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EntidadConvocante As String
        Get
            Return _EntidadConvocante
        End Get
        Set(value As String)
            ReportPropertyChanging("EntidadConvocante")
            _EntidadConvocante = StructuralObject.SetValidValue(value, True, "EntidadConvocante")
            ReportPropertyChanged("EntidadConvocante")
        End Set
    End Property

    ''' <summary>
    ''' FechaTraspasoAHP follows the same unguarded pattern as the other nullable dates: every
    ''' assignment, including Nothing, reports a change.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaTraspasoAHP As DateTime?
        Get
            Return _FechaTraspasoAHP
        End Get
        Set(value As DateTime?)
            ReportPropertyChanging("FechaTraspasoAHP")
            _FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            ReportPropertyChanged("FechaTraspasoAHP")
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
    ''' This is the third and last key member. Together with idTrabajo and ServicioInterterritorial
    ''' it forms the composite key, so all three must be assigned before the entity's identity is
    ''' complete.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property OcultarEnTrabajosRecientes As Boolean
        Get
            Return _OcultarEnTrabajosRecientes
        End Get
        Set(value As Boolean)
            ' This setter is guarded like the other key setters, so only a real switch between
            ' True and False reaches change tracking.
            If (_OcultarEnTrabajosRecientes <> value) Then
                ReportPropertyChanging("OcultarEnTrabajosRecientes")
                _OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
                ReportPropertyChanged("OcultarEnTrabajosRecientes")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPersonaAsignada As Integer?
        Get
            Return _idPersonaAsignada
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idPersonaAsignada")
            _idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Promotores is a single nullable text column on this view entity; the getter returns exactly
    ''' the string that was stored, with no splitting or formatting here.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Promotores As String
        Get
            Return _Promotores
        End Get
        Set(value As String)
            ReportPropertyChanging("Promotores")
            _Promotores = StructuralObject.SetValidValue(value, True, "Promotores")
            ReportPropertyChanged("Promotores")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Municipio As String
        Get
            Return _Municipio
        End Get
        Set(value As String)
            ReportPropertyChanging("Municipio")
            _Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            ReportPropertyChanged("Municipio")
        End Set
    End Property

    ''' <summary>
    ''' This is the last mapped property. Like the other non-key Integer? members, it has no guard
    ''' and no range check here, so any value, including Nothing or a negative number, is stored and
    ''' reported as a change.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idColegiado As Integer?
        Get
            Return _idColegiado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property

    #End Region
End Class
