' Maps the Servidores entity type of the BRISATRAModel conceptual model to an Entity Framework
' object whose change tracker sees every property write. Each setter wraps the field assignment
' between ReportPropertyChanging and ReportPropertyChanged, so the tracker records the old value
' before it is replaced and marks the property modified afterwards. The Boolean Secundario is
' declared as the entity key and is the only value the factory sets; the other five properties are
' nullable and start as Nothing.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Servidores")>
<DataContractAttribute(IsReference:=True)>
Public Class Servidores
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields are private and within this class are written only by the setters, so change
    ''' reporting is never bypassed from here.
    ''' </summary>
    Private _Numero_Servidor As String
    Private _Direccion As String
    Private _Puerto As Nullable(Of Integer)
    Private _Peso As Nullable(Of Double)
    Private _Numero_Reintentos As Nullable(Of Integer)
    Private _Secundario As Boolean

    ''' <summary>
    ''' Builds an instance with just the key filled in; the nullable properties stay Nothing until
    ''' assigned, and the object is not attached to any context here.
    ''' </summary>
    Public Shared Function CreateServidores(secundario As Boolean) As Servidores
        Dim nuevo As New Servidores
        nuevo.Secundario = secundario
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Numero_Servidor() As String
        Get
            Return _Numero_Servidor
        End Get
        Set(value As String)
            ReportPropertyChanging("Numero_Servidor")
            ' The True argument lets a Nothing string through; SetValidValue rejects Nothing for a
            ' string only when that flag is False.
            _Numero_Servidor = StructuralObject.SetValidValue(value, True, "Numero_Servidor")
            ReportPropertyChanged("Numero_Servidor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Puerto() As Nullable(Of Integer)
        Get
            Return _Puerto
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Puerto")
            _Puerto = StructuralObject.SetValidValue(value, "Puerto")
            ReportPropertyChanged("Puerto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Peso() As Nullable(Of Double)
        Get
            Return _Peso
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Peso")
            _Peso = StructuralObject.SetValidValue(value, "Peso")
            ReportPropertyChanged("Peso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Numero_Reintentos() As Nullable(Of Integer)
        Get
            Return _Numero_Reintentos
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Numero_Reintentos")
            _Numero_Reintentos = StructuralObject.SetValidValue(value, "Numero_Reintentos")
            ReportPropertyChanged("Numero_Reintentos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Secundario() As Boolean
        Get
            Return _Secundario
        End Get
        Set(value As Boolean)
            ' The guard makes reassigning the current key value a no-op, so no change is reported
            ' for a key member when nothing actually changed.
            If _Secundario <> value Then
                ReportPropertyChanging("Secundario")
                _Secundario = StructuralObject.SetValidValue(value, "Secundario")
                ReportPropertyChanged("Secundario")
            End If
        End Set
    End Property

End Class
