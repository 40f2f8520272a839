' Entity Framework object for the estructurasdocumentos entity of BRISATRAModel. It holds an
' integer key, a required Estructura string and a single Documentos reference that lives in the
' RelationshipManager rather than a field. Setters report each change to the context around the
' store, and Createestructurasdocumentos fills both scalars.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estructurasdocumentos")>
<DataContract(IsReference:=True)>
Partial Public Class estructurasdocumentos
    Inherits EntityObject

    Private _idDocumento As Integer
    Private _Estructura As String

    ''' <summary>
    ''' Passing Nothing as estructura fails inside the Estructura setter, because that property is
    ''' declared non-nullable.
    ''' </summary>
    Public Shared Function Createestructurasdocumentos(idDocumento As Integer, estructura As String) As estructurasdocumentos
        Dim entidad As estructurasdocumentos = New estructurasdocumentos()
        entidad.idDocumento = idDocumento
        entidad.Estructura = estructura
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            ' Unchanged key values are not reported, so assigning the same idDocumento to a
            ' tracked entity avoids the key-change error Entity Framework raises.
            If Not (_idDocumento = value) Then
                ReportPropertyChanging("idDocumento")
                _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Estructura() As String
        Get
            Return _Estructura
        End Get
        Set(value As String)
            ReportPropertyChanging("Estructura")
            ' False marks the string as required, so SetValidValue throws a ConstraintException
            ' for Nothing. By then ReportPropertyChanging has already run and the field keeps its
            ' old value.
            _Estructura = StructuralObject.SetValidValue(value, False, "Estructura")
            ReportPropertyChanged("Estructura")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estructurasdocumentos_Documentos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Returns the related Documentos, or Nothing when it is not loaded or assigned;
            ' assigning Nothing in the setter removes the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "Documentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            ' Nothing is ignored so the existing reference is kept; a supplied reference is
            ' attached as serializers rebuilding the entity do.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_estructurasdocumentos_Documentos", "Documentos", value)
            End If
        End Set
    End Property
End Class
