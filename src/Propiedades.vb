' Entity Framework entity object for the BRISATRAModel type Propiedades, which ties a document to
' an optional entity with a Participacion share. Each scalar setter wraps SetValidValue between
' ReportPropertyChanging and ReportPropertyChanged, so the object context tracks the edit. Each
' navigation property resolves through the RelationshipManager by association and role name.
' RazonSocialCIF reads through the Entidades navigation, so it depends on that relationship being
' populated.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Propiedades")>
<DataContract(IsReference:=True)>
Public Class Propiedades
    Inherits EntityObject

    ''' <summary>
    ''' Entity key, and the only scalar whose setter skips unchanged values.
    ''' </summary>
    Private _idPropiedad As Integer
    ''' <summary>
    ''' Nullable column, so a row can exist with no value here; the factory never sets it.
    ''' </summary>
    Private _idEntidad As Nullable(Of Integer)
    Private _idDocumento As Integer
    Private _Participacion As Double

    ''' <summary>
    ''' Sets just the three non-nullable scalars. idEntidad stays Nothing and neither relationship
    ''' is set, so callers must attach Documentos or Entidades afterwards if they need them.
    ''' </summary>
    Public Shared Function CreatePropiedades(idPropiedad As Integer, idDocumento As Integer, participacion As Double) As Propiedades
        Dim nuevaPropiedad As Propiedades = New Propiedades()
        nuevaPropiedad.idPropiedad = idPropiedad
        nuevaPropiedad.idDocumento = idDocumento
        nuevaPropiedad.Participacion = participacion
        Return nuevaPropiedad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPropiedad As Integer
        Get
            Return _idPropiedad
        End Get
        Set(value As Integer)
            ' Comparing first means assigning the current key raises no change notifications.
            ' Entity Framework rejects key changes on attached entities, so this lets code
            ' reassign the same id to a tracked object without error.
            If _idPropiedad <> value Then
                ReportPropertyChanging("idPropiedad")
                _idPropiedad = StructuralObject.SetValidValue(value, "idPropiedad")
                ReportPropertyChanged("idPropiedad")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idEntidad As Nullable(Of Integer)
        Get
            Return _idEntidad
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key setter there is no equality check here: every assignment, even of the
            ' same value, reports a change.
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idDocumento As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Participacion As Double
        Get
            Return _Participacion
        End Get
        Set(value As Double)
            ReportPropertyChanging("Participacion")
            _Participacion = StructuralObject.SetValidValue(value, "Participacion")
            ReportPropertyChanged("Participacion")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "Propiedades_Documentos", "Documentos")>
    Public Property Documentos As Documentos
        Get
            ' Value is Nothing when no Documentos is related or the reference has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.Propiedades_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            ' Assigning through the EntityReference updates the Propiedades_Documentos
            ' relationship; assigning Nothing removes the related Documentos.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.Propiedades_Documentos", "Documentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property DocumentosReference As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.Propiedades_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            ' A Nothing reference is ignored, which leaves the current one in place. Otherwise
            ' InitializeRelatedReference wires a detached reference, such as one rebuilt by
            ' deserialization, into this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.Propiedades_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "Propiedades_Entidades", "Entidades")>
    Public Property Entidades As Entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.Propiedades_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.Propiedades_Entidades", "Entidades").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property EntidadesReference As EntityReference(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.Propiedades_Entidades", "Entidades")
        End Get
        Set(value As EntityReference(Of Entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.Propiedades_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    Public ReadOnly Property RazonSocialCIF As String
        Get
            ' Delegates to the related Entidades. Callers must have that relationship loaded, and
            ' because idEntidad is nullable a row may have no entity to read from.
            Return Me.Entidades.RazonSocialCIF
        End Get
    End Property
End Class
