' Defines an Entity Framework EntityObject that mirrors one row of the v_TrabDocArq model type,
' with a backing field and an Edm-mapped property for each column, plus two unmapped override
' properties. Each mapped setter calls ReportPropertyChanging, stores the value through
' StructuralObject.SetValidValue, then calls ReportPropertyChanged, which is how an attached
' ObjectContext learns of edits; the three key setters do this only when the value actually
' differs. Createv_TrabDocArq fills in the three non-nullable key values a new instance needs.
' OcultarEnTrabajosRecientes_Mod and DescripcionTrabajo_Mod let callers hold a local replacement
' value that their getters prefer over the mapped column, without change tracking and without
' touching the key.
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for the BRISATRAModel.v_TrabDocArq type. The EdmEntityType attribute's Name, not the class
''' name, ties it to the model. Its key has three parts: idTrabajo, ServicioInterterritorial and
''' OcultarEnTrabajosRecientes.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_TrabDocArq")>
<Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class v_TrabDocArq
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields, one per mapped column, written in this class only by the property setters,
    ''' so every edit goes through the change notifications. Nullable value types match the columns
    ''' marked IsNullable:=True; idTrabajo, ServicioInterterritorial and OcultarEnTrabajosRecientes
    ''' are plain types because they make up the key.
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
    Private _iddocumento As Integer?
    Private _FechaEstado As DateTime?
    Private _idEstado As Integer?
    Private _idcolegiado As Integer?
    Private _Promotores As String
    Private _Municipio As String
    Private _GrupoTrabajo As String
    ''' <summary>
    ''' State for the two _Mod properties. These fields have no DataMember or Edm attribute, so they
    ''' are not part of the data contract and not mapped to the store, and writing them raises no
    ''' change notification. _OcultarEnTrabajosRecientes_Mod or _bDescripcionTrabajo_Mod being
    ''' Nothing means no override is held; _DescripcionTrabajo_Mod alone cannot tell that, since
    ''' Nothing can be a real override.
    ''' </summary>
    Public _OcultarEnTrabajosRecientes_Mod As Boolean?
    Public _bDescripcionTrabajo_Mod As Boolean?
    Public _DescripcionTrabajo_Mod As String

    ''' <summary>
    ''' Leaves every field at its default (0, False or Nothing); Entity Framework needs a public
    ''' parameterless constructor to materialize rows.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets the three key values through their setters and returns a detached instance; every other
    ''' column stays Nothing. Because False is already the field default, passing False for either
    ''' Boolean skips that setter's body. Example: Createv_TrabDocArq(42, True, False) reports
    ''' changes for idTrabajo and ServicioInterterritorial only, and OcultarEnTrabajosRecientes is
    ''' already False.
    ''' </summary>
    Public Shared Function Createv_TrabDocArq(ByVal idTrabajo As Integer, ByVal servicioInterterritorial As Boolean, ByVal ocultarEnTrabajosRecientes As Boolean) As v_TrabDocArq
        Dim v_TrabDocArq As New v_TrabDocArq()
        v_TrabDocArq.idTrabajo = idTrabajo
        v_TrabDocArq.ServicioInterterritorial = servicioInterterritorial
        v_TrabDocArq.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        Return v_TrabDocArq
    End Function

    ''' <summary>
    ''' First key part. Assigning the current value returns early, so no notification fires and
    ''' re-assigning the key of an attached entity does nothing. A different value goes through
    ''' ReportPropertyChanging, where Entity Framework rejects key changes on entities it tracks as
    ''' unchanged or modified. On a new or detached instance the value is simply stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTrabajo() As Integer
        Get
            Return _idTrabajo
        End Get
        Set(ByVal value As Integer)
            If (_idTrabajo <> value) Then
                ReportPropertyChanging("idTrabajo")
                ' For an Integer, SetValidValue returns the value as given; the property name it
                ' receives only serves its error reporting.
                _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-key nullable column. The setter reports a change on every assignment, even of the same
    ''' value, so an attached entity has this property marked modified whenever it is assigned.
    ''' Nothing is accepted and stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoActuacion() As Integer?
        Get
            Return _idTipoActuacion
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoTrabajo() As Integer?
        Get
            Return _idGrupoTrabajo
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idGrupoTrabajo")
            _idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property

    ''' <summary>
    ''' Date columns use the DateTime? overload of SetValidValue, which stores Nothing and real
    ''' dates alike.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As DateTime?
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As DateTime?)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    ''' <summary>
    ''' String column: the True argument tells SetValidValue that Nothing is allowed, so Nothing is
    ''' stored instead of raising a constraint error.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NTL() As String
        Get
            Return _NTL
        End Get
        Set(ByVal value As String)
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
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroExpediente")
            _NumeroExpediente = StructuralObject.SetValidValue(value, True, "NumeroExpediente")
            ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property

    ''' <summary>
    ''' Mapped description. DescripcionTrabajo_Mod falls back to this value, so a change made here
    ''' shows through that property only while no override is held.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionTrabajo() As String
        Get
            Return _DescripcionTrabajo
        End Get
        Set(ByVal value As String)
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
        Set(ByVal value As String)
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
        Set(ByVal value As String)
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
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    ''' <summary>
    ''' Same unconditional notify-then-store pattern as the other nullable Integer columns.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio() As Integer?
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Integer?)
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
        Set(ByVal value As String)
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
        Set(ByVal value As String)
            ReportPropertyChanging("ReferenciaCatastral")
            _ReferenciaCatastral = StructuralObject.SetValidValue(value, True, "ReferenciaCatastral")
            ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property

    ''' <summary>
    ''' Second key part, with the same early return on an equal value as idTrabajo, so the same
    ''' rules about changing the key of a tracked entity apply.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ServicioInterterritorial() As Boolean
        Get
            Return _ServicioInterterritorial
        End Get
        Set(ByVal value As Boolean)
            If (_ServicioInterterritorial <> value) Then
                ReportPropertyChanging("ServicioInterterritorial")
                _ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
                ReportPropertyChanged("ServicioInterterritorial")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idColegiadoCreador() As Integer?
        Get
            Return _idColegiadoCreador
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idColegiadoCreador")
            _idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property

    ''' <summary>
    ''' Nullable flag column: Nothing, True and False are three distinct stored states, and
    ''' assigning any of them reports a change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AprobacionAdministrativa() As Boolean?
        Get
            Return _AprobacionAdministrativa
        End Get
        Set(ByVal value As Boolean?)
            ReportPropertyChanging("AprobacionAdministrativa")
            _AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoAprobacion() As Integer?
        Get
            Return _idTipoAprobacion
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoAprobacion")
            _idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAcuerdoDe() As Integer?
        Get
            Return _idAcuerdoDe
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idAcuerdoDe")
            _idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAprobacion() As DateTime?
        Get
            Return _FechaAprobacion
        End Get
        Set(ByVal value As DateTime?)
            ReportPropertyChanging("FechaAprobacion")
            _FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TramitacionAdministrativa() As Boolean?
        Get
            Return _TramitacionAdministrativa
        End Get
        Set(ByVal value As Boolean?)
            ReportPropertyChanging("TramitacionAdministrativa")
            _TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPresentadoPara() As Integer?
        Get
            Return _idPresentadoPara
        End Get
        Set(ByVal value As Integer?)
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
        Set(ByVal value As String)
            ReportPropertyChanging("EntidadConvocante")
            _EntidadConvocante = StructuralObject.SetValidValue(value, True, "EntidadConvocante")
            ReportPropertyChanged("EntidadConvocante")
        End Set
    End Property

    ''' <summary>
    ''' Like every non-key column, this date is reported as changed even when assigned the value it
    ''' already holds.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaTraspasoAHP() As DateTime?
        Get
            Return _FechaTraspasoAHP
        End Get
        Set(ByVal value As DateTime?)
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
        Set(ByVal value As String)
            ReportPropertyChanging("DescripcionFases")
            _DescripcionFases = StructuralObject.SetValidValue(value, True, "DescripcionFases")
            ReportPropertyChanged("DescripcionFases")
        End Set
    End Property

    ''' <summary>
    ''' Third key part, and also the fallback for OcultarEnTrabajosRecientes_Mod. Changing it on a
    ''' tracked entity meets the same key restriction as idTrabajo. The _Mod property instead keeps
    ''' its own local value, which leaves the key untouched.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OcultarEnTrabajosRecientes() As Boolean
        Get
            Return _OcultarEnTrabajosRecientes
        End Get
        Set(ByVal value As Boolean)
            If (_OcultarEnTrabajosRecientes <> value) Then
                ReportPropertyChanging("OcultarEnTrabajosRecientes")
                _OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
                ReportPropertyChanged("OcultarEnTrabajosRecientes")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPersonaAsignada() As Integer?
        Get
            Return _idPersonaAsignada
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idPersonaAsignada")
            _idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property

    ''' <summary>
    ''' Free-text column; Nothing is stored as is because the True argument allows it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property iddocumento() As Integer?
        Get
            Return _iddocumento
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("iddocumento")
            _iddocumento = StructuralObject.SetValidValue(value, "iddocumento")
            ReportPropertyChanged("iddocumento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEstado() As DateTime?
        Get
            Return _FechaEstado
        End Get
        Set(ByVal value As DateTime?)
            ReportPropertyChanging("FechaEstado")
            _FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            ReportPropertyChanged("FechaEstado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEstado() As Integer?
        Get
            Return _idEstado
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idEstado")
            _idEstado = StructuralObject.SetValidValue(value, "idEstado")
            ReportPropertyChanged("idEstado")
        End Set
    End Property

    ''' <summary>
    ''' Nullable Integer column, unconditionally reported on assignment like the others.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idcolegiado() As Integer?
        Get
            Return _idcolegiado
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idcolegiado")
            _idcolegiado = StructuralObject.SetValidValue(value, "idcolegiado")
            ReportPropertyChanged("idcolegiado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Promotores() As String
        Get
            Return _Promotores
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Promotores")
            _Promotores = StructuralObject.SetValidValue(value, True, "Promotores")
            ReportPropertyChanged("Promotores")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Municipio() As String
        Get
            Return _Municipio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Municipio")
            _Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            ReportPropertyChanged("Municipio")
        End Set
    End Property

    ''' <summary>
    ''' Last mapped column. Like every mapped member, it needs both the Edm attribute and DataMember
    ''' to be loaded from the store and carried by the data contract.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property GrupoTrabajo() As String
        Get
            Return _GrupoTrabajo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("GrupoTrabajo")
            _GrupoTrabajo = StructuralObject.SetValidValue(value, True, "GrupoTrabajo")
            ReportPropertyChanged("GrupoTrabajo")
        End Set
    End Property

    ''' <summary>
    ''' Unmapped, overridable view of OcultarEnTrabajosRecientes. Example: with the key False,
    ''' reading gives False; after assigning True, reading gives True, while
    ''' OcultarEnTrabajosRecientes stays False and nothing is sent to the store.
    ''' </summary>
    Public Property OcultarEnTrabajosRecientes_Mod As Boolean
        Get
            ' Any assignment, including False, counts as an override, because HasValue is checked
            ' and not the value itself.
            If _OcultarEnTrabajosRecientes_Mod.HasValue Then
                Return _OcultarEnTrabajosRecientes_Mod.Value
            Else
                ' No override held, so the mapped key value is returned.
                Return OcultarEnTrabajosRecientes
            End If
        End Get
        Set(value As Boolean)
            ' Stored without ReportPropertyChanging, so the context sees no edit. No setter clears
            ' the override; assigning Nothing to the public field restores the fallback.
            _OcultarEnTrabajosRecientes_Mod = value
        End Set
    End Property

    ''' <summary>
    ''' Unmapped, overridable view of DescripcionTrabajo. A separate Boolean? flag records whether
    ''' an override exists, because the override text may itself be Nothing. Example: after
    ''' DescripcionTrabajo_Mod = Nothing, the getter returns Nothing, not the mapped description.
    ''' </summary>
    Public Property DescripcionTrabajo_Mod As String
        Get
            If _bDescripcionTrabajo_Mod.HasValue Then      ' Mirar si tiene valor la variable modificable
                Return _DescripcionTrabajo_Mod                    ' Si tiene valor, lo devolvemos
            Else
                Return DescripcionTrabajo ' Si no tiene valor lo devolvemos sin modificar
            End If
        End Get
        Set(value As String)                            ' Guardamos los cambios
            ' The text is kept locally and never reaches DescripcionTrabajo or the store.
            _DescripcionTrabajo_Mod = value
            ' The flag is only ever set to True here. To drop the override, set
            ' _bDescripcionTrabajo_Mod back to Nothing so the getter falls back again.
            _bDescripcionTrabajo_Mod = True
        End Set
    End Property

End Class
