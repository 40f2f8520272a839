' Maps the gruposcostesvisado table in the BRISATRAModel model as an Entity Framework
' EntityObject, with an integer key, two required text columns and the collection of subgroups
' reached through the FK_subgrupocostesvisado_subgrupocostesvisado association; every mapped
' setter reports its change to the context before and after storing the value.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="gruposcostesvisado")>
<DataContract(IsReference:=True)>
Public Class gruposcostesvisado
    Inherits EntityObject

    Private _idGrupo As Integer
    Private _Descripcion As String
    Private _Codigo As String

    ''' <summary>
    ''' Factory setting all three mapped columns through the setters, so Nothing for descripcion or
    ''' codigo throws here rather than at save time.
    ''' </summary>
    Public Shared Function Creategruposcostesvisado(idGrupo As Integer, descripcion As String, codigo As String) As gruposcostesvisado
        Dim grupo As New gruposcostesvisado
        grupo.idGrupo = idGrupo
        grupo.Descripcion = descripcion
        grupo.Codigo = codigo
        Return grupo
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idGrupo As Integer
        Get
            Return _idGrupo
        End Get
        Set(value As Integer)
            ' Same-value assignments to the key are skipped, so no change is reported for them.
            If _idGrupo <> value Then
                ReportPropertyChanging("idGrupo")
                _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' False forbids Nothing: SetValidValue throws a ConstraintException before the field
            ' is written, matching IsNullable:=False.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_subgrupocostesvisado_subgrupocostesvisado", "subgrupocostesvisado")>
    Public Property subgrupocostesvisado As EntityCollection(Of subgrupocostesvisado)
        Get
            ' Returns the live subgroup collection from the relationship manager; adding or
            ' removing items changes the association itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "subgrupocostesvisado")
        End Get
        Set(value As EntityCollection(Of subgrupocostesvisado))
            ' A Nothing value is ignored; a non-null collection is attached with
            ' InitializeRelatedCollection, as serializers do when restoring the entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "subgrupocostesvisado", value)
            End If
        End Set
    End Property
End Class
