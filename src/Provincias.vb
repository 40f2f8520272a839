' Maps one province row of the BRISATRAModel conceptual model onto an Entity Framework
' EntityObject, so an object context can track, load and save it. Scalar values sit in private
' fields behind properties whose setters notify the change tracker before and after each write.
' The navigation properties keep no fields: they read and write through the entity's
' RelationshipManager by relationship and role name. A province reaches many Colegiados and
' Municipios and one Enumeraciones, and DataContract with IsReference serializes those back-links
' as references rather than nested copies.
Imports System
Imports System.Data.Entity.Core.Objects.DataClasses

''' <summary>
''' EdmEntityType ties the class to the Provincias type of BRISATRAModel, so the namespace and name
''' here must match the model for Entity Framework to map it.
''' </summary>
<Serializable()>
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Provincias")>
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class Provincias
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Entity Framework calls this parameterless constructor when it materializes rows, and every
    ''' field starts at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    '''<summary>
    ''' Creates a new Provincias object.
    '''</summary>
    Public Shared Function CreateProvincias(ByVal codigoProvincia As String) As Provincias
        ' Builds an unattached province with only its key assigned. Nombre, idColegio and all
        ' links stay unset until assigned, and the object is not tracked until it is added to a
        ' context.
        Dim nuevaProvincia As Provincias = New Provincias()
        nuevaProvincia.CodigoProvincia = codigoProvincia
        Return nuevaProvincia
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoProvincia() As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set(ByVal value As String)
            ' The equality guard stops a reassignment of the current key from reaching
            ' ReportPropertyChanging, where Entity Framework rejects key changes on an attached
            ' entity. For example, a tracked province with key "A" that is given "A" again skips
            ' the whole block.
            If (Me._CodigoProvincia <> value) Then
                Me.ReportPropertyChanging("CodigoProvincia")
                ' With IsNullable False, SetValidValue throws a ConstraintException for Nothing
                ' and otherwise returns the value unchanged.
                Me._CodigoProvincia = StructuralObject.SetValidValue(value, False, "CodigoProvincia")
                Me.ReportPropertyChanged("CodigoProvincia")
            End If
        End Set
    End Property
    Private _CodigoProvincia As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As String)
            ' Nombre has no equality guard, so each assignment raises both notifications, even one
            ' that repeats the current value. Passing True to SetValidValue lets Nothing through
            ' as a database null.
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idColegio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegio")
            ' The Nullable(Of Integer) overload of SetValidValue takes no nullability flag, so
            ' Nothing is stored as null.
            Me._idColegio = StructuralObject.SetValidValue(value, "idColegio")
            Me.ReportPropertyChanged("idColegio")
        End Set
    End Property
    Private _idColegio As Global.System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_Provincias", "Colegiados")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Colegiados() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Colegiados)
        Get
            ' These relationship and role strings must match the navigation attribute above. The
            ' RelationshipManager creates the EntityCollection on first access, so the getter
            ' returns a collection even before any Colegiados are loaded.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_Provincias", "Colegiados")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Colegiados))
            ' Nothing is ignored and leaves the current collection in place. A non-null collection
            ' is installed as this end of the relationship through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_Provincias", "Colegiados", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Provincias_Enumeraciones", "Enumeraciones")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Value is Nothing until the related Enumeraciones is attached to the same context or
            ' loaded, for instance through EnumeracionesReference.Load.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Provincias_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning Value relinks the province, and assigning Nothing removes the link. The
            ' change is written on the next save.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Provincias_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EnumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            ' Exposes the EntityReference itself, so callers can call Load or read the related key
            ' without loading the row.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Provincias_Enumeraciones", "Enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Provincias_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Municipios_Provincias", "Municipios")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Municipios() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Municipios)
        Get
            ' Uses the same lookup as Colegiados but over FK_Municipios_Provincias, so the two
            ' collections stay independent.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Municipios)("BRISATRAModel.FK_Municipios_Provincias", "Municipios")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Municipios))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Municipios)("BRISATRAModel.FK_Municipios_Provincias", "Municipios", value)
            End If
        End Set
    End Property

End Class
