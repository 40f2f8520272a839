' Defines the GruposTrabajo entity for Entity Framework's ObjectContext model. It has an integer
' key, a required Codigo, an optional Descripcion and an optional idTipoActuacion. It also links
' to one Enumeraciones and to collections of Trabajos and TiposDocumentos. Each scalar setter
' wraps its write between ReportPropertyChanging and ReportPropertyChanged so the inherited change
' tracking records the edit, and StructuralObject.SetValidValue applies the column's nullability.
' Navigation members keep no fields; each call asks the RelationshipManager for the end named by
' an association and role string, which must match the model.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

'<summary>
'No Metadata Documentation available.
'</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="GruposTrabajo"), Serializable(), DataContract(IsReference:=True)> _
Public Class GruposTrabajo
    Inherits EntityObject

    '<summary>
    'Create a new GruposTrabajo object.
    '</summary>
    '<param name="idGrupoTrabajo">Initial value of the idGrupoTrabajo property.</param>
    '<param name="codigo">Initial value of the Codigo property.</param>
    Public Shared Function CreateGruposTrabajo(ByVal idGrupoTrabajo As Integer, ByVal codigo As String) As GruposTrabajo
        ' Sets only the key and the one required string, leaving Descripcion, idTipoActuacion and
        ' every relation empty; passing Nothing as codigo makes the Codigo setter throw a
        ' ConstraintException, so no half-built entity is returned.
        Dim gruposTrabajo As New GruposTrabajo
        gruposTrabajo.idGrupoTrabajo = idGrupoTrabajo
        gruposTrabajo.Codigo = codigo
        Return gruposTrabajo
    End Function

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMember()> _
    Public Property idGrupoTrabajo() As Integer
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set
            ' Reports only a real change, so reassigning the same key is a no-op; this matters
            ' because Entity Framework rejects key changes on an entity it already tracks.
            If (Me._idGrupoTrabajo <> value) Then
                Me.ReportPropertyChanging("idGrupoTrabajo")
                Me._idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
                Me.ReportPropertyChanged("idGrupoTrabajo")
            End If
        End Set
    End Property
    Private _idGrupoTrabajo As Integer

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' False marks the column non-nullable, so Nothing throws while an empty string is
            ' accepted; unlike the key, this setter reports a change even when the value is equal.
            Me._Codigo = StructuralObject.SetValidValue(value, false, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' True lets Nothing through, matching the nullable column.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
    Public Property idTipoActuacion() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoActuacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoActuacion")
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    Private _idTipoActuacion As System.Nullable(Of Integer)

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_GruposTrabajo_Enumeraciones", "Enumeraciones")>  _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Value is Nothing when no Enumeraciones is related or the reference has not been
            ' loaded, so callers must check before dereferencing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself so callers can load it or read its key; Browsable(false)
    ''' hides it from property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "Enumeraciones")
        End Get
        Set
            ' Nothing is ignored and the existing reference stays; a non-Nothing reference is
            ' attached through InitializeRelatedReference, which is how a deserialized reference
            ' is reconnected.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_GruposTrabajo", "Trabajos")>  _
    Public Property Trabajos() As EntityCollection(Of Trabajos)
        Get
            ' The RelationshipManager creates the collection on first access, so it is empty
            ' rather than Nothing when no Trabajos are related.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "Trabajos")
        End Get
        Set
            ' Same Nothing guard as the reference setter, so a serializer supplying no collection
            ' cannot drop the current one.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_GruposTrabajo", "Trabajos", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "TiposDocC_GruposTrabajo", "TiposDocumentos")>  _
    Public Property TiposDocumentos() As EntityCollection(Of TiposDocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposDocumentos)("BRISATRAModel.TiposDocC_GruposTrabajo", "TiposDocumentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposDocumentos)("BRISATRAModel.TiposDocC_GruposTrabajo", "TiposDocumentos", value)
            End If
        End Set
    End Property
    
End Class

   
