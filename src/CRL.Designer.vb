Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="CRL"),  _
 DataContractAttribute([IsReference]:=true)>  _
Public Class CRL
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Crear un objeto nuevo CRL.
    '''</summary>
    '''<param name="id">Valor inicial de la propiedad id.</param>
    '''<param name="codigo">Valor inicial de la propiedad Codigo.</param>
    Public Shared Function CreateCRL(id As Integer, codigo As String) As CRL
        Dim newCrl As New CRL
        newCrl.id = id
        newCrl.Codigo = codigo
        Return newCrl
    End Function
    
    #End Region
    
    #Region "Propiedades primitivas"
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set
            If (_id <> value) Then
                ReportPropertyChanging("id")
                _id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Integer
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, false, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CERT_ID() As String
        Get
            Return _CERT_ID
        End Get
        Set
            ReportPropertyChanging("CERT_ID")
            _CERT_ID = StructuralObject.SetValidValue(value, true, "CERT_ID")
            ReportPropertyChanged("CERT_ID")
        End Set
    End Property
    Private _CERT_ID As String
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set
            ReportPropertyChanging("Titulo")
            _Titulo = StructuralObject.SetValidValue(value, true, "Titulo")
            ReportPropertyChanged("Titulo")
        End Set
    End Property
    Private _Titulo As String
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tipo_Contenido() As String
        Get
            Return _Tipo_Contenido
        End Get
        Set
            ReportPropertyChanging("Tipo_Contenido")
            _Tipo_Contenido = StructuralObject.SetValidValue(value, true, "Tipo_Contenido")
            ReportPropertyChanged("Tipo_Contenido")
        End Set
    End Property
    Private _Tipo_Contenido As String
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Numero_CRL() As System.Nullable(Of Integer)
        Get
            Return _Numero_CRL
        End Get
        Set
            ReportPropertyChanging("Numero_CRL")
            _Numero_CRL = StructuralObject.SetValidValue(value, "Numero_CRL")
            ReportPropertyChanged("Numero_CRL")
        End Set
    End Property
    Private _Numero_CRL As System.Nullable(Of Integer)
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Contenedor_CRL() As Byte()
        Get
            Return StructuralObject.GetValidValue(_Contenedor_CRL)
        End Get
        Set
            ReportPropertyChanging("Contenedor_CRL")
            _Contenedor_CRL = StructuralObject.SetValidValue(value, true, "Contenedor_CRL")
            ReportPropertyChanged("Contenedor_CRL")
        End Set
    End Property
    Private _Contenedor_CRL As Byte()
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha_Creacion() As System.Nullable(Of Date)
        Get
            Return _Fecha_Creacion
        End Get
        Set
            ReportPropertyChanging("Fecha_Creacion")
            _Fecha_Creacion = StructuralObject.SetValidValue(value, "Fecha_Creacion")
            ReportPropertyChanged("Fecha_Creacion")
        End Set
    End Property
    Private _Fecha_Creacion As System.Nullable(Of Date)
    
    '''<summary>
    '''No hay documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha_Proxima_Actualizacion() As System.Nullable(Of Date)
        Get
            Return _Fecha_Proxima_Actualizacion
        End Get
        Set
            ReportPropertyChanging("Fecha_Proxima_Actualizacion")
            _Fecha_Proxima_Actualizacion = StructuralObject.SetValidValue(value, "Fecha_Proxima_Actualizacion")
            ReportPropertyChanged("Fecha_Proxima_Actualizacion")
        End Set
    End Property
    Private _Fecha_Proxima_Actualizacion As System.Nullable(Of Date)

    #End Region

    
End Class
