' Maps one attachment of a comunicacionesinternas entity onto an Entity Framework ObjectContext
' entity, tracked, validated and related to its parent in the same way as the other attachment
' entities. Scalar setters route every write through ReportPropertyChanging, SetValidValue and
' ReportPropertyChanged, and the single navigation property reaches the parent through the
' inherited RelationshipManager. Four properties ending in _TMP sit outside the model and are
' neither mapped nor change-tracked. The Tipo column is a plain Integer, with an enum declaring
' its known value.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="archivosadjuntosci")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class archivosadjuntosci
    Inherits EntityObject

    #Region "Factory"

    ''' <summary>
    ''' Create a new archivosadjuntosci object.
    ''' </summary>
    ''' <param name="idArchivo">Initial value of the idArchivo property.</param>
    ''' <param name="idComunicacion">Initial value of the idComunicacion property.</param>
    ''' <param name="nombreArchivo">Initial value of the NombreArchivo property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    Public Shared Function Createarchivosadjuntosci(idArchivo As Integer, idComunicacion As Integer, nombreArchivo As String, tipo As Integer) As archivosadjuntosci
        ' Sets only the non-nullable columns; Descripcion, SHA256 and FechaUltimaComprobacion stay
        ' Nothing, and a Nothing nombreArchivo throws.
        Dim archivosadjuntosci As New archivosadjuntosci()
        archivosadjuntosci.idArchivo = idArchivo
        archivosadjuntosci.idComunicacion = idComunicacion
        archivosadjuntosci.NombreArchivo = nombreArchivo
        archivosadjuntosci.Tipo = tipo
        Return archivosadjuntosci
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' Entity key; the equality guard avoids reporting a change to the key of a tracked entity,
    ''' which the change tracker refuses.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idArchivo() As Integer
        Get
            Return Me._idArchivo
        End Get
        Set
            If Me._idArchivo <> Value Then
                Me.ReportPropertyChanging("idArchivo")
                Me._idArchivo = StructuralObject.SetValidValue(Value, "idArchivo")
                Me.ReportPropertyChanged("idArchivo")
            End If
        End Set
    End Property
    Private _idArchivo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idComunicacion() As Integer
        Get
            Return Me._idComunicacion
        End Get
        Set
            Me.ReportPropertyChanging("idComunicacion")
            Me._idComunicacion = StructuralObject.SetValidValue(Value, "idComunicacion")
            Me.ReportPropertyChanged("idComunicacion")
        End Set
    End Property
    Private _idComunicacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Unlike the Descripcion of the other attachment entities, this column is nullable:
            ' True lets SetValidValue accept Nothing.
            Me._Descripcion = StructuralObject.SetValidValue(Value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NombreArchivo() As String
        Get
            Return Me._NombreArchivo
        End Get
        Set
            Me.ReportPropertyChanging("NombreArchivo")
            ' False makes SetValidValue throw a ConstraintException for Nothing; an empty string
            ' is still accepted.
            Me._NombreArchivo = StructuralObject.SetValidValue(Value, False, "NombreArchivo")
            Me.ReportPropertyChanged("NombreArchivo")
        End Set
    End Property
    Private _NombreArchivo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property SHA256() As String
        Get
            Return Me._SHA256
        End Get
        Set
            Me.ReportPropertyChanging("SHA256")
            ' Stored as given; nothing in this class computes or verifies it.
            Me._SHA256 = StructuralObject.SetValidValue(Value, True, "SHA256")
            Me.ReportPropertyChanged("SHA256")
        End Set
    End Property
    Private _SHA256 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaUltimaComprobacion() As Nullable(Of Date)
        Get
            Return Me._FechaUltimaComprobacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimaComprobacion")
            ' Nothing is allowed, so a row can exist before any date is recorded.
            Me._FechaUltimaComprobacion = StructuralObject.SetValidValue(Value, "FechaUltimaComprobacion")
            Me.ReportPropertyChanged("FechaUltimaComprobacion")
        End Set
    End Property
    Private _FechaUltimaComprobacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(Value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Reaches the parent comunicacionesinternas through the RelationshipManager; Value is Nothing
    ''' until the parent is loaded or attached, and the association and role names must match the
    ''' model. XML and SOAP serializers skip it, while the data-contract serializer includes it.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntosci_comunicacionesinternas", "comunicacionesinternas")> _
    Public Property comunicacionesinternas() As comunicacionesinternas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "comunicacionesinternas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "comunicacionesinternas").Value = Value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property comunicacionesinternasReference() As EntityReference(Of comunicacionesinternas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "comunicacionesinternas")
        End Get
        Set
            ' Used when deserializing: a received reference is installed through
            ' InitializeRelatedReference, and Nothing is ignored rather than clearing the link.
            If (Not (Value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of comunicacionesinternas)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "comunicacionesinternas", Value)
            End If
        End Set
    End Property

    #End Region

	''' <summary>
	''' Has no Edm attribute and no DataMember, so Entity Framework neither maps nor tracks it and
	''' the data-contract serializer leaves it out; its bytes live only on this instance. The same
	''' holds for the other _TMP properties below.
	''' </summary>
	Public Property FicheroOriginal_TMP As Byte()

    Public Property FicheroSellado_TMP As Byte()

	Public Property NombreFicheroOriginalAleatorio_TMP As String

	Public Property NombreFicheroSelladoAleatorio_TMP As String

    ''' <summary>
    ''' ARCHIVO_ADJUNTO takes the value 0, which is also the default of Tipo on a new instance and
    ''' matches a factory call with tipo 0.
    ''' </summary>
    Public Enum TipoArchvoCIEnum
         ARCHIVO_ADJUNTO
    End Enum


End Class
