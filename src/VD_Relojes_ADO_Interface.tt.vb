' Defines an Entity Framework entity class mapped to the Relojes type of the BRISATRAModel model.
' It holds an integer key, several nullable text fields, an optional port number, an optional
' active flag and a collection of related Picadas. Each scalar setter wraps the store between
' ReportPropertyChanging and ReportPropertyChanged so the change tracker records the edit. The
' Picadas collection has no backing field and is resolved through the relationship manager for
' FK_Picadas_Relojes. CreateRelojes sets only the key, so every other property starts at its
' default.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


''' <summary>
''' The EDM attribute's namespace and name must match the conceptual model for the type to be
''' materialized. IsReference:=True makes data contract serialization write a shared instance once
''' and refer to it afterwards.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Relojes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Relojes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new Relojes object.
    ''' </summary>
    ''' <param name="idReloj">Initial value of the idReloj property.</param>
    Public Shared Function CreateRelojes(ByVal idReloj As Int32) As Relojes
        ' Only the key is assigned here, so text properties start as Nothing and Puerto and Activo
        ' start without a value.
        Dim nuevoReloj As New Relojes()
        nuevoReloj.idReloj = idReloj
        Return nuevoReloj
    End Function

#End Region
#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idReloj() As Int32
        Get
            Return Me._idReloj
        End Get
        Set(ByVal value As Int32)
            ' Unlike the other setters, the key setter raises no notifications when the value is
            ' unchanged. Assigning the same key again therefore records no modification.
            If Me._idReloj <> value Then
                Me.ReportPropertyChanging("idReloj")
                ' For a non-nullable Int32 there is nothing to reject, so the value is stored as
                ' given.
                Me._idReloj = StructuralObject.SetValidValue(value, "idReloj")
                Me.ReportPropertyChanged("idReloj")
            End If
        End Set
    End Property
    Private _idReloj As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' This setter reports a change even when the new text equals the old one.
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument allows Nothing, which matches IsNullable:=True on the attribute.
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("IP")
            Me._IP = StructuralObject.SetValidValue(value, True, "IP")
            Me.ReportPropertyChanged("IP")
        End Set
    End Property
    Private _IP As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Puerto() As Nullable(Of Int32)
        Get
            Return Me._Puerto
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("Puerto")
            ' Nothing is accepted here and clears the port.
            Me._Puerto = StructuralObject.SetValidValue(value, "Puerto")
            Me.ReportPropertyChanged("Puerto")
        End Set
    End Property
    Private _Puerto As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreBD() As String
        Get
            Return Me._NombreBD
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NombreBD")
            Me._NombreBD = StructuralObject.SetValidValue(value, True, "NombreBD")
            Me.ReportPropertyChanged("NombreBD")
        End Set
    End Property
    Private _NombreBD As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Usuario")
            Me._Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Contrasenna() As String
        Get
            Return Me._Contrasenna
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Contrasenna")
            Me._Contrasenna = StructuralObject.SetValidValue(value, True, "Contrasenna")
            Me.ReportPropertyChanged("Contrasenna")
        End Set
    End Property
    Private _Contrasenna As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Activo() As Nullable(Of Boolean)
        Get
            Return Me._Activo
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("Activo")
            Me._Activo = StructuralObject.SetValidValue(value, "Activo")
            Me.ReportPropertyChanged("Activo")
        End Set
    End Property
    Private _Activo As Nullable(Of Boolean)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the collection out of XML and SOAP output. DataMember still
    ''' includes it in data contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Relojes", "Picadas")>
    Public Property Picadas() As EntityCollection(Of Picadas)
        Get
            ' Each read asks the relationship manager for the collection. The relationship name
            ' and the role name "Picadas" must match the model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Relojes", "Picadas")
        End Get
        Set(ByVal value As EntityCollection(Of Picadas))
            ' Assigning Nothing is silently ignored, so this setter cannot detach the collection;
            ' a non-null value is handed to the relationship manager.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Relojes", "Picadas", value)
            End If
        End Set
    End Property

#End Region

End Class
