' Represents one row of a database view as an Entity Framework EntityObject. Each column sits in a
' private backing field behind a property whose setter reports the change to the base class before
' and after the write. The three key properties compare the new value first, while every other
' mapped setter reports the change even when the value is the same. A shared factory builds an
' instance with only the key values set. At the end, two overlay properties keep an edited value
' in memory for OcultarEnTrabajosRecientes and DescripcionTrabajo, return the mapped value until
' something is assigned, and never report anything to the change tracker.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' This maps one row of the v_TrabDocArqPro view in BRISATRAModel. The entity key is the
''' combination of idTrabajo, ServicioInterterritorial and OcultarEnTrabajosRecientes. Two rows with
''' the same idTrabajo are distinct entities when either flag differs. IsReference:=True keeps
''' object identity when the same instance appears more than once in a serialized graph.
''' </summary>
<Serializable(), _
System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_TrabDocArqPro")> _
Public Class v_TrabDocArqPro
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new v_TrabDocArqPro object.
    ''' </summary>
    ''' <param name="idTrabajo">Initial value of the idTrabajo property.</param>
    ''' <param name="servicioInterterritorial">Initial value of the ServicioInterterritorial property.</param>
    ''' <param name="ocultarEnTrabajosRecientes">Initial value of the OcultarEnTrabajosRecientes property.</param>
    Public Shared Function Createv_TrabDocArqPro(
        idTrabajo As Integer,
        servicioInterterritorial As Boolean,
        ocultarEnTrabajosRecientes As Boolean) As v_TrabDocArqPro

        ' A new instance starts with idTrabajo at 0 and both flags at False, the defaults for
        ' Integer and Boolean; the key setters below compare against these defaults.
        Dim v_TrabDocArqPro As v_TrabDocArqPro = New v_TrabDocArqPro

        ' Because the key setters only report a real change, Createv_TrabDocArqPro(0, False,
        ' False) leaves all three fields at their defaults and raises no notifications, while
        ' Createv_TrabDocArqPro(7, True, False) reports changes for idTrabajo and
        ' ServicioInterterritorial only.
        v_TrabDocArqPro.idTrabajo = idTrabajo
        v_TrabDocArqPro.ServicioInterterritorial = servicioInterterritorial
        ' Any key value combination is accepted here, because neither the factory nor the setters
        ' check ranges or duplicates.
        v_TrabDocArqPro.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes

        ' Only the key is filled in; every nullable column stays Nothing and every string stays
        ' Nothing until something assigns it.
        Return v_TrabDocArqPro
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Rowid As Global.System.Nullable(Of Long)
        Get
            Return _Rowid
        End Get
        Set(value As Global.System.Nullable(Of Long))
            ' Changing has to come before the write and Changed after it, so the base class sees
            ' the old value first and the new one second; the name passed must match the property
            ' name exactly.
            ReportPropertyChanging("Rowid")
            ' With a Nullable(Of Long), SetValidValue accepts Nothing, as IsNullable:=True allows,
            ' and returns the value to store.
            _Rowid = StructuralObject.SetValidValue(value, "Rowid")
            ' Changed runs only after the field holds the new value, so a PropertyChanged handler
            ' that reads Rowid gets the updated value.
            ReportPropertyChanged("Rowid")
        End Set
    End Property
    ''' <summary>
    ''' Writing this field directly skips both notifications, so the change tracker would not see
    ''' the edit.
    ''' </summary>
    Private _Rowid As Global.System.Nullable(Of Long)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idTrabajo() As Integer
        Get
            Return Me._idTrabajo
        End Get
        Set(value As Integer)
            ' Key setters compare first, so assigning 42 over 42 raises neither notification. This
            ' keeps repeating an unchanged key harmless on a tracked entity, because Entity
            ' Framework refuses a real change to a key member once the object is attached.
            If Me._idTrabajo <> value Then
                Me.ReportPropertyChanging("idTrabajo")
                ' For a non-nullable Integer, SetValidValue hands the value back unchanged.
                Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                Me.ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Together with the two Boolean flags, this forms the three-part key; it is 0 on a new
    ''' instance.
    ''' </summary>
    Private _idTrabajo As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idTipoActuacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoActuacion
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ' Non-key setters have no equality check, so assigning the current value still sends a
            ' Changing/Changed pair to the base class.
            Me.ReportPropertyChanging("idTipoActuacion")
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    Private _idTipoActuacion As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idGrupoTrabajo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupoTrabajo")
            Me._idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            Me.ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property
    Private _idGrupoTrabajo As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property NTL() As String
        Get
            Return _NTL
        End Get
        Set(value As String)
            ReportPropertyChanging("NTL")
            ' The True argument is the nullability flag for strings. Nothing is accepted and
            ' stored as is, matching IsNullable:=True on the attribute; with False, SetValidValue
            ' would reject Nothing.
            _NTL = StructuralObject.SetValidValue(value, True, "NTL")
            ReportPropertyChanged("NTL")
        End Set
    End Property
    Private _NTL As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _NumeroExpediente As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _DescripcionTrabajo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _ClaseTrabajo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _CodigoMunicipio As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _CodigoPostal As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idTipoDomicilio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoDomicilio")
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _Domicilio As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _ReferenciaCatastral As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()> _
    Public Property ServicioInterterritorial() As Boolean
        Get
            Return Me._ServicioInterterritorial
        End Get
        Set(value As Boolean)
            ' This uses the same compare-then-notify guard as idTrabajo. Since the default is
            ' False, setting False on a new instance raises nothing, and only True triggers the
            ' notification pair.
            If Me._ServicioInterterritorial <> value Then
                Me.ReportPropertyChanging("ServicioInterterritorial")
                Me._ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
                Me.ReportPropertyChanged("ServicioInterterritorial")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is a Boolean key flag, and a Boolean cannot be Nothing, so this part of the key always
    ''' has a concrete value.
    ''' </summary>
    Private _ServicioInterterritorial As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idColegiadoCreador() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegiadoCreador
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegiadoCreador")
            Me._idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            Me.ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property
    Private _idColegiadoCreador As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property AprobacionAdministrativa() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._AprobacionAdministrativa
        End Get
        Set(value As Global.System.Nullable(Of Boolean))
            ' A Nullable(Of Boolean) has three states, True, False and Nothing, and all three pass
            ' through SetValidValue unchanged.
            Me.ReportPropertyChanging("AprobacionAdministrativa")
            Me._AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            Me.ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property
    Private _AprobacionAdministrativa As Global.System.Nullable(Of Boolean)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idTipoAprobacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoAprobacion
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoAprobacion")
            Me._idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            Me.ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property
    Private _idTipoAprobacion As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idAcuerdoDe() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAcuerdoDe
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idAcuerdoDe")
            Me._idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            Me.ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property
    Private _idAcuerdoDe As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property FechaAprobacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAprobacion
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAprobacion")
            Me._FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            Me.ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property
    Private _FechaAprobacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property TramitacionAdministrativa() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._TramitacionAdministrativa
        End Get
        Set(value As Global.System.Nullable(Of Boolean))
            Me.ReportPropertyChanging("TramitacionAdministrativa")
            Me._TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            Me.ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property
    Private _TramitacionAdministrativa As Global.System.Nullable(Of Boolean)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idPresentadoPara() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPresentadoPara
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idPresentadoPara")
            Me._idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            Me.ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property
    Private _idPresentadoPara As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _EntidadConvocante As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property FechaTraspasoAHP() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaTraspasoAHP
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaTraspasoAHP")
            Me._FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            Me.ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property
    Private _FechaTraspasoAHP As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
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
    Private _DescripcionFases As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()> _
    Public Property OcultarEnTrabajosRecientes() As Boolean
        Get
            Return Me._OcultarEnTrabajosRecientes
        End Get
        Set(value As Boolean)
            ' This is guarded like the other key setters. The overlay
            ' OcultarEnTrabajosRecientes_Mod further down reads this value whenever it holds no
            ' override, so a change made here shows through the overlay only while the overlay is
            ' unset.
            If Me._OcultarEnTrabajosRecientes <> value Then
                Me.ReportPropertyChanging("OcultarEnTrabajosRecientes")
                Me._OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
                Me.ReportPropertyChanged("OcultarEnTrabajosRecientes")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the mapped key flag, kept apart from the in-memory override held in
    ''' _OcultarEnTrabajosRecientes_Mod.
    ''' </summary>
    Private _OcultarEnTrabajosRecientes As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idDocumento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idColegiado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegiado
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property Municipio() As String
        Get
            Return _Municipio
        End Get
        Set(value As String)
            ReportPropertyChanging("Municipio")
            _Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            ReportPropertyChanged("Municipio")
        End Set
    End Property
    Private _Municipio As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property idEstado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idEstado
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idEstado")
            Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
            Me.ReportPropertyChanged("idEstado")
        End Set
    End Property
    Private _idEstado As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property FechaEstado() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaEstado
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaEstado")
            Me._FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            Me.ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()> _
    Public Property GrupoTrabajo() As String
        Get
            Return _GrupoTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("GrupoTrabajo")
            _GrupoTrabajo = StructuralObject.SetValidValue(value, True, "GrupoTrabajo")
            ReportPropertyChanged("GrupoTrabajo")
        End Set
    End Property
    Private _GrupoTrabajo As String

    ''' <summary>
    ''' Propiedad no generada por el modelo
    ''' </summary>
    Public Property Promotores() As String
    ''' <summary>
    ''' Promotores above has no EdmScalarProperty or DataMember attribute, so the model does not map
    ''' it and DataContract serialization skips it. This Nullable field stores the override for the
    ''' overlay below: Nothing means no override, and True or False means one was set. Because it is
    ''' Public, code elsewhere can reset it to Nothing to go back to the mapped value.
    ''' </summary>
    Public _OcultarEnTrabajosRecientes_Mod As Nullable(Of Boolean)
    ''' <summary>
    ''' Campo con el valor modificado de la propiedad
    ''' </summary>
    Public Overloads Property OcultarEnTrabajosRecientes_Mod As Boolean
        Get
            ' HasValue tells "no override" apart from an override of False, which a plain Boolean
            ' could not do. For example, with the mapped flag True and an override of False, the
            ' getter returns False.
            If _OcultarEnTrabajosRecientes_Mod.HasValue Then
                Return _OcultarEnTrabajosRecientes_Mod.Value
            Else
                ' The fallback reads the mapped key property, so before any Set the overlay
                ' returns exactly what the entity holds.
                Return OcultarEnTrabajosRecientes
            End If
        End Get
        Set(value As Boolean)
            ' Only the override is stored. No Changing/Changed call is made and the mapped
            ' OcultarEnTrabajosRecientes stays as it is, so saving the entity does not persist
            ' this value. Assigning the same value as the mapped one still counts as an override,
            ' and from then on later changes to the mapped flag no longer show through.
            _OcultarEnTrabajosRecientes_Mod = value
        End Set
    End Property
    ''' <summary>
    ''' This holds the edited text. It may be Nothing, so it cannot by itself show whether an
    ''' override exists.
    ''' </summary>
    Public _DescripcionTrabajo_Mod As String
    ''' <summary>
    ''' This separate flag marks that DescripcionTrabajo_Mod has been assigned, since a String
    ''' override of Nothing must be told apart from no override at all. Among the members here, only
    ''' the setter below assigns it, always to True.
    ''' </summary>
    Public _bDescripcionTrabajo_Mod As Nullable(Of Boolean)
    Public Overloads Property DescripcionTrabajo_Mod As String
        Get

            ' The check uses the flag's HasValue, not its value, so a flag set to False from
            ' outside still counts as an override.
            If _bDescripcionTrabajo_Mod.HasValue Then
                Return _DescripcionTrabajo_Mod
            Else
                ' Until the setter runs, the overlay returns the mapped DescripcionTrabajo.
                Return DescripcionTrabajo
            End If
        End Get
        Set(value As String)
            ' For example, with DescripcionTrabajo set to "A", assigning Nothing here makes the
            ' getter return Nothing instead of "A", because the flag below is set whatever the
            ' value is.
            _DescripcionTrabajo_Mod = value
            ' As with the other overlay, nothing is reported to the change tracker and the mapped
            ' DescripcionTrabajo keeps its value, so this edit lives only in memory.
            _bDescripcionTrabajo_Mod = True
        End Set
    End Property

#End Region

End Class
