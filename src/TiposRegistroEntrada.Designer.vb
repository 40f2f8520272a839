Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="TiposRegistroEntrada"), DataContract(IsReference:=True)>
<Serializable()>
Public Class TiposRegistroEntrada
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new TiposRegistroEntrada object.
    ''' </summary>
    ''' <param name="idTipoRegistroEntrada">Initial value of the idTipoRegistroEntrada property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="fechaAlta">Initial value of the FechaAlta property.</param>
    Public Shared Function CreateTiposRegistroEntrada(ByVal idTipoRegistroEntrada As Global.System.Int32, ByVal descripcion As Global.System.String, ByVal fechaAlta As Global.System.DateTime) As TiposRegistroEntrada
        Dim tiposRegistroEntrada As New TiposRegistroEntrada()
        tiposRegistroEntrada.idTipoRegistroEntrada = idTipoRegistroEntrada
        tiposRegistroEntrada.Descripcion = descripcion
        tiposRegistroEntrada.FechaAlta = fechaAlta
        Return tiposRegistroEntrada
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoRegistroEntrada() As Global.System.Int32
        Get
            Return Me._idTipoRegistroEntrada
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._idTipoRegistroEntrada <> value) Then
                Me.ReportPropertyChanging("idTipoRegistroEntrada")
                Me._idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
                Me.ReportPropertyChanged("idTipoRegistroEntrada")
            End If
        End Set
    End Property
    Private _idTipoRegistroEntrada As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idColegiado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idColegiado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idComunicante() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idComunicante
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idComunicante")
            Me._idComunicante = StructuralObject.SetValidValue(value, "idComunicante")
            Me.ReportPropertyChanged("idComunicante")
        End Set
    End Property
    Private _idComunicante As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Ubicacion() As Global.System.String
        Get
            Return Me._Ubicacion
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Ubicacion")
            Me._Ubicacion = StructuralObject.SetValidValue(value, True, "Ubicacion")
            Me.ReportPropertyChanged("Ubicacion")
        End Set
    End Property
    Private _Ubicacion As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Contenido() As Global.System.String
        Get
            Return Me._Contenido
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Contenido")
            Me._Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            Me.ReportPropertyChanged("Contenido")
        End Set
    End Property
    Private _Contenido As Global.System.String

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
    Public Property FechaAlta() As Global.System.DateTime
        Get
            Return Me._FechaAlta
        End Get
        Set(ByVal value As Global.System.DateTime)
            Me.ReportPropertyChanging("FechaAlta")
            Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As Global.System.DateTime

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Tipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Expone() As Global.System.String
        Get
            Return Me._Expone
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Expone")
            Me._Expone = StructuralObject.SetValidValue(value, True, "Expone")
            Me.ReportPropertyChanged("Expone")
        End Set
    End Property
    Private _Expone As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Solicita() As Global.System.String
        Get
            Return Me._Solicita
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Solicita")
            Me._Solicita = StructuralObject.SetValidValue(value, True, "Solicita")
            Me.ReportPropertyChanged("Solicita")
        End Set
    End Property
    Private _Solicita As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono() As Global.System.String
        Get
            Return Me._Telefono
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Telefono")
            Me._Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            Me.ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email() As Global.System.String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Email")
            Me._Email = StructuralObject.SetValidValue(value, True, "Email")
            Me.ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As Global.System.String

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroEntrada_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            Return Me.ColegiadosReference.Value
        End Get
        Set(ByVal value As Colegiados)
            Me.ColegiadosReference.Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroEntrada_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroEntrada_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "DestinatariosTipoRegEnt")>
    Public Property DestinatariosTipoRegEnt() As EntityCollection(Of DestinatariosTipoRegEnt)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DestinatariosTipoRegEnt)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "DestinatariosTipoRegEnt")
        End Get
        Set(ByVal value As EntityCollection(Of DestinatariosTipoRegEnt))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosTipoRegEnt)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "DestinatariosTipoRegEnt", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroEntrada_Entidades", "Entidades")>
    Public Property Entidades() As Entidades
        Get
            Return Me.EntidadesReference.Value
        End Get
        Set(ByVal value As Entidades)
            Me.EntidadesReference.Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EntidadesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Entidades)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroEntrada_Entidades", "Entidades")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Entidades))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroEntrada_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_TiposRegistroEntrada", "RegistroEntrada")>
    Public Property RegistroEntrada() As EntityCollection(Of RegistroEntrada)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "RegistroEntrada")
        End Get
        Set(ByVal value As EntityCollection(Of RegistroEntrada))
            If (Not (value) Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "RegistroEntrada", value)
            End If
        End Set
    End Property

#End Region

End Class
