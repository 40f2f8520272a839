' Maps one attachment of a RegistroEntrada entity onto an Entity Framework ObjectContext entity,
' with the same tracked setters, validation and RelationshipManager-based parent link as the other
' attachment entities. Every scalar write passes through ReportPropertyChanging, SetValidValue and
' ReportPropertyChanged so the context can save it, and RegistroEntrada reaches the owning entity.
' DescripcionTipo turns the Integer Tipo column into readable text through TipoArchivoEnum, and
' the _TMP properties carry unmapped data next to the entity. Option Strict Off is required here
' because DescripcionTipo has no declared type and so returns Object.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="archivosadjuntosre")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class archivosadjuntosre
    Inherits EntityObject

    #Region "Factory"

    ''' <summary>
    ''' Create a new archivosadjuntosre object.
    ''' </summary>
    ''' <param name="idArchivo">Initial value of the idArchivo property.</param>
    ''' <param name="idRegistroEntrada">Initial value of the idRegistroEntrada property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="nombreArchivo">Initial value of the NombreArchivo property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    Public Shared Function Createarchivosadjuntosre(idArchivo As Integer, idRegistroEntrada As Integer, descripcion As String, nombreArchivo As String, tipo As Integer) As archivosadjuntosre
        ' Sets all five non-nullable columns; here Descripcion is required, so a Nothing
        ' descripcion or nombreArchivo throws, while SHA256 and FechaUltimaComprobacion stay
        ' Nothing.
        Dim archivosadjuntosre As New archivosadjuntosre()
        archivosadjuntosre.idArchivo = idArchivo
        archivosadjuntosre.idRegistroEntrada = idRegistroEntrada
        archivosadjuntosre.Descripcion = descripcion
        archivosadjuntosre.NombreArchivo = nombreArchivo
        archivosadjuntosre.Tipo = tipo
        Return archivosadjuntosre
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' Entity key, guarded against reporting an unchanged value, since the change tracker refuses
    ''' key changes on a tracked entity.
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
    Public Property idRegistroEntrada() As Integer
        Get
            Return Me._idRegistroEntrada
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroEntrada")
            Me._idRegistroEntrada = StructuralObject.SetValidValue(Value, "idRegistroEntrada")
            Me.ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property
    Private _idRegistroEntrada As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' False means Nothing raises a ConstraintException, unlike the nullable Descripcion of
            ' archivosadjuntosci.
            Me._Descripcion = StructuralObject.SetValidValue(Value, False, "Descripcion")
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
            ' Any Integer is stored; nothing limits Tipo to the values of TipoArchivoEnum.
            Me._Tipo = StructuralObject.SetValidValue(Value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Reaches the owning RegistroEntrada through the RelationshipManager; Value is Nothing until
    ''' it is loaded or attached. Only the data-contract serializer includes it.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntosre_RegistroEntrada", "RegistroEntrada")> _
    Public Property RegistroEntrada() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "RegistroEntrada").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "RegistroEntrada").Value = Value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property RegistroEntradaReference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "RegistroEntrada")
        End Get
        Set
            ' Lets a deserializer install a received reference; Nothing is ignored, so this setter
            ' can never clear the relationship.
            If (Not (Value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "RegistroEntrada", Value)
            End If
        End Set
    End Property

    #End Region

	''' <summary>
	''' Computed, and neither mapped nor serialized, since it carries no Edm or DataMember
	''' attribute. The Integer is cast to the enum, and the member name loses its underscores: Tipo
	''' 1 gives ACUSE_RECIBO and then "ACUSE RECIBO", while Tipo 0 gives "ARCHIVO ADJUNTO". A Tipo
	''' with no enum member, such as 5, falls back to its digits, "5".
	''' </summary>
	Public ReadOnly Property DescripcionTipo()
        Get
            Return CType(Tipo, TipoArchivoEnum).ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Not mapped, tracked or part of the data contract; like the other _TMP properties it exists
    ''' only on the in-memory instance.
    ''' </summary>
    Public Property FicheroOriginal_TMP As Byte()

    Public Property FicheroSellado_TMP As Byte()

    Public Property NombreFicheroOriginalAleatorio_TMP As String

	Public Property NombreFicheroSelladoAleatorio_TMP As String

    ''' <summary>
    ''' Member order fixes the values: ARCHIVO_ADJUNTO is 0 and ACUSE_RECIBO is 1, so reordering or
    ''' inserting members changes how DescripcionTipo reads stored Tipo numbers.
    ''' </summary>
    Public Enum TipoArchivoEnum
         ARCHIVO_ADJUNTO
         ACUSE_RECIBO
    End Enum

End Class
