Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tiposnotasvisado"), DataContract(IsReference:=True)>
<Serializable()>
Public Class tiposnotasvisado
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new tiposnotasvisado object.
    ''' </summary>
    ''' <param name="idTipoNota">Initial value of the idTipoNota property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="idGrupoNota">Initial value of the idGrupoNota property.</param>
    ''' <param name="idFichero">Initial value of the idFichero property.</param>
    Public Shared Function Createtiposnotasvisado(ByVal idTipoNota As Global.System.Int32, ByVal codigo As Global.System.String, ByVal descripcion As Global.System.String, ByVal idGrupoNota As Global.System.Int32, ByVal idFichero As Global.System.Int32) As tiposnotasvisado
        Dim tiposnotasvisado As New tiposnotasvisado()
        tiposnotasvisado.idTipoNota = idTipoNota
        tiposnotasvisado.Codigo = codigo
        tiposnotasvisado.Descripcion = descripcion
        tiposnotasvisado.idGrupoNota = idGrupoNota
        tiposnotasvisado.idFichero = idFichero
        Return tiposnotasvisado
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoNota() As Global.System.Int32
        Get
            Return Me._idTipoNota
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._idTipoNota <> value) Then
                Me.ReportPropertyChanging("idTipoNota")
                Me._idTipoNota = StructuralObject.SetValidValue(value, "idTipoNota")
                Me.ReportPropertyChanged("idTipoNota")
            End If
        End Set
    End Property
    Private _idTipoNota As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idGrupoNota() As Global.System.Int32
        Get
            Return Me._idGrupoNota
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idGrupoNota")
            Me._idGrupoNota = StructuralObject.SetValidValue(value, "idGrupoNota")
            Me.ReportPropertyChanged("idGrupoNota")
        End Set
    End Property
    Private _idGrupoNota As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFichero() As Global.System.Int32
        Get
            Return Me._idFichero
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Int32

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposnotasvisado_Ficheros", "Ficheros")>
    Public Property Ficheros() As Ficheros
        Get
            Return Me.FicherosReference.Value
        End Get
        Set(ByVal value As Ficheros)
            Me.FicherosReference.Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property FicherosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_tiposnotasvisado_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_tiposnotasvisado_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposnotasvisado_gruposnotasvisado", "gruposnotasvisado")>
    Public Property gruposnotasvisado() As gruposnotasvisado
        Get
            Return Me.gruposnotasvisadoReference.Value
        End Get
        Set(ByVal value As gruposnotasvisado)
            Me.gruposnotasvisadoReference.Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property gruposnotasvisadoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposnotasvisado)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_gruposnotasvisado", "gruposnotasvisado")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposnotasvisado))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_gruposnotasvisado", "gruposnotasvisado", value)
            End If
        End Set
    End Property

#End Region

    Public ReadOnly Property Grupo() As String
        Get
            Grupo = gruposnotasvisado.Grupo & " - " & gruposnotasvisado.Descripcion
        End Get
    End Property
End Class
