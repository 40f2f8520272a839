' Maps a BRISATRAModel ColeccionesFicherosWeb row: an integer key plus three optional strings,
' with no relationships to other entities. Each setter reports the write to the inherited
' EntityObject change tracking around storing it. Only the key setter skips those reports when the
' value is unchanged.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="ColeccionesFicherosWeb")>
<DataContract(IsReference:=True)>
Public Class ColeccionesFicherosWeb
    Inherits EntityObject

    Private _idColeccionFicherosWeb As Integer
    Private _Codigo As String
    Private _Nombre As String
    Private _Descripcion As String

    ''' <summary>
    ''' Only the key is set. Codigo, Nombre and Descripcion stay Nothing until assigned, which the
    ''' model allows.
    ''' </summary>
    Public Shared Function CreateColeccionesFicherosWeb(idColeccionFicherosWeb As Integer) As ColeccionesFicherosWeb
        Dim entidad As ColeccionesFicherosWeb = New ColeccionesFicherosWeb()
        entidad.idColeccionFicherosWeb = idColeccionFicherosWeb
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idColeccionFicherosWeb() As Integer
        Get
            Return _idColeccionFicherosWeb
        End Get
        Set(value As Integer)
            ' The guard lets the factory or callers reassign the current id, for example 0 on a
            ' new object, without any notification. A differing value on a tracked object still
            ' reaches ReportPropertyChanging as a key edit.
            If (_idColeccionFicherosWeb <> value) Then
                ReportPropertyChanging("idColeccionFicherosWeb")
                _idColeccionFicherosWeb = StructuralObject.SetValidValue(value, "idColeccionFicherosWeb")
                ReportPropertyChanged("idColeccionFicherosWeb")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' True marks the column nullable, so SetValidValue lets Nothing through. Both
            ' notifications are still raised when the value is unchanged.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
End Class
