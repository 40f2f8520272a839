' Maps one autorizacionesusuarios entity of the BRISATRAModel model onto an EntityObject subclass:
' an integer key, an optional user id, a required permission id and seven required Boolean flags,
' plus navigation to one permisos and one usuarios entity. The shared factory fills the key,
' idPermiso and every flag. Each scalar setter wraps the write between ReportPropertyChanging and
' ReportPropertyChanged so that an attached ObjectContext can track the edit. Navigation
' properties hold no fields of their own; they go through the entity's RelationshipManager,
' addressed by the association and role names that also appear in their attributes.
Option Strict Off
Option Explicit On

''' <summary>
''' The EdmEntityType attribute ties the class to the model type by namespace and name. DataContract
''' with IsReference true makes data-contract serialization preserve object identity, so back-links
''' reached through permisos and usuarios serialize as references instead of repeating the graph.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="autorizacionesusuarios"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class autorizacionesusuarios
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto "autorizacionesusuarios".
    '''</summary>
    '''<param name="idAutorizaciones">Valor inicial de la propiedad idAutorizaciones.</param>
    '''<param name="idPermiso">Valor inicial de la propiedad idPermiso.</param>
    '''<param name="permitirConsultas">Valor inicial de la propiedad PermitirConsultas.</param>
    '''<param name="permitirNuevos">Valor inicial de la propiedad PermitirNuevos.</param>
    '''<param name="permitirModificaciones">Valor inicial de la propiedad PermitirModificaciones.</param>
    '''<param name="permitirEliminaciones">Valor inicial de la propiedad PermitirEliminaciones.</param>
    '''<param name="permitirImpresiones">Valor inicial de la propiedad PermitirImpresiones.</param>
    '''<param name="permitirExportar">Valor inicial de la propiedad PermitirExportar.</param>
    '''<param name="otrosPermisos">Valor inicial de la propiedad OtrosPermisos.</param>
    Public Shared Function Createautorizacionesusuarios(ByVal idAutorizaciones As Global.System.Int32, ByVal idPermiso As Global.System.Int32, ByVal permitirConsultas As Global.System.Boolean, ByVal permitirNuevos As Global.System.Boolean, ByVal permitirModificaciones As Global.System.Boolean, ByVal permitirEliminaciones As Global.System.Boolean, ByVal permitirImpresiones As Global.System.Boolean, ByVal permitirExportar As Global.System.Boolean, ByVal otrosPermisos As Global.System.Boolean) As autorizacionesusuarios
        ' Returns a new, detached instance; nothing is added to a context here. idUsuario is not a
        ' parameter and stays Nothing. Every non-nullable scalar is set through its property, so
        ' the usual change notifications fire even before the entity is tracked.
        Dim autorizacionesusuarios As New autorizacionesusuarios()
        autorizacionesusuarios.idAutorizaciones = idAutorizaciones
        autorizacionesusuarios.idPermiso = idPermiso
        autorizacionesusuarios.PermitirConsultas = permitirConsultas
        autorizacionesusuarios.PermitirNuevos = permitirNuevos
        autorizacionesusuarios.PermitirModificaciones = permitirModificaciones
        autorizacionesusuarios.PermitirEliminaciones = permitirEliminaciones
        autorizacionesusuarios.PermitirImpresiones = permitirImpresiones
        autorizacionesusuarios.PermitirExportar = permitirExportar
        autorizacionesusuarios.OtrosPermisos = otrosPermisos
        Return autorizacionesusuarios
    End Function
    
    ''' <summary>
    ''' EntityKeyProperty true makes this the entity key, the identity the context uses to find and
    ''' attach the row. It is also non-nullable, so a default instance has key 0 until assigned.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAutorizaciones() As Global.System.Int32
        Get
            Return Me._idAutorizaciones
        End Get
        Set
            ' Only the key setter compares first. Reassigning the current key raises no
            ' notifications, while every other scalar setter in this class notifies on each
            ' assignment, whether or not the value changed.
            If (Me._idAutorizaciones <> value) Then
                ' Changing is reported before the field is written and Changed after it, so the
                ' tracker can read the original value before it is overwritten.
                Me.ReportPropertyChanging("idAutorizaciones")
                Me._idAutorizaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAutorizaciones")
                Me.ReportPropertyChanged("idAutorizaciones")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; assigning it directly skips both notifications and SetValidValue,
    ''' so no change notification reaches the context.
    ''' </summary>
    Private _idAutorizaciones As Global.System.Int32
    
    ''' <summary>
    ''' Optional user id: the Nullable type and IsNullable true both allow Nothing, and the factory
    ''' leaves it that way.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuario
        End Get
        Set
            ' There is no equality test here, so assigning the value the property already holds
            ' still reports Changing and Changed to the context.
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Global.System.Int32)
    
    ''' <summary>
    ''' Required integer that is not part of the key. Because Int32 cannot hold Nothing, an instance
    ''' built with New rather than the factory carries 0 here until assigned.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPermiso() As Global.System.Int32
        Get
            Return Me._idPermiso
        End Get
        Set
            Me.ReportPropertyChanging("idPermiso")
            ' For a non-nullable Int32, SetValidValue hands the value back as is; only
            ' reference-type overloads, such as the string ones that take an isNullable flag, can
            ' reject Nothing.
            Me._idPermiso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPermiso")
            Me.ReportPropertyChanged("idPermiso")
        End Set
    End Property
    Private _idPermiso As Global.System.Int32
    
    ''' <summary>
    ''' First of the seven Boolean flags, which share one shape: required, False on an instance
    ''' built with New until assigned, and reported on every assignment.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirConsultas() As Global.System.Boolean
        Get
            Return Me._PermitirConsultas
        End Get
        Set
            Me.ReportPropertyChanging("PermitirConsultas")
            Me._PermitirConsultas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirConsultas")
            Me.ReportPropertyChanged("PermitirConsultas")
        End Set
    End Property
    Private _PermitirConsultas As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirNuevos() As Global.System.Boolean
        Get
            Return Me._PermitirNuevos
        End Get
        Set
            Me.ReportPropertyChanging("PermitirNuevos")
            Me._PermitirNuevos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirNuevos")
            Me.ReportPropertyChanged("PermitirNuevos")
        End Set
    End Property
    Private _PermitirNuevos As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirModificaciones() As Global.System.Boolean
        Get
            Return Me._PermitirModificaciones
        End Get
        Set
            Me.ReportPropertyChanging("PermitirModificaciones")
            Me._PermitirModificaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirModificaciones")
            Me.ReportPropertyChanged("PermitirModificaciones")
        End Set
    End Property
    Private _PermitirModificaciones As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirEliminaciones() As Global.System.Boolean
        Get
            Return Me._PermitirEliminaciones
        End Get
        Set
            Me.ReportPropertyChanging("PermitirEliminaciones")
            Me._PermitirEliminaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirEliminaciones")
            Me.ReportPropertyChanged("PermitirEliminaciones")
        End Set
    End Property
    Private _PermitirEliminaciones As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirImpresiones() As Global.System.Boolean
        Get
            Return Me._PermitirImpresiones
        End Get
        Set
            Me.ReportPropertyChanging("PermitirImpresiones")
            Me._PermitirImpresiones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirImpresiones")
            Me.ReportPropertyChanged("PermitirImpresiones")
        End Set
    End Property
    Private _PermitirImpresiones As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PermitirExportar() As Global.System.Boolean
        Get
            Return Me._PermitirExportar
        End Get
        Set
            Me.ReportPropertyChanging("PermitirExportar")
            Me._PermitirExportar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermitirExportar")
            Me.ReportPropertyChanged("PermitirExportar")
        End Set
    End Property
    Private _PermitirExportar As Global.System.Boolean
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OtrosPermisos() As Global.System.Boolean
        Get
            Return Me._OtrosPermisos
        End Get
        Set
            Me.ReportPropertyChanging("OtrosPermisos")
            Me._OtrosPermisos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "OtrosPermisos")
            Me.ReportPropertyChanged("OtrosPermisos")
        End Set
    End Property
    Private _OtrosPermisos As Global.System.Boolean
    
    ''' <summary>
    ''' Navigation to the one permisos entity on the far side of the association named here.
    ''' XmlIgnore and SoapIgnore keep it out of XML and SOAP serialization, while DataMember still
    ''' includes it in data-contract serialization.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesusuarios_autorizacionesusuarios_permisos", "permisos"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property permisos() As permisos
        Get
            ' Looks up the EntityReference for the namespace-qualified association and the
            ' permisos role on every read and returns its Value, which is Nothing when no related
            ' entity is attached.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "permisos").Value
        End Get
        Set
            ' Writing Value links this entity to the given permisos through the
            ' RelationshipManager; assigning Nothing removes the link.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "permisos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself so callers can reach members such as Load or EntityKey;
    ''' Browsable false hides it from property grids and designers.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property permisosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of permisos)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "permisos")
        End Get
        Set
            ' A Nothing value is ignored, so this setter can never clear the relationship. A
            ' non-Nothing reference, for instance one rebuilt by data-contract deserialization, is
            ' wired into this entity's RelationshipManager by InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "permisos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same pattern as permisos, on the association to usuarios. The association name
    ''' appears once here, split into namespace and name, and four more times below qualified with
    ''' BRISATRAModel; all five must agree with the model.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property usuarios() As usuarios
        Get
            ' Returns Nothing when no usuarios entity is related; this reads the relationship, not
            ' the idUsuario scalar above.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios")
        End Get
        Set
            ' As with permisosReference, Nothing is skipped rather than clearing the usuarios
            ' link.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
End Class
