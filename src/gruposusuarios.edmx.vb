' Defines the gruposusuarios entity with an integer key, an optional description and an optional
' idGrupoMenu. It also holds a reference to one gruposmenus and collections of
' autorizacionesgrupos and usuarios. Scalar setters report each write to the inherited change
' tracking, and the key setter reports only on a real change. Navigation members store nothing
' themselves; each call asks the RelationshipManager for the end named by an association string.
' Here, gruposmenus is the single side of the association whose collection side is
' gruposmenus.gruposusuarios.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel


'<summary>
'No Metadata Documentation available.
'</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gruposusuarios"), Serializable(), DataContract(IsReference:=True)> _
Public Class gruposusuarios
    Inherits EntityObject
    
    '<summary>
    'Create a new gruposusuarios object.
    '</summary>
    '<param name="idGrupo">Initial value of the idGrupo property.</param>
    Public Shared Function Creategruposusuarios(ByVal idGrupo As Integer) As gruposusuarios
        ' Only the key is required, so the other scalars and every relation start empty.
        Dim gruposusuario As New gruposusuarios
        gruposusuario.idGrupo = idGrupo
        Return gruposusuario
    End Function
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMember()>  _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            ' The guard keeps an unchanged key assignment silent, since Entity Framework refuses
            ' key edits on tracked entities.
            If (Me._idGrupo <> value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMember()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMember()>  _
    Public Property idGrupoMenu() As System.Nullable(Of Integer)
        Get
            Return Me._idGrupoMenu
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoMenu")
            ' No null check applies to Nullable(Of Integer), so Nothing is stored and reported
            ' like any other value.
            Me._idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property
    Private _idGrupoMenu As System.Nullable(Of Integer)
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")>  _
    Public Property autorizacionesgrupos() As EntityCollection(Of autorizacionesgrupos)
        Get
            ' The RelationshipManager creates this collection on first access, so it is empty
            ' rather than Nothing when no rows are related.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gruposusuarios_gruposmenus", "gruposmenus")>  _
    Public Property gruposmenus() As gruposmenus
        Get
            ' Returns Nothing when no menu group is related or the reference has not been loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposmenus").Value
        End Get
        Set
            ' Assigning here also updates the gruposusuarios collections of the old and new
            ' gruposmenus, because both ends belong to one association; assigning Nothing removes
            ' the link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposmenus").Value = value
        End Set
    End Property
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposmenus")
        End Get
        Set
            ' Nothing is ignored, so the current reference survives a serializer that supplies
            ' none.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposmenus", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_usuarios_gruposusuarios", "usuarios")>  _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("BRISATRAModel.FK_usuarios_gruposusuarios", "usuarios")
        End Get
        Set
            ' Same Nothing guard as the other collection setters; only a supplied collection is
            ' attached.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("BRISATRAModel.FK_usuarios_gruposusuarios", "usuarios", value)
            End If
        End Set
    End Property
    
End Class
