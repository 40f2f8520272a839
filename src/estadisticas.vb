' Maps one row of the model's estadisticas entity set onto an Entity Framework EntityObject with
' six scalar columns and no navigation members. All six properties are flagged as entity-key
' members, so a row's identity is the whole tuple of idEstadistica, user, user type, timestamp,
' statistic type and application. Each setter reports the change to the tracker only when the new
' value differs from the stored one.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estadisticas")>
<DataContract(IsReference:=True)>
Public Class estadisticas
    Inherits EntityObject

    ''' <summary>
    ''' Because every field below is part of the key, two instances equal in all six values share
    ''' one entity key, and a single context cannot track both.
    ''' </summary>
    Private _idEstadistica As Integer
    Private _idUsuario As Integer
    Private _TipoUsuario As Integer
    Private _FechaHora As DateTime
    Private _TipoEstadistica As Integer
    Private _idAplicacion As Integer

    ''' <summary>
    ''' Creates a detached instance with the full composite key set. Every column is a key and none
    ''' is nullable, so nothing is left to assign afterwards.
    ''' </summary>
    Public Shared Function Createestadisticas(idEstadistica As Integer, idUsuario As Integer, tipoUsuario As Integer, fechaHora As DateTime, tipoEstadistica As Integer, idAplicacion As Integer) As estadisticas
        Dim entidad As estadisticas = New estadisticas()
        entidad.idEstadistica = idEstadistica
        entidad.idUsuario = idUsuario
        entidad.TipoUsuario = tipoUsuario
        entidad.FechaHora = fechaHora
        entidad.TipoEstadistica = tipoEstadistica
        entidad.idAplicacion = idAplicacion
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEstadistica() As Integer
        Get
            Return _idEstadistica
        End Get
        Set(value As Integer)
            ' Every setter in this class guards with an inequality test, so assigning the current
            ' value raises no PropertyChanging or PropertyChanged notification.
            If (_idEstadistica <> value) Then
                ReportPropertyChanging("idEstadistica")
                _idEstadistica = StructuralObject.SetValidValue(value, "idEstadistica")
                ReportPropertyChanged("idEstadistica")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            If (_idUsuario <> value) Then
                ReportPropertyChanging("idUsuario")
                _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property TipoUsuario() As Integer
        Get
            Return _TipoUsuario
        End Get
        Set(value As Integer)
            If (_TipoUsuario <> value) Then
                ReportPropertyChanging("TipoUsuario")
                _TipoUsuario = StructuralObject.SetValidValue(value, "TipoUsuario")
                ReportPropertyChanged("TipoUsuario")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property FechaHora() As DateTime
        Get
            Return _FechaHora
        End Get
        Set(value As DateTime)
            ' DateTime inequality compares ticks only. A value with the same ticks but a different
            ' Kind, such as Utc instead of Unspecified, counts as unchanged, so the stored Kind is
            ' kept.
            If (_FechaHora <> value) Then
                ReportPropertyChanging("FechaHora")
                _FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
                ReportPropertyChanged("FechaHora")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property TipoEstadistica() As Integer
        Get
            Return _TipoEstadistica
        End Get
        Set(value As Integer)
            If (_TipoEstadistica <> value) Then
                ReportPropertyChanging("TipoEstadistica")
                _TipoEstadistica = StructuralObject.SetValidValue(value, "TipoEstadistica")
                ReportPropertyChanged("TipoEstadistica")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAplicacion() As Integer
        Get
            Return _idAplicacion
        End Get
        Set(value As Integer)
            If (_idAplicacion <> value) Then
                ReportPropertyChanging("idAplicacion")
                _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
                ReportPropertyChanged("idAplicacion")
            End If
        End Set
    End Property
End Class
