' Maps one row of the model's gestionesexpediente entity set onto an Entity Framework
' EntityObject. The row has an integer key, a nullable date, two nullable text fields and several
' nullable integer columns. Each scalar setter wraps the store in ReportPropertyChanging and
' ReportPropertyChanged so the object context that tracks the instance sees every edit. The links
' to Correos, Enumeraciones, Ficheros, Trabajos and usuarios are not held in fields. Each is
' reached through the relationship manager by the relationship name and target role given in its
' attribute, in a pair: a property that reads or replaces the related entity, and a property that
' exposes the underlying EntityReference.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The namespace and name in the first attribute bind this class to the conceptual model. If either
''' one differs from the model, the type will not be mapped. IsReference:=True makes data contract
''' serialization keep object identity, so a related entity reached twice in one graph is written
''' once and then referenced.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gestionesexpediente")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class gestionesexpediente
    Inherits EntityObject
    
    #Region "Constructor factory"
    
    ''' <summary>
    ''' Crear un nuevo objeto gestionesexpediente.
    ''' </summary>
    ''' <param name="idGestionExpediente">Valor inicial de la propiedad idGestionExpediente.</param>
    Public Shared Function Creategestionesexpediente(ByVal idGestionExpediente As Integer) As gestionesexpediente
        ' Shared factory that sets only the key; every other property keeps its default of
        ' Nothing.
        Dim gestionesexpediente As New gestionesexpediente()
        ' Assigning through the property runs its guard. For Creategestionesexpediente(5) the
        ' field goes from 0 to 5 and a change is reported. For Creategestionesexpediente(0) the
        ' value already equals the default 0, so the setter does nothing.
        gestionesexpediente.idGestionExpediente = idGestionExpediente
        Return gestionesexpediente
    End Function

    #End Region

    #Region "Propiedades primitivas"

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGestionExpediente() As Integer
        Get
            Return Me._idGestionExpediente
        End Get
        Set
            ' Only the key property compares before writing. Assigning the value it already holds
            ' skips both notifications and leaves the tracked state untouched.
            If (Me._idGestionExpediente <> Value) Then
                Me.ReportPropertyChanging("idGestionExpediente")
                ' SetValidValue runs the framework's value check for the named property before the
                ' backing field is overwritten.
                Me._idGestionExpediente = StructuralObject.SetValidValue(Value, "idGestionExpediente")
                Me.ReportPropertyChanged("idGestionExpediente")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The backing field holds the entity key; its value identifies the row to the object context.
    ''' </summary>
    Private _idGestionExpediente As Integer

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' Unlike the key, this setter has no equality check. Assigning the same date again
            ' still sends both notifications, which a tracking context can treat as an edit.
            Me.ReportPropertyChanging("Fecha")
            ' Nothing is accepted here, which matches IsNullable:=True in the attribute above.
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property GestionesRealizadas() As String
        Get
            Return Me._GestionesRealizadas
        End Get
        Set
            Me.ReportPropertyChanging("GestionesRealizadas")
            ' For strings, the True argument is the nullability flag, so assigning Nothing passes
            ' the check instead of raising an error. Changing it to False would reject Nothing.
            Me._GestionesRealizadas = StructuralObject.SetValidValue(Value, True, "GestionesRealizadas")
            Me.ReportPropertyChanged("GestionesRealizadas")
        End Set
    End Property
    Private _GestionesRealizadas As String

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            ' The pattern is the same as the other Nullable(Of Integer) columns: the new value,
            ' including Nothing, is stored after the changing notice and before the changed
            ' notice.
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' This is the second nullable text column; it passes the same True flag so that
            ' Nothing is stored as is.
            Me._Observaciones = StructuralObject.SetValidValue(Value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTrabajo() As Nullable(Of Integer)
        Get
            Return Me._idTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("idTrabajo")
            ' The changing and changed calls must bracket the assignment. The context reads the
            ' old value between them, so swapping their order would misreport the edit.
            Me._idTrabajo = StructuralObject.SetValidValue(Value, "idTrabajo")
            Me.ReportPropertyChanged("idTrabajo")
        End Set
    End Property
    Private _idTrabajo As Nullable(Of Integer)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As Nullable(Of Integer)
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            ' The value is stored as a plain nullable integer. No range or lookup check happens
            ' here beyond SetValidValue.
            Me._Tipo = StructuralObject.SetValidValue(Value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Nullable(Of Integer)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FormaComunicacion() As Nullable(Of Integer)
        Get
            Return Me._FormaComunicacion
        End Get
        Set
            Me.ReportPropertyChanging("FormaComunicacion")
            ' Like the other setters, this one reports a change even when the value is unchanged.
            Me._FormaComunicacion = StructuralObject.SetValidValue(Value, "FormaComunicacion")
            Me.ReportPropertyChanged("FormaComunicacion")
        End Set
    End Property
    Private _FormaComunicacion As Nullable(Of Integer)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(Value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return Me._idCorreo
        End Get
        Set
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(Value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Nullable(Of Integer)

    #End Region

    #Region "Propiedades de navegación"

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Correos", "Correos")> _
    <DataMemberAttribute()> _
    Public Property Correos() As Correos
        Get
            ' The getter returns Value from the EntityReference named by the relationship and role
            ' strings. It gives Nothing when no Correos entity is related or the related entity
            ' has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesexpediente_Correos", "Correos").Value
        End Get
        Set
            ' Setting Value replaces the related Correos through the relationship manager.
            ' Assigning Nothing removes the existing relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesexpediente_Correos", "Correos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            ' This hands out the EntityReference itself rather than the entity. Callers can then
            ' load or inspect the relationship, which the plain Correos property cannot do.
            ' BrowsableAttribute(False) keeps it out of designer property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesexpediente_Correos", "Correos")
        End Get
        Set
            ' A Nothing reference is ignored, so the relationship the manager already holds stays
            ' in place.
            If (value IsNot Nothing) Then
                ' InitializeRelatedReference attaches the supplied reference under this
                ' relationship name and role. This is the route by which a deserialized reference
                ' is reconnected to the entity.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesexpediente_Correos", "Correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Enumeraciones", "Enumeraciones")> _
    <DataMemberAttribute()> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' XmlIgnore and SoapIgnore leave this entity out of XML and SOAP output. The
            ' DataMember attribute still includes it in data contract serialization.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "Enumeraciones")
        End Get
        Set
            ' As with the other reference setters, a Nothing value is skipped so the current
            ' reference survives.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Ficheros", "Ficheros")> _
    <DataMemberAttribute()> _
    Public Property Ficheros() As Ficheros
        Get
            ' The relationship and role strings here must match the model exactly. A mismatch
            ' fails when the getter runs, not at compile time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "Ficheros").Value
        End Get
        Set
            ' Changes go through the relationship manager, so the context tracks them as
            ' relationship edits and not as scalar column edits.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "Ficheros")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Trabajos", "Trabajos")> _
    <DataMemberAttribute()> _
    Public Property Trabajos() As Trabajos
        Get
            ' The getter reads Value from the Trabajos reference and returns Nothing when nothing
            ' is related or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "Trabajos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "Trabajos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property TrabajosReference() As EntityReference(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "Trabajos")
        End Get
        Set
            If (value IsNot Nothing) Then
                ' The reference is attached only when a value is supplied; Nothing leaves the
                ' existing Trabajos reference as it was.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_gestionesexpediente_Trabajos", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_usuarios", "usuarios")> _
    <DataMemberAttribute()> _
    Public Property usuarios() As usuarios
        Get
            ' The getter returns the related usuarios entity from the manager, or Nothing if there
            ' is none.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesexpediente_usuarios", "usuarios").Value
        End Get
        Set
            ' Assigning Nothing here removes the link to usuarios. Assigning an entity replaces
            ' the current one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesexpediente_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sin Documentación Secundaria de Metadatos disponible.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesexpediente_usuarios", "usuarios")
        End Get
        Set
            ' This last reference setter follows the same rule: Nothing is ignored, and any other
            ' value is attached through InitializeRelatedReference.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesexpediente_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
