' Entity Framework object for the etiquetaspublicacionesweb entity of BRISATRAModel. It holds the
' key idEtiqueta, an idPublicacion number, a required Etiqueta string and a PublicacionesWeb
' reference. Scalar setters report changes to the context around each store, while the reference
' lives in the RelationshipManager under FK_etiquetaspublicacionesweb_PublicacionesWeb.
' Createetiquetaspublicacionesweb sets all three scalars.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="etiquetaspublicacionesweb")>
<DataContract(IsReference:=True)>
Partial Public Class etiquetaspublicacionesweb
    Inherits EntityObject

    Private _idEtiqueta As Integer
    Private _idPublicacion As Integer
    Private _Etiqueta As String

    ''' <summary>
    ''' Createetiquetaspublicacionesweb(3, 8, etiqueta) yields idEtiqueta 3 and idPublicacion 8,
    ''' with PublicacionesWeb left unset. A Nothing etiqueta throws from the Etiqueta setter before
    ''' the entity is returned.
    ''' </summary>
    Public Shared Function Createetiquetaspublicacionesweb(idEtiqueta As Integer, idPublicacion As Integer, etiqueta As String) As etiquetaspublicacionesweb
        Dim entidad As etiquetaspublicacionesweb = New etiquetaspublicacionesweb()
        entidad.idEtiqueta = idEtiqueta
        entidad.idPublicacion = idPublicacion
        entidad.Etiqueta = etiqueta
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEtiqueta() As Integer
        Get
            Return _idEtiqueta
        End Get
        Set(value As Integer)
            ' Reporting only real changes keeps a same-value assignment on a tracked entity from
            ' breaking Entity Framework's rule against modifying keys.
            If Not (_idEtiqueta = value) Then
                ReportPropertyChanging("idEtiqueta")
                _idEtiqueta = StructuralObject.SetValidValue(value, "idEtiqueta")
                ReportPropertyChanged("idEtiqueta")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idPublicacion() As Integer
        Get
            Return _idPublicacion
        End Get
        Set(value As Integer)
            ' Reports even an equal value. The number is stored apart from the PublicacionesWeb
            ' reference, and this setter does not update that reference.
            ReportPropertyChanging("idPublicacion")
            _idPublicacion = StructuralObject.SetValidValue(value, "idPublicacion")
            ReportPropertyChanged("idPublicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Etiqueta() As String
        Get
            Return _Etiqueta
        End Get
        Set(value As String)
            ReportPropertyChanging("Etiqueta")
            ' The False argument makes Nothing invalid here and raises a ConstraintException after
            ' the changing notice has been sent.
            _Etiqueta = StructuralObject.SetValidValue(value, False, "Etiqueta")
            ReportPropertyChanged("Etiqueta")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_etiquetaspublicacionesweb_PublicacionesWeb", "PublicacionesWeb")>
    Public Property PublicacionesWeb() As PublicacionesWeb
        Get
            ' Returns Nothing until the related PublicacionesWeb is loaded or assigned; the setter
            ' with Nothing removes the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "PublicacionesWeb").Value
        End Get
        Set(value As PublicacionesWeb)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "PublicacionesWeb").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property PublicacionesWebReference() As EntityReference(Of PublicacionesWeb)
        Get
            ' EntityReference form of the same relationship, for loading it explicitly or
            ' inspecting its state.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "PublicacionesWeb")
        End Get
        Set(value As EntityReference(Of PublicacionesWeb))
            ' Ignores Nothing and initializes a supplied reference, as serializers rebuilding the
            ' entity do.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "PublicacionesWeb", value)
            End If
        End Set
    End Property
End Class
