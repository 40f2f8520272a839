' Represents one row of the consultasweb entity set in the BRISATRAModel Entity Framework model,
' built on EntityObject so that its ObjectContext can track each change. Every scalar property
' keeps its value in a private field and wraps the assignment between ReportPropertyChanging and
' ReportPropertyChanged, which is how the change tracker and any PropertyChanged listeners learn
' of edits. Createconsultasweb fills every non-nullable column in one call and leaves the nullable
' ones as Nothing for the caller to set afterwards. The four navigation pairs reach related
' Colegiados, Correos, Departamentos and Personas through the entity's RelationshipManager rather
' than through fields, so that relationship state lives with the manager and not in this class.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="consultasweb")> _
<Serializable()> _
<Runtime.Serialization.DataContract(IsReference:=True)> _
Partial Public Class consultasweb
    Inherits EntityObject
    ''' <summary>
    ''' Each name has an explicit number, so reordering the members does not change what an Integer
    ''' converts to; CType(2, EstadoConsultaEnum) gives EN_PROGRESO.
    ''' </summary>
    Public Enum EstadoConsultaEnum
        SIN_GESTION = 0
        PENDIENTE_REVISION = 1
        EN_PROGRESO = 2
        FINALIZADO = 3
    End Enum
    #Region "Factory Method"

    '''<summary>
    ''' Crear un nuevo objeto consultasweb.
    '''</summary>
    '''<param name="idConsulta">Valor inicial de la propiedad idConsulta.</param>
    '''<param name="idDepartamento">Valor inicial de la propiedad idDepartamento.</param>
    '''<param name="idCorreo">Valor inicial de la propiedad idCorreo.</param>
    '''<param name="estado">Valor inicial de la propiedad Estado.</param>
    '''<param name="fechaEstado">Valor inicial de la propiedad FechaEstado.</param>
    '''<param name="nIF">Valor inicial de la propiedad NIF.</param>
    '''<param name="telefono">Valor inicial de la propiedad Telefono.</param>
    '''<param name="email">Valor inicial de la propiedad Email.</param>
    '''<param name="razonSocial">Valor inicial de la propiedad RazonSocial.</param>
    '''<param name="notas">Valor inicial de la propiedad Notas.</param>
    Public Shared Function Createconsultasweb(ByVal idConsulta As Integer, ByVal idDepartamento As Integer, ByVal idCorreo As Integer, ByVal estado As Integer, ByVal fechaEstado As Date, ByVal nIF As String, ByVal telefono As String, ByVal email As String, ByVal razonSocial As String, ByVal notas As String) As consultasweb
        ' A new instance starts with idConsulta already 0, so passing 0 for the key is caught by
        ' the key setter's equality check and raises no change notifications.
        Dim consultaswebTemp As New consultasweb()
        consultaswebTemp.idConsulta = idConsulta
        consultaswebTemp.idDepartamento = idDepartamento
        consultaswebTemp.idCorreo = idCorreo
        consultaswebTemp.Estado = estado
        consultaswebTemp.FechaEstado = fechaEstado
        ' Each string setter passes isNullable False to SetValidValue, so a Nothing NIF, Telefono,
        ' Email, RazonSocial or Notas makes the factory throw a ConstraintException before it
        ' returns; an empty string is accepted.
        consultaswebTemp.NIF = nIF
        consultaswebTemp.Telefono = telefono
        consultaswebTemp.Email = email
        consultaswebTemp.RazonSocial = razonSocial
        consultaswebTemp.Notas = notas
        ' idColegiado, Cuerpo, idPersonaAsignada and Asunto are not parameters, so the returned
        ' object holds Nothing in them and has no related entities attached.
        Return consultaswebTemp
    End Function

    #End Region
    #Region "Propiedades primitivas"

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idConsulta() As Integer
        Get
            Return _idConsulta
        End Get
        Set(ByVal value As Integer)
            ' Only a differing key is reported, because Entity Framework rejects edits to key
            ' members of an entity it tracks as unchanged or modified; reassigning the current
            ' key, such as 5 to 5, never reaches the tracker.
            If (_idConsulta <> value) Then
                ReportPropertyChanging("idConsulta")
                _idConsulta = StructuralObject.SetValidValue(value, "idConsulta")
                ReportPropertyChanged("idConsulta")
            End If
        End Set
    End Property
    Private _idConsulta As Integer

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDepartamento() As Integer
        Get
            Return _idDepartamento
        End Get
        Set(ByVal value As Integer)
            ' Unlike the key setter there is no equality check here, so assigning the current
            ' value still raises both notifications and change listeners fire even when nothing
            ' differs.
            ReportPropertyChanging("idDepartamento")
            _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Integer

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idColegiado() As Global.System.Nullable(Of Integer)
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idColegiado")
            ' A Nullable(Of Integer) is stored as given, so assigning Nothing clears the value, in
            ' line with IsNullable True on the attribute.
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Integer)

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idCorreo() As Integer
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Integer

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Estado() As Integer
        Get
            Return _Estado
        End Get
        Set(ByVal value As Integer)
            ' The property is a plain Integer rather than EstadoConsultaEnum, so any Integer is
            ' stored; a value such as 7 would convert to an enum value that has no name.
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Integer

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaEstado() As Date
        Get
            Return _FechaEstado
        End Get
        Set(ByVal value As Date)
            ' Date is a value type, so assigning Nothing here stores Date.MinValue rather than a
            ' null; only the Nullable and IsNullable True properties can hold a real null.
            ReportPropertyChanging("FechaEstado")
            _FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As Date

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NIF")
            ' With isNullable False, SetValidValue throws a ConstraintException for Nothing; by
            ' then ReportPropertyChanging has already run, but the field and ReportPropertyChanged
            ' are skipped.
            _NIF = StructuralObject.SetValidValue(value, False, "NIF")
            ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono")
            _Telefono = StructuralObject.SetValidValue(value, False, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, False, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, False, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Notas() As String
        Get
            Return _Notas
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Notas")
            ' Notas is required like the other contact strings, so an absent note must be passed
            ' as an empty string, not Nothing.
            _Notas = StructuralObject.SetValidValue(value, False, "Notas")
            ReportPropertyChanged("Notas")
        End Set
    End Property
    Private _Notas As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Cuerpo() As String
        Get
            Return _Cuerpo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Cuerpo")
            ' isNullable True lets Nothing through unchanged; Cuerpo and Asunto are the only
            ' string properties in this class that accept Nothing.
            _Cuerpo = StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
        End Set
    End Property
    Private _Cuerpo As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idPersonaAsignada() As Global.System.Nullable(Of Integer)
        Get
            Return _idPersonaAsignada
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idPersonaAsignada")
            ' Nothing leaves no assigned id; this scalar and the Personas navigation property are
            ' separate members, and no setter in this class copies one into the other.
            _idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property
    Private _idPersonaAsignada As Global.System.Nullable(Of Integer)

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Asunto() As String
        Get
            Return _Asunto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Asunto")
            ' Same nullable string handling as Cuerpo, so Nothing and an empty string are both
            ' stored as given.
            _Asunto = StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
        End Set
    End Property
    Private _Asunto As String

    #End Region
    #Region "Propiedades de navegación"

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            ' The relationship and role names must match the BRISATRAModel metadata exactly, and a
            ' mismatch only fails at runtime. Navigation properties are skipped by the XML and
            ' SOAP serializers but kept for DataContract, where IsReference lets shared and cyclic
            ' references round-trip.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_consultasweb_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            ' Assigning Nothing removes the relationship rather than deleting the related
            ' Colegiados entity; any other value replaces whatever entity the reference held.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_consultasweb_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            ' Returns the EntityReference itself, which exposes Load, IsLoaded and EntityKey for
            ' the relationship that the Colegiados property only reads as an entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_consultasweb_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            ' A Nothing value is ignored and the current reference kept; any other value goes to
            ' InitializeRelatedReference, which is how DataContract deserialization, driven by
            ' DataMemberAttribute, reconnects a serialized reference to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_consultasweb_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Correos", "Correos")> _
    Public Property Correos() As Correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_consultasweb_Correos", "Correos").Value
        End Get
        Set(ByVal value As Correos)
            ' Same pattern as the Colegiados setter on FK_consultasweb_Correos; Nothing removes
            ' the link without deleting the Correos entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_consultasweb_Correos", "Correos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_consultasweb_Correos", "Correos")
        End Get
        Set(ByVal value As EntityReference(Of Correos))
            ' Same Nothing guard as ColegiadosReference, so deserializing a missing reference
            ' leaves the relationship manager's own reference in place.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_consultasweb_Correos", "Correos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Departamentos", "Departamentos")> _
    Public Property Departamentos() As Departamentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_consultasweb_Departamentos", "Departamentos").Value
        End Get
        Set(ByVal value As Departamentos)
            ' The relationship name and role here must agree with DepartamentosReference below,
            ' since both read the same EntityReference from the manager.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_consultasweb_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_consultasweb_Departamentos", "Departamentos")
        End Get
        Set(ByVal value As EntityReference(Of Departamentos))
            If (Not (value) Is Nothing) Then
                ' Non-Nothing references are initialized under FK_consultasweb_Departamentos;
                ' Nothing is skipped.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_consultasweb_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Personas", "Personas")> _
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_consultasweb_Personas", "Personas").Value
        End Get
        Set(ByVal value As Personas)
            ' Assigning Nothing removes the link to Personas but leaves idPersonaAsignada as it
            ' was, because this setter does not touch that field.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_consultasweb_Personas", "Personas").Value = value
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_consultasweb_Personas", "Personas")
        End Get
        Set(ByVal value As EntityReference(Of Personas))
            If (Not (value) Is Nothing) Then
                ' Same guard as the other Reference setters: only a non-Nothing EntityReference is
                ' passed to InitializeRelatedReference.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_consultasweb_Personas", "Personas", value)
            End If
        End Set
    End Property

    #End Region
End Class
