Option Strict On
Option Explicit On

<Global.System.Serializable(), _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="categoriaspublicaciones"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class categoriaspublicaciones
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new categoriaspublicaciones object.
    ''' </summary>
    ''' <param name="idCategoriaPublicacion">Initial value of the idCategoriaPublicacion property.</param>
    Public Shared Function Createcategoriaspublicaciones(idCategoriaPublicacion As Integer) As categoriaspublicaciones
        Dim categoriaspublicaciones As New categoriaspublicaciones()
        categoriaspublicaciones.idCategoriaPublicacion = idCategoriaPublicacion
        Return categoriaspublicaciones
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCategoriaPublicacion() As Integer
        Get
            Return Me._idCategoriaPublicacion
        End Get
        Set(ByVal value As Integer)
            If Me._idCategoriaPublicacion <> value Then
                Me.ReportPropertyChanging("idCategoriaPublicacion")
                Me._idCategoriaPublicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCategoriaPublicacion")
                Me.ReportPropertyChanged("idCategoriaPublicacion")
            End If
        End Set
    End Property
    Private _idCategoriaPublicacion As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idPublicacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPublicacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idPublicacion")
            Me._idPublicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPublicacion")
            Me.ReportPropertyChanged("idPublicacion")
        End Set
    End Property
    Private _idPublicacion As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCategoria() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCategoria
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idCategoria")
            Me._idCategoria = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCategoria")
            Me.ReportPropertyChanged("idCategoria")
        End Set
    End Property
    Private _idCategoria As Global.System.Nullable(Of Integer)

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_categoriaspublicaciones_Enumeraciones", "Enumeraciones")> _
    Public Property Enumeraciones As Enumeraciones
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EnumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "Enumeraciones")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_categoriaspublicaciones_publicaciones", "publicaciones")> _
    Public Property publicaciones As publicaciones
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "publicaciones").Value
        End Get
        Set(ByVal value As publicaciones)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "publicaciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property publicacionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of publicaciones)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "publicaciones")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of publicaciones))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of publicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "publicaciones", value)
            End If
        End Set
    End Property

#End Region

End Class
