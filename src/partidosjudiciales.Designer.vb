Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="partidosjudiciales"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class partidosjudiciales
    Inherits EntityObject
    
    Private _idPartidoJudicial As Integer
    Private _Nombre As String
    Private _FechaBaja As Nullable(Of Date)
    Private _Orden As Integer
    
    '''<summary>
    '''Crea un nuevo objeto de partidosjudiciales.
    '''</summary>
    '''<param name="idPartidoJudicial">Valor inicial de la propiedad idPartidoJudicial.</param>
    '''<param name="nombre">Valor inicial de la propiedad Nombre.</param>
    '''<param name="orden">Valor inicial de la propiedad Orden.</param>
    Public Shared Function Createpartidosjudiciales(idPartidoJudicial As Integer, nombre As String, orden As Integer) As partidosjudiciales
        Dim partidosjudiciales = New partidosjudiciales()
        partidosjudiciales.idPartidoJudicial = idPartidoJudicial
        partidosjudiciales.Nombre = nombre
        partidosjudiciales.Orden = orden
        Return partidosjudiciales
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPartidoJudicial() As Integer
        Get
            Return Me._idPartidoJudicial
        End Get
        Set
            If (Me._idPartidoJudicial <> value) Then
                Me.ReportPropertyChanging("idPartidoJudicial")
                Me._idPartidoJudicial = StructuralObject.SetValidValue(value, "idPartidoJudicial")
                Me.ReportPropertyChanged("idPartidoJudicial")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, false, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Integer
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datospartidosjudiciales_partidosjudiciales", "datospartidosjudiciales")>  _
    Public Property datospartidosjudiciales() As EntityCollection(Of datospartidosjudiciales)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datospartidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "datospartidosjudiciales")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datospartidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "datospartidosjudiciales", value)
            End If
        End Set
    End Property
    
End Class
