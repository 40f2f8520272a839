' Defines an Entity Framework entity for the BRISATRAModel model that links a recipient to an
' entry-record type, with optional person and department ids and a direct-mail flag. The factory
' fills the non-nullable members, and every scalar setter wraps its field write in
' ReportPropertyChanging and ReportPropertyChanged so the inherited EntityObject change tracking
' records each edit. The navigation properties keep no fields of their own: each read or write
' goes through the RelationshipManager under a fixed relationship name, so the related
' Departamentos, Personas and TiposRegistroEntrada objects live in that shared manager rather than
' in this class.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True makes DataContract serialization keep object identity, so an entity reached
''' twice through its relationships is written once and referenced after that, not duplicated.
''' </summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="BRISATRAModel", Name:="DestinatariosTipoRegEnt"), _
 DataContract(IsReference:=True)> _
Public Class DestinatariosTipoRegEnt
    Inherits EntityObject
    #Region "Factory Method"
    ''' <summary>
    ''' Create a new DestinatariosTipoRegEnt object.
    ''' </summary>
    ''' <param name="idDestinatario">Initial value of the idDestinatario property.</param>
    ''' <param name="idTipoRegistroEntrada">Initial value of the idTipoRegistroEntrada property.</param>
    ''' <param name="enviarACorreoDirecto">Initial value of the EnviarACorreoDirecto property.</param>
    Public Shared Function CreateDestinatariosTipoRegEnt(ByVal idDestinatario As Global.System.Int32, ByVal idTipoRegistroEntrada As Global.System.Int32, ByVal enviarACorreoDirecto As Global.System.Boolean) As DestinatariosTipoRegEnt
        ' The constructor leaves every field at its type default (0, False, Nothing) until the
        ' assignments below run.
        Dim destinatario As New DestinatariosTipoRegEnt()
        ' Each assignment goes through the public setter, so change notifications fire even during
        ' construction. For example, CreateDestinatariosTipoRegEnt(5, 3, True) gives
        ' idDestinatario 5, idTipoRegistroEntrada 3 and EnviarACorreoDirecto True.
        destinatario.idDestinatario = idDestinatario
        destinatario.idTipoRegistroEntrada = idTipoRegistroEntrada
        destinatario.EnviarACorreoDirecto = enviarACorreoDirecto
        ' idPersona and idDepartamento are not parameters, so they stay Nothing on a new object
        ' until set.
        Return destinatario
    End Function

    #End Region

    #Region "Primitive Properties"
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property idDestinatario() As Global.System.Int32
        Get
            Return _idDestinatario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' This is the only setter with an equality guard, and it is the entity key. On a new
            ' object the field is 0, so assigning 0 raises no notifications, while assigning 5
            ' raises both.
            If (_idDestinatario <> value) Then
                ' The changing notice must come before the field write so the tracker can see the
                ' old value. The changed notice after the write completes the pair.
                ReportPropertyChanging("idDestinatario")
                ' For a non-nullable Int32, SetValidValue hands back the value it was given, so
                ' the field simply receives the new id.
                _idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
                ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This field holds the key value that the getter returns and that the guarded setter compares
    ''' against.
    ''' </summary>
    Private _idDestinatario As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idPersona() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Unlike the key setter, this one reports a change even when the new value equals the
            ' current one.
            ReportPropertyChanging("idPersona")
            ' Nothing is accepted here because the property is a Nullable(Of Int32) marked
            ' IsNullable:=True.
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property idTipoRegistroEntrada() As Global.System.Int32
        Get
            Return _idTipoRegistroEntrada
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Non-key setters like this one have no equality guard, so reassigning the same id
            ' still raises both notifications.
            ReportPropertyChanging("idTipoRegistroEntrada")
            _idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
            ReportPropertyChanged("idTipoRegistroEntrada")
        End Set
    End Property
    Private _idTipoRegistroEntrada As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property EnviarACorreoDirecto() As Global.System.Boolean
        Get
            Return _EnviarACorreoDirecto
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' The property name given to both notifications must match the property exactly,
            ' because the tracker identifies the changed member by that string.
            ReportPropertyChanging("EnviarACorreoDirecto")
            _EnviarACorreoDirecto = StructuralObject.SetValidValue(value, "EnviarACorreoDirecto")
            ReportPropertyChanged("EnviarACorreoDirecto")
        End Set
    End Property
    Private _EnviarACorreoDirecto As Global.System.Boolean
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idDepartamento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idDepartamento
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Like idPersona, this nullable id can be cleared with Nothing, and that also raises
            ' both notifications.
            ReportPropertyChanging("idDepartamento")
            _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Global.System.Nullable(Of Global.System.Int32)

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_DestinatariosTipoRegEnt_Departamentos", "Departamentos")> _
    Public Property Departamentos() As Departamentos
        Get
            ' The getter returns the Value of the reference held by the RelationshipManager under
            ' the qualified name BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos and role
            ' Departamentos. The result is Nothing when no related object is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "Departamentos").Value
        End Get
        Set(ByVal value As Departamentos)
            ' The setter writes through the same reference object, so this property and
            ' DepartamentosReference always act on one shared reference.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "Departamentos").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            ' The getter exposes the EntityReference itself rather than its Value, so callers can
            ' work with the reference object directly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "Departamentos")
        End Get
        Set(ByVal value As EntityReference(Of Departamentos))
            ' A Nothing value is ignored, so assigning Nothing here leaves the current reference
            ' in place instead of clearing it.
            If Not (value Is Nothing) Then
                ' InitializeRelatedReference attaches the supplied reference object to this
                ' entity's RelationshipManager under the same relationship name and role used by
                ' the Departamentos property.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_DestinatariosTipoRegEnt_Personas", "Personas")> _
    Public Property Personas() As Personas
        Get
            ' The getter uses the qualified FK_DestinatariosTipoRegEnt_Personas relationship name,
            ' and the reference and the role string must stay in step with PersonasReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "Personas").Value
        End Get
        Set(ByVal value As Personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "Personas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            ' Both the get and set paths of PersonasReference must use the same relationship name
            ' and role string as Personas, or they would address different references.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "Personas")
        End Get
        Set(ByVal value As EntityReference(Of Personas))
            ' As with the other reference setters, Nothing is skipped, so this setter cannot
            ' detach the related person.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "Personas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "TiposRegistroEntrada")> _
    Public Property TiposRegistroEntrada() As TiposRegistroEntrada
        Get
            ' The getter reads the related TiposRegistroEntrada through the RelationshipManager;
            ' nothing in this class ties it to the scalar idTipoRegistroEntrada.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "TiposRegistroEntrada").Value
        End Get
        Set(ByVal value As TiposRegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "TiposRegistroEntrada").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property TiposRegistroEntradaReference() As EntityReference(Of TiposRegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "TiposRegistroEntrada")
        End Get
        Set(ByVal value As EntityReference(Of TiposRegistroEntrada))
            ' When the value is Nothing, the call is skipped and the existing TiposRegistroEntrada
            ' reference stays as it was.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_DestinatariosTipoRegEnt_TiposRegistroEntrada", "TiposRegistroEntrada", value)
            End If
        End Set
    End Property

    #End Region

End Class
