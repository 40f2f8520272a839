' Holds one row pairing a person id with a department id and optional FechaInicio and FechaFin
' dates, as an Entity Framework entity of the BRISATRAModel conceptual model. Each scalar property
' keeps its value in a private field and brackets every write with ReportPropertyChanging and
' ReportPropertyChanged, so the object context's change tracker and PropertyChanged listeners see
' it. The Departamentos and Personas properties have no fields; they go through the
' RelationshipManager, and their Reference counterparts expose the same EntityReference objects.
' CreatePersonasDepartamento sets only the key, so every other property starts as Nothing.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The type and model names in EdmEntityTypeAttribute must match the BRISATRAModel definition for
''' the context to map this class. IsReference:=True makes DataContract serialization keep object
''' identity, so an object reached from several rows is written once and referenced after that.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="PersonasDepartamento")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class PersonasDepartamento
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''  Crear un nuevo objeto PersonasDepartamento.
    '''</summary>
    '''<param name="idPersonaDepartamento">Valor inicial de la propiedad idPersonaDepartamento.</param>
    Public Shared Function CreatePersonasDepartamento(ByVal idPersonaDepartamento As Integer) As PersonasDepartamento
        ' With idPersonaDepartamento = 0, the key setter sees no change from the field's default
        ' and skips its notifications.
        Dim nuevaPersonaDepartamento As PersonasDepartamento = New PersonasDepartamento()
        nuevaPersonaDepartamento.idPersonaDepartamento = idPersonaDepartamento
        Return nuevaPersonaDepartamento
    End Function
    #End Region
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPersonaDepartamento() As Integer
        Get
            Return Me._idPersonaDepartamento
        End Get
        Set
            ' Equality guard: assigning the current key again raises no change notifications,
            ' which matters once the entity is attached, since the context does not allow a
            ' tracked entity's key to change.
            If (Me._idPersonaDepartamento <> value) Then
                Me.ReportPropertyChanging("idPersonaDepartamento")
                Me._idPersonaDepartamento = StructuralObject.SetValidValue(value, "idPersonaDepartamento")
                Me.ReportPropertyChanged("idPersonaDepartamento")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it is 0 until a value is assigned.
    ''' </summary>
    Private _idPersonaDepartamento As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPersona() As Nullable(Of Integer)
        Get
            Return Me._idPersona
        End Get
        Set
            ' Unlike the key, this setter has no equality guard, so assigning the same value still
            ' reports a change.
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDepartamento() As Nullable(Of Integer)
        Get
            Return Me._idDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            ' Either date may be Nothing, and the setters do not compare FechaInicio with
            ' FechaFin.
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFin() As Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Nullable(Of Date)
    #End Region
    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this object out of XML and SOAP output, while DataMember keeps
    ''' it in DataContract serialization, where IsReference on the class handles the
    ''' back-references.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PersonasDepartamento_Departamento", "Departamentos")>  _
    Public Property Departamentos() As Departamentos
        Get
            ' The association and role names must match BRISATRAModel exactly, or the lookup
            ' fails at run time. Value is Nothing when the department is not loaded or there
            ' is none.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_PersonasDepartamento_Departamento", "Departamentos").Value
        End Get
        Set
            ' Assigning Nothing clears the link; assigning an entity sets it as the single related
            ' Departamentos for this row.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_PersonasDepartamento_Departamento", "Departamentos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, for calls such as Load or IsLoaded checks;
    ''' BrowsableAttribute(false) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_PersonasDepartamento_Departamento", "Departamentos")
        End Get
        Set
            ' A Nothing assignment is ignored, so an existing reference is not replaced by an
            ' empty one; a non-Nothing value is wired in through InitializeRelatedReference, for
            ' example when a DataContract serializer restores the property.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_PersonasDepartamento_Departamento", "Departamentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PersonasDepartamento_Personas", "Personas")>  _
    Public Property Personas() As Personas
        Get
            ' Same lookup pattern as Departamentos, against the FK_PersonasDepartamento_Personas
            ' association; Value is Nothing if the person is not loaded or unset.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_PersonasDepartamento_Personas", "Personas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_PersonasDepartamento_Personas", "Personas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_PersonasDepartamento_Personas", "Personas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Same Nothing guard as DepartamentosReference.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_PersonasDepartamento_Personas", "Personas", value)
            End If
        End Set
    End Property
    #End Region
End Class
