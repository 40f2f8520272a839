Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="notificacionesaplicaciones"), DataContractAttribute(IsReference:=True), Serializable()>
Partial Public Class notificacionesaplicaciones
    Inherits EntityObject

    Public Shared Function Createnotificacionesaplicaciones(ByVal idNotificacion As Integer, ByVal tipo As Integer, ByVal aplicacion As Integer, ByVal descripcion As String, ByVal idAplicacion As Integer, ByVal fechaCreacion As Date) As notificacionesaplicaciones
        Dim notificacionesaplicaciones As New notificacionesaplicaciones()
        notificacionesaplicaciones.idNotificacion = idNotificacion
        notificacionesaplicaciones.Tipo = tipo
        notificacionesaplicaciones.Aplicacion = aplicacion
        notificacionesaplicaciones.Descripcion = descripcion
        notificacionesaplicaciones.idAplicacion = idAplicacion
        notificacionesaplicaciones.FechaCreacion = fechaCreacion
        Return notificacionesaplicaciones
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property idNotificacion() As Integer
        Get
            Return _idNotificacion
        End Get
        Set(ByVal value As Integer)
            If _idNotificacion <> value Then
                ReportPropertyChanging("idNotificacion")
                _idNotificacion = StructuralObject.SetValidValue(value, "idNotificacion")
                ReportPropertyChanged("idNotificacion")
            End If
        End Set
    End Property
    Private _idNotificacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Aplicacion() As Integer
        Get
            Return _Aplicacion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property
    Private _Aplicacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property idAplicacion() As Integer
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property
    Private _idAplicacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

End Class
