' Maps the GruposEnumeraciones table in the BRISATRAModel model as an Entity Framework
' EntityObject. Each group has an integer key, a required Grupo text, an optional description, a
' hidden flag and a permission id, plus the Enumeraciones rows that belong to it and a single
' related permisos row. Setters report each change to the context's change tracker around storing
' the value, and both navigation properties go through the RelationshipManager by association
' name.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="GruposEnumeraciones")>
<DataContract(IsReference:=True)>
Public Class GruposEnumeraciones
    Inherits EntityObject

    Private _idGrupoEnumeracion As Integer
    Private _Grupo As String
    Private _Descripcion As String
    Private _Oculto As Nullable(Of Boolean)
    Private _idPermiso As Nullable(Of Integer)

    ''' <summary>
    ''' Factory for the two non-nullable columns only; Descripcion, Oculto and idPermiso stay
    ''' Nothing until set. A Nothing grupo throws in the Grupo setter.
    ''' </summary>
    Public Shared Function CreateGruposEnumeraciones(idGrupoEnumeracion As Integer, grupo As String) As GruposEnumeraciones
        Dim grupoEnumeracion As New GruposEnumeraciones
        grupoEnumeracion.idGrupoEnumeracion = idGrupoEnumeracion
        grupoEnumeracion.Grupo = grupo
        Return grupoEnumeracion
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idGrupoEnumeracion As Integer
        Get
            Return _idGrupoEnumeracion
        End Get
        Set(value As Integer)
            ' Only a different key value is reported and stored; re-assigning the current value,
            ' as the factory does for 0 on a new object, changes nothing.
            If _idGrupoEnumeracion <> value Then
                ReportPropertyChanging("idGrupoEnumeracion")
                _idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
                ReportPropertyChanged("idGrupoEnumeracion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Grupo As String
        Get
            Return _Grupo
        End Get
        Set(value As String)
            ReportPropertyChanging("Grupo")
            ' False makes SetValidValue throw a ConstraintException for Nothing, matching
            ' IsNullable:=False.
            _Grupo = StructuralObject.SetValidValue(value, False, "Grupo")
            ReportPropertyChanged("Grupo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Oculto As Nullable(Of Boolean)
        Get
            ' Oculto has three states: Nothing is distinct from False and is stored as a null
            ' column.
            Return _Oculto
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("Oculto")
            _Oculto = StructuralObject.SetValidValue(value, "Oculto")
            ReportPropertyChanged("Oculto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Enumeraciones_GruposEnumeraciones", "Enumeraciones")>
    Public Property Enumeraciones As EntityCollection(Of Enumeraciones)
        Get
            ' Returns the live collection of Enumeraciones rows for this group; adding or removing
            ' items edits the FK_Enumeraciones_GruposEnumeraciones association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Enumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "Enumeraciones")
        End Get
        Set(value As EntityCollection(Of Enumeraciones))
            ' A Nothing collection is ignored; a non-null one is attached with
            ' InitializeRelatedCollection, as serializers do when restoring the entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Enumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_GruposEnumeraciones_permisos", "permisos")>
    Public Property permisos As permisos
        Get
            ' Reads the related permisos row through FK_GruposEnumeraciones_permisos; it is
            ' Nothing when no permission is related or the reference has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "permisos").Value
        End Get
        Set(value As permisos)
            ' Assigning Nothing clears the association through the same reference.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property permisosReference As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "permisos")
        End Get
        Set(value As EntityReference(Of permisos))
            ' Unlike the value setter above, a Nothing reference is ignored here, keeping the
            ' current reference object.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "permisos", value)
            End If
        End Set
    End Property
End Class
