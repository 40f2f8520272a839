' Entity Framework entity for the autorizacionesgrupos set. Each row pairs a nullable idGrupo and
' idPermiso with seven Boolean permission flags, and offers navigation to the related
' gruposusuarios and permisos rows. The factory needs the key and all seven flags, while both ids
' start as Nothing. Scalar setters follow the EntityObject reporting pattern. The two navigation
' properties reach related rows through the RelationshipManager by relationship name and role, not
' through fields.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' With IsReference True, references shared between this row, its gruposusuarios and its permisos
''' stay references when serialized, so cycles do not repeat the objects.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="autorizacionesgrupos")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class autorizacionesgrupos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Every flag must be passed explicitly. Example: Createautorizacionesgrupos(3, True, False,
    ''' False, False, True, False, False) gives a row where only PermitirConsultas and
    ''' PermitirImpresiones are True. idGrupo and idPermiso stay Nothing until assigned or linked.
    ''' </summary>
    Public Shared Function Createautorizacionesgrupos(idAutorizaciongrupo As Int32, permitirConsultas As Boolean, permitirNuevos As Boolean, permitirModificaciones As Boolean, permitirEliminaciones As Boolean, permitirImpresiones As Boolean, permitirExportar As Boolean, otrosPermisos As Boolean) As autorizacionesgrupos
        Dim nuevaAutorizacionGrupo As autorizacionesgrupos = New autorizacionesgrupos
        nuevaAutorizacionGrupo.idAutorizaciongrupo = idAutorizaciongrupo
        nuevaAutorizacionGrupo.PermitirConsultas = permitirConsultas
        nuevaAutorizacionGrupo.PermitirNuevos = permitirNuevos
        nuevaAutorizacionGrupo.PermitirModificaciones = permitirModificaciones
        nuevaAutorizacionGrupo.PermitirEliminaciones = permitirEliminaciones
        nuevaAutorizacionGrupo.PermitirImpresiones = permitirImpresiones
        nuevaAutorizacionGrupo.PermitirExportar = permitirExportar
        nuevaAutorizacionGrupo.OtrosPermisos = otrosPermisos
        Return nuevaAutorizacionGrupo
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key. The setter compares before reporting, so re-assigning the current id, such as 0
    ''' on a fresh object, never touches the change tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idAutorizaciongrupo() As Int32
        Get
            Return _idAutorizaciongrupo
        End Get
        Set(ByVal value As Int32)
            If _idAutorizaciongrupo <> value Then
                ReportPropertyChanging("idAutorizaciongrupo")
                _idAutorizaciongrupo = StructuralObject.SetValidValue(value, "idAutorizaciongrupo")
                ReportPropertyChanged("idAutorizaciongrupo")
            End If
        End Set
    End Property
    Private _idAutorizaciongrupo As Int32

    ''' <summary>
    ''' Nullable id, stored in this class separately from the gruposusuarios navigation. Nothing is
    ''' accepted, and every assignment is reported, even a repeat of the same value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idGrupo() As Nullable(Of Int32)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Nullable(Of Int32)

    ''' <summary>
    ''' Nullable id, kept apart from the permisos navigation in this class, with the same
    ''' accept-Nothing, always-report setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idPermiso() As Nullable(Of Int32)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property
    Private _idPermiso As Nullable(Of Int32)

    ''' <summary>
    ''' Required Boolean. A Boolean has no null for SetValidValue to reject, so the value passes
    ''' straight through; the setter's work is reporting the change before and after the write.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirConsultas() As Boolean
        Get
            Return _PermitirConsultas
        End Get
        Set(ByVal value As Boolean)
            ' The Changing and Changed calls bracket the write. The tracker first records the old
            ' value, then marks the property modified, so dropping either call would leave it
            ' unaware of the edit.
            ReportPropertyChanging("PermitirConsultas")
            _PermitirConsultas = StructuralObject.SetValidValue(value, "PermitirConsultas")
            ReportPropertyChanged("PermitirConsultas")
        End Set
    End Property
    Private _PermitirConsultas As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirNuevos() As Boolean
        Get
            Return _PermitirNuevos
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirNuevos")
            _PermitirNuevos = StructuralObject.SetValidValue(value, "PermitirNuevos")
            ReportPropertyChanged("PermitirNuevos")
        End Set
    End Property
    Private _PermitirNuevos As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirModificaciones() As Boolean
        Get
            Return _PermitirModificaciones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirModificaciones")
            _PermitirModificaciones = StructuralObject.SetValidValue(value, "PermitirModificaciones")
            ReportPropertyChanged("PermitirModificaciones")
        End Set
    End Property
    Private _PermitirModificaciones As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirEliminaciones() As Boolean
        Get
            Return _PermitirEliminaciones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirEliminaciones")
            _PermitirEliminaciones = StructuralObject.SetValidValue(value, "PermitirEliminaciones")
            ReportPropertyChanged("PermitirEliminaciones")
        End Set
    End Property
    Private _PermitirEliminaciones As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirImpresiones() As Boolean
        Get
            Return _PermitirImpresiones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirImpresiones")
            _PermitirImpresiones = StructuralObject.SetValidValue(value, "PermitirImpresiones")
            ReportPropertyChanged("PermitirImpresiones")
        End Set
    End Property
    Private _PermitirImpresiones As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PermitirExportar() As Boolean
        Get
            Return _PermitirExportar
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirExportar")
            _PermitirExportar = StructuralObject.SetValidValue(value, "PermitirExportar")
            ReportPropertyChanged("PermitirExportar")
        End Set
    End Property
    Private _PermitirExportar As Boolean

    ''' <summary>
    ''' A flag separate from the six named ones. It follows the same required, always-report pattern
    ''' and no logic here reads it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property OtrosPermisos() As Boolean
        Get
            Return _OtrosPermisos
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("OtrosPermisos")
            _OtrosPermisos = StructuralObject.SetValidValue(value, "OtrosPermisos")
            ReportPropertyChanged("OtrosPermisos")
        End Set
    End Property
    Private _OtrosPermisos As Boolean

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Related gruposusuarios through the relationship
    ''' autorizacionesgrupos_autorizacionesgrupos_gruposusuarios. Both get and set fetch the
    ''' EntityReference anew on each call. The getter gives Nothing when the reference holds no
    ''' entity, and the setter relinks the row through the reference's Value.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios")> _
    Public Property gruposusuarios() As gruposusuarios
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value
        End Get
        Set(ByVal value As gruposusuarios)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The same reference, exposed for loading and data-contract serialization and hidden from
    ''' property browsers. Its setter acts only on a non-null value, handing it to
    ''' InitializeRelatedReference; assigning Nothing leaves the existing reference untouched.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property gruposusuariosReference() As EntityReference(Of gruposusuarios)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios")
        End Get
        Set(ByVal value As EntityReference(Of gruposusuarios))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related permisos through autorizacionesgrupos_autorizacionesgrupos_permisos. It uses the
    ''' same per-call lookup, so the getter returns Nothing when no entity is attached to the
    ''' reference.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesgrupos_autorizacionesgrupos_permisos", "permisos")> _
    Public Property permisos() As permisos
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "permisos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Reference form of permisos. A non-null assignment initializes the relationship; Nothing is
    ''' ignored rather than clearing it.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "permisos", value)
            End If
        End Set
    End Property

#End Region

End Class
