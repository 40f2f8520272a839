' Defines the gruposusuariosaetas entity, which holds only an integer key and a required
' description and has no relations. Both setters bracket the write with change notifications for
' the inherited tracking, and the key setter does so only when the value changes.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'<summary>
'No Metadata Documentation available.
'</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gruposusuariosaetas"), Serializable(), DataContract(IsReference:=True)> _
Public Class gruposusuariosaetas
    Inherits EntityObject
    
    '<summary>
    'Create a new gruposusuariosaetas object.
    '</summary>
    '<param name="idGrupo">Initial value of the idGrupo property.</param>
    '<param name="descripcion">Initial value of the Descripcion property.</param>
    Public Shared Function Creategruposusuariosaetas(ByVal idGrupo As Integer, ByVal descripcion As String) As gruposusuariosaetas
        ' Both required values are set here, so Nothing for descripcion throws at creation rather
        ' than later.
        Dim gruposusuariosaetas As New gruposusuariosaetas
        gruposusuariosaetas.idGrupo = idGrupo
        gruposusuariosaetas.Descripcion = descripcion
        Return gruposusuariosaetas
    End Function
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMember()>  _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            ' Skips notification for an unchanged key, since Entity Framework refuses key edits on
            ' a tracked entity.
            If (Me._idGrupo <> value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer
    
    '<summary>
    'No Metadata Documentation available.
    '</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMember()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' False makes Nothing fail with a ConstraintException, while an empty string is
            ' accepted.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
End Class
