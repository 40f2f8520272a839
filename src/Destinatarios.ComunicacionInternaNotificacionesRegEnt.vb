' Defines three Entity Framework entity classes for recipients, each bound to one entity type of
' the BRISATRAModel conceptual model: recipients of an internal communication, recipients of a
' notification, and recipients of an entry record. Every class follows the same pattern. A static
' factory fills the non-nullable columns, scalar properties hold column values, and paired
' navigation and Reference properties reach related entities through the relationship manager.
' Each scalar setter brackets the write with ReportPropertyChanging and ReportPropertyChanged, so
' the object context tracks the change. Two classes also add an unmapped Visualizado flag that is
' derived from a nullable date column.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Mapped to the destinatarioscomunicacioninterna entity type, so each property name and
''' relationship string below must match the model exactly. DataContract with IsReference True lets
''' the DataContractSerializer keep object identity, so an entity reached twice in a graph is
''' written once and then referenced.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="destinatarioscomunicacioninterna")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class destinatarioscomunicacioninterna
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets only the key, the one non-nullable column of this type. The four nullable columns stay
    ''' Nothing until the caller assigns them.
    ''' </summary>
    Public Shared Function Createdestinatarioscomunicacioninterna(idDestinatarioCI As Global.System.Int32) As destinatarioscomunicacioninterna
        Dim destinatarioscomunicacioninterna As New destinatarioscomunicacioninterna()
        destinatarioscomunicacioninterna.idDestinatarioCI = idDestinatarioCI
        Return destinatarioscomunicacioninterna
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDestinatarioCI() As Global.System.Int32
        Get
            Return Me._idDestinatarioCI
        End Get
        Set
            ' The equality guard means reassigning the current key raises no change notifications;
            ' the other setters below have no such guard and report even when the value is
            ' unchanged.
            If (Me._idDestinatarioCI <> value) Then
                Me.ReportPropertyChanging("idDestinatarioCI")
                ' For a value type, SetValidValue passes the value through. The call exists so
                ' that every column write goes through the same path.
                Me._idDestinatarioCI = StructuralObject.SetValidValue(value, "idDestinatarioCI")
                Me.ReportPropertyChanged("idDestinatarioCI")
            End If
        End Set
    End Property
    Private _idDestinatarioCI As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idComunicacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idComunicacion
        End Get
        Set
            ' Nullable column, so Nothing is accepted and stored as no value; SetValidValue does
            ' not reject it.
            Me.ReportPropertyChanging("idComunicacion")
            Me._idComunicacion = StructuralObject.SetValidValue(value, "idComunicacion")
            Me.ReportPropertyChanged("idComunicacion")
        End Set
    End Property
    Private _idComunicacion As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idPersona() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idPersona
        End Get
        Set
            ' Written independently of the Personas navigation property below; this setter touches
            ' only the scalar field.
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idDepartamento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaVistoDepartamento() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaVistoDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("FechaVistoDepartamento")
            ' This date has no derived flag in this class; it changes only when a caller assigns
            ' it directly.
            Me._FechaVistoDepartamento = StructuralObject.SetValidValue(value, "FechaVistoDepartamento")
            Me.ReportPropertyChanged("FechaVistoDepartamento")
        End Set
    End Property
    Private _FechaVistoDepartamento As Global.System.Nullable(Of Global.System.DateTime)
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XmlSerializer and SOAP serialization from following the link
    ''' back into the related graph. DataMember still lets the DataContractSerializer include it.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_comunicacionesinternas", "comunicacionesinternas")>  _
    Public Property comunicacionesinternas() As comunicacionesinternas
        Get
            ' Returns Value of the EntityReference, which is Nothing when no related entity is
            ' attached or loaded; callers must check before dereferencing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "comunicacionesinternas").Value
        End Get
        Set
            ' Assigning Nothing through Value removes the relationship instead of leaving the
            ' property untouched.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "comunicacionesinternas").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable False hides this plumbing property from designers and property grids. The getter
    ''' hands out the EntityReference itself, which gives access to operations such as Load and to
    ''' the relationship's key.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property comunicacionesinternasReference() As EntityReference(Of comunicacionesinternas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "comunicacionesinternas")
        End Get
        Set
            ' A Nothing reference is ignored silently. Only a real EntityReference is handed to
            ' InitializeRelatedReference, which attaches a reference built outside this entity, as
            ' happens when a serializer rebuilds the object.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "comunicacionesinternas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_Departamentos", "Departamentos")>  _
    Public Property Departamentos() As Departamentos
        Get
            ' Uses the relationship name FK_destinatarioscomunicacioninterna_Departamentos with
            ' role Departamentos. Both strings must agree with the Reference property below, or
            ' the two would address different ends.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "Departamentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "Departamentos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            ' Returns the same EntityReference whose Value backs the Departamentos property above,
            ' so changes made through either one are seen by the other.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "Departamentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_Personas", "Personas")>  _
    Public Property Personas() As Personas
        Get
            ' Same lookup pattern for the person end of the relationship. The result is Nothing
            ' when the recipient is a department rather than a person, or when the person is not
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "Personas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "Personas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "Personas")
        End Get
        Set
            ' As with the other Reference setters, Nothing is skipped, so this property cannot
            ' clear the relationship. Clearing is done by setting Personas to Nothing instead.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "Personas", value)
            End If
        End Set
    End Property

End Class

'''<summary>
''' Clase para gestiones de notificaciones
'''</summary>

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="destinatariosnotificaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class destinatariosnotificaciones
    Inherits EntityObject
    
    ''' <summary>
    ''' Requires the three non-nullable columns: the key, the notification id and the identity
    ''' document. Passing Nothing for documentoIdentidad makes the factory throw, because the
    ''' DocumentoIdentidad setter rejects null.
    ''' </summary>
    Public Shared Function Createdestinatariosnotificaciones(idDestinatario As Global.System.Int32, idNotificacion As Global.System.Int32, documentoIdentidad As Global.System.String) As destinatariosnotificaciones
        Dim destinatariosnotificaciones As New destinatariosnotificaciones()
        destinatariosnotificaciones.idDestinatario = idDestinatario
        destinatariosnotificaciones.idNotificacion = idNotificacion
        destinatariosnotificaciones.DocumentoIdentidad = documentoIdentidad
        Return destinatariosnotificaciones
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDestinatario() As Global.System.Int32
        Get
            Return Me._idDestinatario
        End Get
        Set
            ' Same equality guard as the other key setters. Writing the current key value again
            ' produces no change notification.
            If (Me._idDestinatario <> value) Then
                Me.ReportPropertyChanging("idDestinatario")
                Me._idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
                Me.ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    Private _idDestinatario As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idNotificacion() As Global.System.Int32
        Get
            Return Me._idNotificacion
        End Get
        Set
            ' The column is not nullable and is an Int32, so an unset instance holds 0 rather than
            ' no value. Only the factory or an explicit assignment gives it a real notification
            ' id.
            Me.ReportPropertyChanging("idNotificacion")
            Me._idNotificacion = StructuralObject.SetValidValue(value, "idNotificacion")
            Me.ReportPropertyChanged("idNotificacion")
        End Set
    End Property
    Private _idNotificacion As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad() As Global.System.String
        Get
            Return Me._DocumentoIdentidad
        End Get
        Set
            Me.ReportPropertyChanging("DocumentoIdentidad")
            ' Passing False as the isNullable argument makes SetValidValue throw a
            ' ConstraintException on Nothing. Because ReportPropertyChanging has already run, a
            ' failed write leaves a changing notification without a matching changed one. An empty
            ' string is accepted.
            Me._DocumentoIdentidad = StructuralObject.SetValidValue(value, False, "DocumentoIdentidad")
            Me.ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property
    Private _DocumentoIdentidad As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaVisualizacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaVisualizacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaVisualizacion")
            ' This column is the single source of truth for Visualizado further down; assigning it
            ' directly and setting that flag are equivalent ways to change it.
            Me._FechaVisualizacion = StructuralObject.SetValidValue(value, "FechaVisualizacion")
            Me.ReportPropertyChanged("FechaVisualizacion")
        End Set
    End Property
    Private _FechaVisualizacion As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaPrimeraVisualizacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaPrimeraVisualizacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaPrimeraVisualizacion")
            ' Nothing in this class sets this date, including Visualizado. It keeps whatever value
            ' it was loaded with or given by a caller.
            Me._FechaPrimeraVisualizacion = StructuralObject.SetValidValue(value, "FechaPrimeraVisualizacion")
            Me.ReportPropertyChanged("FechaPrimeraVisualizacion")
        End Set
    End Property
    Private _FechaPrimeraVisualizacion As Global.System.Nullable(Of Global.System.DateTime)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatariosnotificaciones_notificaciones", "notificaciones")>  _
    Public Property notificaciones() As notificaciones
        Get
            ' Resolves the parent notification through
            ' FK_destinatariosnotificaciones_notificaciones; it returns Nothing until that entity
            ' is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of notificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "notificaciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of notificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "notificaciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property notificacionesReference() As EntityReference(Of notificaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of notificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "notificaciones")
        End Get
        Set
            ' Ignores Nothing, as the other Reference setters do; only a non-null reference is
            ' attached.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of notificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "notificaciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' An unmapped convenience flag. It has no EdmScalarProperty attribute, so it is not a model
    ''' column, and it has no DataMember attribute, so the DataContractSerializer leaves it out. The
    ''' state still travels because FechaVisualizacion is serialized.
    ''' </summary>
    Public Property Visualizado As Boolean
        Get
            ' Reads True exactly when FechaVisualizacion holds a date, whatever that date is.
            Return FechaVisualizacion.HasValue
        End Get
        Set(value As Boolean)
            If value = True Then
                ' Stamps the current local time on every True assignment, so setting True again
                ' overwrites an earlier date. For example, setting True at 10:00 and again at
                ' 11:00 leaves 11:00 stored. Because the write goes through the FechaVisualizacion
                ' setter, the context sees it as a normal column change.
                FechaVisualizacion = Now()
            Else
                ' Clears the date, so the getter then returns False. FechaPrimeraVisualizacion is
                ' left as it was.
                FechaVisualizacion = Nothing
            End If
        End Set
    End Property
    
End Class

''' <summary>
''' Mapped to the DestinatariosRegEnt entity type. It has four navigation ends: Correos,
''' Departamentos, Personas and RegistroEntrada.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="DestinatariosRegEnt")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class DestinatariosRegEnt
    Inherits EntityObject
    
    ''' <summary>
    ''' Fills the four non-nullable columns. A Nothing correoElectronico throws from the
    ''' CorreoElectronico setter, and idPersona, idCorreo, idDepartamento and FechaVistoDepartamento
    ''' start as Nothing.
    ''' </summary>
    Public Shared Function CreateDestinatariosRegEnt(idDestinatario As Global.System.Int32, correoElectronico As Global.System.String, idRegistroEntrada As Global.System.Int32, enviarACorreoDirecto As Global.System.Boolean) As DestinatariosRegEnt
        Dim nuevoDestinatario As New DestinatariosRegEnt()
        nuevoDestinatario.idDestinatario = idDestinatario
        nuevoDestinatario.CorreoElectronico = correoElectronico
        nuevoDestinatario.idRegistroEntrada = idRegistroEntrada
        nuevoDestinatario.EnviarACorreoDirecto = enviarACorreoDirecto
        Return nuevoDestinatario
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDestinatario() As Global.System.Int32
        Get
            Return Me._idDestinatario
        End Get
        Set
            ' The guard skips notifications when the same key is written again, which matters
            ' because the factory always assigns the key.
            If (Me._idDestinatario <> value) Then
                Me.ReportPropertyChanging("idDestinatario")
                Me._idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
                Me.ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    Private _idDestinatario As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idPersona() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property CorreoElectronico() As Global.System.String
        Get
            Return Me._CorreoElectronico
        End Get
        Set
            Me.ReportPropertyChanging("CorreoElectronico")
            ' Non-nullable string column: Nothing throws a ConstraintException and an empty string
            ' is stored as given.
            Me._CorreoElectronico = StructuralObject.SetValidValue(value, False, "CorreoElectronico")
            Me.ReportPropertyChanged("CorreoElectronico")
        End Set
    End Property
    Private _CorreoElectronico As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idRegistroEntrada() As Global.System.Int32
        Get
            Return Me._idRegistroEntrada
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroEntrada")
            ' An Int32 with no nullable wrapper, so an instance built without the factory carries
            ' 0 until it is assigned.
            Me._idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
            Me.ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property
    Private _idRegistroEntrada As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idCorreo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idCorreo
        End Get
        Set
            Me.ReportPropertyChanging("idCorreo")
            ' Optional link to a mail record, written separately from the Correos navigation
            ' property further down.
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property EnviarACorreoDirecto() As Global.System.Boolean
        Get
            Return Me._EnviarACorreoDirecto
        End Get
        Set
            Me.ReportPropertyChanging("EnviarACorreoDirecto")
            ' Bool column that the factory always assigns. An instance built with New starts as
            ' False.
            Me._EnviarACorreoDirecto = StructuralObject.SetValidValue(value, "EnviarACorreoDirecto")
            Me.ReportPropertyChanged("EnviarACorreoDirecto")
        End Set
    End Property
    Private _EnviarACorreoDirecto As Global.System.Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idDepartamento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamento")
            ' Optional department id. In this class FechaVistoDepartamento, not a separate
            ' visualisation date, is the column that Visualizado reads and writes.
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaVistoDepartamento() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaVistoDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("FechaVistoDepartamento")
            ' Because Visualizado reuses this field, assigning a date here also makes Visualizado
            ' return True.
            Me._FechaVistoDepartamento = StructuralObject.SetValidValue(value, "FechaVistoDepartamento")
            Me.ReportPropertyChanged("FechaVistoDepartamento")
        End Set
    End Property
    Private _FechaVistoDepartamento As Global.System.Nullable(Of Global.System.DateTime)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Correos", "Correos")>  _
    Public Property Correos() As Correos
        Get
            ' Follows FK_DestinatariosRegEnt_Correos to the related mail entity and returns
            ' Nothing if none is attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "Correos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "Correos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            ' Exposes the EntityReference for the Correos end, which is the same object whose
            ' Value the Correos property reads and writes.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "Correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "Correos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Departamentos", "Departamentos")>  _
    Public Property Departamentos() As Departamentos
        Get
            ' The relationship string differs from the one in destinatarioscomunicacioninterna
            ' even though both lead to Departamentos. Each class owns its own association in the
            ' model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "Departamentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "Departamentos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "Departamentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Attaches only a non-null reference, so department links can be rebuilt during
                ' deserialization without this setter ever clearing them.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Personas", "Personas")>  _
    Public Property Personas() As Personas
        Get
            ' Returns the related person, or Nothing for recipients that are addressed only by
            ' department or by mail address.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "Personas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "Personas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "Personas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "Personas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Parent entry record reached through FK_DestinatariosRegEnt_RegistroEntrada. The scalar
    ''' idRegistroEntrada above holds the matching id column.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_RegistroEntrada", "RegistroEntrada")>  _
    Public Property RegistroEntrada() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "RegistroEntrada").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "RegistroEntrada").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property RegistroEntradaReference() As EntityReference(Of RegistroEntrada)
        Get
            ' Gives callers the EntityReference to the entry record, for example to test or load
            ' it without touching Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "RegistroEntrada")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "RegistroEntrada", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same unmapped flag as in destinatariosnotificaciones, but it is backed by
    ''' FechaVistoDepartamento. It is not serialized on its own.
    ''' </summary>
    Public Property Visualizado As Boolean
        Get
            ' True whenever FechaVistoDepartamento has a value, including a date a caller assigned
            ' directly.
            Return FechaVistoDepartamento.HasValue
        End Get
        Set(value As Boolean)
            If value = True Then
                ' Overwrites any earlier date with the current local time each time True is
                ' assigned. The write goes through the FechaVistoDepartamento setter, so it is
                ' tracked as a column change.
                FechaVistoDepartamento = Now()
            Else
                ' Clears FechaVistoDepartamento itself, so setting False erases the stored date
                ' rather than only the flag.
                FechaVistoDepartamento = Nothing
            End If
        End Set
    End Property
    
End Class
