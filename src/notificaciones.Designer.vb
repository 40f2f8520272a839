Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="notificaciones"), DataContractAttribute(IsReference:=True), Serializable()>
Partial Public Class notificaciones
    Inherits EntityObject

    Public Shared Function Createnotificaciones(ByVal idNotificacion As Integer, ByVal tipo As Integer, ByVal descripcion As String, ByVal idAplicacion As Integer, ByVal estadoNuevo As Integer, ByVal fechaCreacion As Date) As notificaciones
        Dim notificaciones As New notificaciones()
        notificaciones.idNotificacion = idNotificacion
        notificaciones.Tipo = tipo
        notificaciones.Descripcion = descripcion
        notificaciones.idAplicacion = idAplicacion
        notificaciones.EstadoNuevo = estadoNuevo
        notificaciones.FechaCreacion = fechaCreacion
        Return notificaciones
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
    Public Property EstadoNuevo() As Integer
        Get
            Return _EstadoNuevo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("EstadoNuevo")
            _EstadoNuevo = StructuralObject.SetValidValue(value, "EstadoNuevo")
            ReportPropertyChanged("EstadoNuevo")
        End Set
    End Property
    Private _EstadoNuevo As Integer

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

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatariosnotificaciones_notificaciones", "destinatariosnotificaciones")>
    Public Property destinatariosnotificaciones() As EntityCollection(Of destinatariosnotificaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosnotificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "destinatariosnotificaciones")
        End Get
        Set(value As EntityCollection(Of destinatariosnotificaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosnotificaciones)("BRISATRAModel.FK_destinatariosnotificaciones_notificaciones", "destinatariosnotificaciones", value)
            End If
        End Set
    End Property

End Class
