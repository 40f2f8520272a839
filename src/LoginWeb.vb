' Defines the entity class for web login records: a numeric key plus user, password and name
' strings. The shared factory builds an instance by assigning each value through the public
' property setters, so every value passes the same validation and change notifications as any
' later edit. Each setter raises ReportPropertyChanging before it stores the value and
' ReportPropertyChanged after it, and these calls are how the entity framework's change tracking
' learns of edits. Each string field is declared non-nullable, so assigning Nothing is rejected by
' SetValidValue.
Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="LoginWeb")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class LoginWeb
    Inherits EntityObject
    #Region "Factoría miembro"
    
    ''' <summary>
    ''' Builds a LoginWeb with every required column filled; passing Nothing for any of the three
    ''' strings throws inside the matching setter, not here.
    ''' </summary>
    Public Shared Function CreateLoginWeb(ByVal idLogin As Int32, ByVal usuario As String, ByVal contraseña As String, ByVal nombre As String) As LoginWeb
        Dim loginWeb As New LoginWeb()
        loginWeb.idLogin = idLogin
        loginWeb.usuario = usuario
        loginWeb.contraseña = contraseña
        loginWeb.nombre = nombre
        Return loginWeb
    End Function

    #End Region
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idLogin() As Int32
        Get
            Return _idLogin
        End Get
        Set
            ' The key setter does nothing, not even raise notifications, when the new value equals
            ' the current one, so reassigning the same id is a no-op.
            If _idLogin <> Value Then
                ReportPropertyChanging("idLogin")
                _idLogin = StructuralObject.SetValidValue(Value,"idLogin")
                ReportPropertyChanged("idLogin")
            End If
        End Set
    End Property
    Private _idLogin As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property usuario() As String
        Get
            Return _usuario
        End Get
        Set
            ' Unlike the key, this setter has no equality check, so assigning the same text still
            ' raises both notifications.
            ReportPropertyChanging("usuario")
            ' The False argument marks the value as non-nullable, so Nothing is rejected here
            ' rather than reaching the database.
            _usuario = StructuralObject.SetValidValue(Value,False,"usuario")
            ReportPropertyChanged("usuario")
        End Set
    End Property
    Private _usuario As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property contraseña() As String
        Get
            Return _contraseña
        End Get
        Set
            ReportPropertyChanging("contraseña")
            _contraseña = StructuralObject.SetValidValue(Value,False,"contraseña")
            ReportPropertyChanged("contraseña")
        End Set
    End Property
    Private _contraseña As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set
            ReportPropertyChanging("nombre")
            _nombre = StructuralObject.SetValidValue(Value,False,"nombre")
            ReportPropertyChanged("nombre")
        End Set
    End Property
    Private _nombre As String
    #End Region

End Class
