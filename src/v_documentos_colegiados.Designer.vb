Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

#Region "Nuevas entidades"
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_documentos_colegiados")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class v_documentos_colegiados
    Inherits EntityObject

    '''<summary>
    '''Crear un nuevo objeto v_documentos_colegiados.
    '''</summary>
    '''<param name="idDocumento">Valor inicial de la propiedad idDocumento</param>
    Public Shared Function Createv_documentos_colegiados(idDocumento As Integer) As v_documentos_colegiados
        Dim v_documentos_colegiados As New v_documentos_colegiados()
        v_documentos_colegiados.idDocumento = idDocumento
        Return v_documentos_colegiados
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set(value As Integer)
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Arquitectos() As String
        Get
            Return _Arquitectos
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Arquitectos")
            Me._Arquitectos = StructuralObject.SetValidValue(value, True, "Arquitectos")
            Me.ReportPropertyChanged("Arquitectos")
        End Set
    End Property
    Private _Arquitectos As String
End Class

#End Region
