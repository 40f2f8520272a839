' Defines the gruposnotasvisado entity with an integer key, two required strings, a required
' integer Tipo, and collections of TiposDocumentos and tiposnotasvisado reached through the
' RelationshipManager. Every scalar setter brackets its write with change notifications for the
' inherited tracking, and the string setters pass false to SetValidValue so Nothing is refused. A
' nested enum names two Tipo values, but Tipo itself stays a plain Integer, so callers convert
' between the two themselves.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'<summary>
'No Metadata Documentation available.
'</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gruposnotasvisado"), Serializable(), DataContract(IsReference:=True)> _
Public Class gruposnotasvisado
    Inherits EntityObject

    '<summary>
    'Create a new gruposnotasvisado object.
    '</summary>
    '<param name="idGrupoNota">Initial value of the idGrupoNota property.</param>
    '<param name="descripcion">Initial value of the Descripcion property.</param>
    '<param name="grupo">Initial value of the Grupo property.</param>
    '<param name="tipo">Initial value of the Tipo property.</param>
    Public Shared Function Creategruposnotasvisado(ByVal idGrupoNota As Integer, ByVal descripcion As String, ByVal grupo As String, ByVal tipo As Integer) As gruposnotasvisado
        ' Sets all four non-nullable properties. Nothing for descripcion or grupo throws from the
        ' setter's validation. Tipo accepts any Integer, because nothing here limits it to the
        ' enum's values.
        Dim gruposnotasvisado As New gruposnotasvisado
        gruposnotasvisado.idGrupoNota = idGrupoNota
        gruposnotasvisado.Descripcion = descripcion
        gruposnotasvisado.Grupo = grupo
        gruposnotasvisado.Tipo = tipo
        Return gruposnotasvisado
    End Function

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMember()> _
    Public Property idGrupoNota() As Integer
        Get
            Return Me._idGrupoNota
        End Get
        Set
            ' Reports only a real change, so reassigning the same key does not trip Entity
            ' Framework's refusal to change a tracked entity's key.
            If (Me._idGrupoNota <> value) Then
                Me.ReportPropertyChanging("idGrupoNota")
                Me._idGrupoNota = StructuralObject.SetValidValue(value, "idGrupoNota")
                Me.ReportPropertyChanged("idGrupoNota")
            End If
        End Set
    End Property
    Private _idGrupoNota As Integer

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Refuses Nothing but accepts an empty string, since SetValidValue checks only
            ' nullability.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo")
            Me._Grupo = StructuralObject.SetValidValue(value, false, "Grupo")
            Me.ReportPropertyChanged("Grupo")
        End Set
    End Property
    Private _Grupo As String

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            ' An Integer cannot be Nothing, so SetValidValue passes it through unchecked; for
            ' example, a Tipo of 7 is stored even though the enum names only 0 and 1.
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposDocumentos_gruposnotasvisado", "TiposDocumentos")>  _
    Public Property TiposDocumentos() As EntityCollection(Of TiposDocumentos)
        Get
            ' The role name matches the one in GruposTrabajo, but the association differs, so the
            ' two TiposDocumentos collections are tracked independently.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposDocumentos)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "TiposDocumentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposDocumentos)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "TiposDocumentos", value)
            End If
        End Set
    End Property
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposnotasvisado_gruposnotasvisado", "tiposnotasvisado")>  _
    Public Property tiposnotasvisado() As EntityCollection(Of tiposnotasvisado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_gruposnotasvisado", "tiposnotasvisado")
        End Get
        Set
            ' Nothing is ignored; a non-Nothing collection is attached through
            ' InitializeRelatedCollection, which is how a deserialized collection is reconnected.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_gruposnotasvisado", "tiposnotasvisado", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Members take VB's default values PARALIZACION = 0 and INFORMATIVA = 1, so CType on a Tipo of
    ''' 1 gives INFORMATIVA; reordering them changes how every Integer Tipo converts.
    ''' </summary>
    Public Enum TipoGrupoNotasVisado
        PARALIZACION
        INFORMATIVA
    End Enum
    
End Class
