' An Entity Framework (ObjectContext) entity of the BRISATRAModel model. Each row has its own
' integer key and two more integers, and refers to one PublicacionesWeb and one
' TiposCategoriasPublicacionesWeb. Every scalar setter wraps its assignment in
' ReportPropertyChanging and ReportPropertyChanged so that the owning context's change tracker
' records the edit. The navigation properties keep no fields; they reach the related objects
' through the RelationshipManager, using association and end names that must match the model
' exactly. The shared factory returns a detached instance with the three required values already
' set.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="CategoriaPublicacionesWeb")>
<DataContract(IsReference:=True)>
Public Class CategoriaPublicacionesWeb
    Inherits EntityObject

    ''' <summary>
    ''' Backs the single property marked EntityKeyProperty:=True, so this value identifies the
    ''' object inside a context.
    ''' </summary>
    Private _idcategoriapublicacion As Integer
    Private _idcategoria As Integer
    Private _idpublicacionweb As Integer

#Region "Funciones"

    ''' <summary>
    ''' Assigns through the public setters, so the values take the same SetValidValue path as any
    ''' later edit. The caller must add the result to a context before it is tracked or saved.
    ''' </summary>
    Public Shared Function CreateCategoriaPublicacionesWeb(idcategoriapublicacion As Integer, idcategoria As Integer, idpublicacionweb As Integer) As CategoriaPublicacionesWeb
        Dim objeto As New CategoriaPublicacionesWeb
        objeto.idcategoriapublicacion = idcategoriapublicacion
        objeto.idcategoria = idcategoria
        objeto.idpublicacionweb = idpublicacionweb
        Return objeto
    End Function
#End Region

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idcategoriapublicacion() As Integer
        Get
            Return _idcategoriapublicacion
        End Get
        Set(ByVal value As Integer)
            ' The equality guard skips the change report when the key gets its current value
            ' again. Entity Framework throws when a change to a key property of a tracked entity
            ' is reported, so without the guard even a same-value assignment on a tracked row
            ' would fail.
            If Not (_idcategoriapublicacion = value) Then
                ReportPropertyChanging("idcategoriapublicacion")
                _idcategoriapublicacion = StructuralObject.SetValidValue(value, "idcategoriapublicacion")
                ReportPropertyChanged("idcategoriapublicacion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idcategoria() As Integer
        Get
            Return _idcategoria
        End Get
        Set(ByVal value As Integer)
            ' The Changing report must come before the assignment and the Changed report after it,
            ' because the tracker expects them as a pair around the new value.
            ReportPropertyChanging("idcategoria")
            ' For Integer this SetValidValue overload returns the value unchanged and applies no
            ' range check.
            _idcategoria = StructuralObject.SetValidValue(value, "idcategoria")
            ReportPropertyChanged("idcategoria")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idpublicacionweb() As Integer
        Get
            Return _idpublicacionweb
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idpublicacionweb")
            _idpublicacionweb = StructuralObject.SetValidValue(value, "idpublicacionweb")
            ReportPropertyChanged("idpublicacionweb")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_categoriapublicaciones_publicacionesweb", "PublicacionesWeb")>
    Public Property PublicacionesWeb() As PublicacionesWeb
        Get
            ' Value is Nothing while no publication is related or loaded. A misspelt association
            ' or end name fails only at run time, not at compile time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "PublicacionesWeb").Value
        End Get
        Set(ByVal value As PublicacionesWeb)
            ' Assigning Nothing removes the relationship, whereas the Reference setter below
            ' ignores Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "PublicacionesWeb").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property PublicacionesWebReference() As EntityReference(Of PublicacionesWeb)
        Get
            ' Exposes the EntityReference itself, so callers can Load it or read its EntityKey
            ' without going through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "PublicacionesWeb")
        End Get
        Set(ByVal value As EntityReference(Of PublicacionesWeb))
            ' Nothing is ignored. A non-Nothing reference is attached with
            ' InitializeRelatedReference, which connects a reference object arriving detached, as
            ' after DataContract deserialization.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "PublicacionesWeb", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_categoriapublicaciones_tipoCategoria", "TiposCategoriasPublicacionesWeb")>
    Public Property TiposCategoriasPublicacionesWeb() As TiposCategoriasPublicacionesWeb
        Get
            ' Uses the same pattern as PublicacionesWeb on the other association. The getter, the
            ' setter and the Reference property below must all name the same association and end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "TiposCategoriasPublicacionesWeb").Value
        End Get
        Set(ByVal value As TiposCategoriasPublicacionesWeb)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "TiposCategoriasPublicacionesWeb").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property TiposCategoriasPublicacionesWebReference() As EntityReference(Of TiposCategoriasPublicacionesWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "TiposCategoriasPublicacionesWeb")
        End Get
        Set(ByVal value As EntityReference(Of TiposCategoriasPublicacionesWeb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "TiposCategoriasPublicacionesWeb", value)
            End If
        End Set
    End Property
End Class
