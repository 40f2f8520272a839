' Entity Framework entity for the autorizacionesexternas set. It holds an id, a code, a name, a
' password hash string and an optional last-connection date, and has no navigation properties.
' Every write follows the EntityObject change-reporting pattern, and the three strings are
' declared non-nullable, so SetValidValue rejects Nothing for them.
Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="autorizacionesexternas")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class autorizacionesexternas
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Fills the key and the three required strings, leaving FechaUltimaConexion as Nothing.
    ''' Passing Nothing for codigo, nombre or hashPassword makes the matching setter throw a
    ''' ConstraintException before any object is returned.
    ''' </summary>
    Public Shared Function Createautorizacionesexternas(idAutorizacion As Int32, codigo As String, nombre As String, hashPassword As String) As autorizacionesexternas
        Dim nuevaAutorizacion As autorizacionesexternas = New autorizacionesexternas
        nuevaAutorizacion.idAutorizacion = idAutorizacion
        nuevaAutorizacion.Codigo = codigo
        nuevaAutorizacion.Nombre = nombre
        nuevaAutorizacion.HashPassword = hashPassword
        Return nuevaAutorizacion
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idAutorizacion() As Int32
        Get
            Return _idAutorizacion
        End Get
        Set(ByVal value As Int32)
            ' Same same-value guard as the other keys: only a real change of idAutorizacion is
            ' reported to the tracker.
            If _idAutorizacion <> value Then
                ReportPropertyChanging("idAutorizacion")
                _idAutorizacion = StructuralObject.SetValidValue(value, "idAutorizacion")
                ReportPropertyChanged("idAutorizacion")
            End If
        End Set
    End Property
    Private _idAutorizacion As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' The False argument marks the member non-nullable, so Nothing throws a
            ' ConstraintException. Any other string, whatever its length, is stored.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property HashPassword() As String
        Get
            Return _HashPassword
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("HashPassword")
            ' The value is stored exactly as given; this class does no hashing or comparison.
            _HashPassword = StructuralObject.SetValidValue(value, False, "HashPassword")
            ReportPropertyChanged("HashPassword")
        End Set
    End Property
    Private _HashPassword As String

    ''' <summary>
    ''' Optional. The factory never sets it, so it stays Nothing until assigned, and the setter
    ''' reports a change even when the same date is assigned again.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaUltimaConexion() As Nullable(Of Date)
        Get
            Return _FechaUltimaConexion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaUltimaConexion")
            _FechaUltimaConexion = StructuralObject.SetValidValue(value, "FechaUltimaConexion")
            ReportPropertyChanged("FechaUltimaConexion")
        End Set
    End Property
    Private _FechaUltimaConexion As Nullable(Of Date)

#End Region

End Class
