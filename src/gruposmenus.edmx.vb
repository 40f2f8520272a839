' Defines the gruposmenus entity: an integer key, an optional description, and collections of
' gruposusuarios and menus, both resolved through the inherited RelationshipManager by association
' and role name. The gruposusuarios collection is the many side of FK_gruposusuarios_gruposmenus,
' whose single side is gruposusuarios.gruposmenus. Adding a group here and setting the reference
' there therefore describe the same link, and the relationship manager keeps both ends in step.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'<summary>
'No Metadata Documentation available.
'</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gruposmenus"), Serializable(), DataContract(IsReference:=True)> _
Public Class gruposmenus
    Inherits EntityObject

    '<summary>
    'Create a new gruposmenus object.
    '</summary>
    '<param name="idGruposMenus">Initial value of the idGruposMenus property.</param>
    Public Shared Function Creategruposmenus(ByVal idGruposMenus As Integer) As gruposmenus
        ' Only the key is set; Descripcion may stay Nothing because its column is nullable.
        Dim Gruposmenu As New gruposmenus
        Gruposmenu.idGruposMenus = idGruposMenus
        Return Gruposmenu
    End Function

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMember()> _
    Public Property idGruposMenus() As Integer
        Get
            Return Me._idGruposMenus
        End Get
        Set
            ' The equality guard skips notification when the key is reassigned unchanged, avoiding
            ' Entity Framework's rejection of key edits on tracked entities.
            If (Me._idGruposMenus <> value) Then
                Me.ReportPropertyChanging("idGruposMenus")
                Me._idGruposMenus = StructuralObject.SetValidValue(value, "idGruposMenus")
                Me.ReportPropertyChanged("idGruposMenus")
            End If
        End Set
    End Property
    Private _idGruposMenus As Integer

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
            ' True permits Nothing; the change is reported even when the text is unchanged.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gruposusuarios_gruposmenus", "gruposusuarios")>  _
    Public Property gruposusuarios() As EntityCollection(Of gruposusuarios)
        Get
            ' Returns the tracked collection, created on first access, so it may be empty but is
            ' not Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruposusuarios)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposusuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruposusuarios)("BRISATRAModel.FK_gruposusuarios_gruposmenus", "gruposusuarios", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "menus_Menus_GruposMenus", "menus")>  _
    Public Property menus() As EntityCollection(Of menus)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("BRISATRAModel.menus_Menus_GruposMenus", "menus")
        End Get
        Set
            ' Nothing is ignored, so a serializer that supplies no menus leaves the existing
            ' collection in place.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("BRISATRAModel.menus_Menus_GruposMenus", "menus", value)
            End If
        End Set
    End Property
    
End Class
