Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
'''Entidad situacionestramites del modelo BRISATRAModel.
'''</summary>
<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="situacionestramites"),
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class situacionestramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Generador de método de creación de entidades"
    '''<summary>
    ''' Cree un nuevo objeto situacionestramites.
    '''</summary>
    '''<param name="idSituacion">Valor inicial de la propiedad idSituacion.</param>
    '''<param name="tipo">Valor inicial de la propiedad Tipo.</param>
    Public Shared Function Createsituacionestramites(ByVal idSituacion As Integer, ByVal tipo As Integer) As situacionestramites
        Dim situacionestramites As New situacionestramites()
        situacionestramites.idSituacion = idSituacion
        situacionestramites.Tipo = tipo
        Return situacionestramites
    End Function
#End Region

#Region "Propiedades primitivas"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property idSituacion() As Integer
        Get
            Return Me._idSituacion
        End Get
        Set(ByVal value As Integer)
            If (Me._idSituacion <> value) Then
                Me.ReportPropertyChanging("idSituacion")
                Me._idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
                Me.ReportPropertyChanged("idSituacion")
            End If
        End Set
    End Property
    Private _idSituacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

#End Region

#Region "Propiedades de navegación"

    <XmlIgnoreAttribute(),
    SoapIgnoreAttribute(),
    DataMemberAttribute(),
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites")> _
    Public Property tiposactuacionestramites() As EntityCollection(Of tiposactuacionestramites)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites")
        End Get
        Set(ByVal value As EntityCollection(Of tiposactuacionestramites))
            If (Not value Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
    SoapIgnoreAttribute(),
    DataMemberAttribute(),
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposactuacionestramites_situacionestramites", "tiposactuacionestramites")> _
    Public Property tiposactuacionestramites1() As EntityCollection(Of tiposactuacionestramites)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "tiposactuacionestramites")
        End Get
        Set(ByVal value As EntityCollection(Of tiposactuacionestramites))
            If (Not value Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

#End Region

End Class
