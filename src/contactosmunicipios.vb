' Represents one row of the contactosmunicipios entity set in the BRISATRAModel model as a
' change-tracked EntityObject. Every scalar setter brackets its field assignment with
' ReportPropertyChanging and ReportPropertyChanged so that the ObjectContext and PropertyChanged
' listeners see each edit, and SetValidValue rejects Nothing for each of the five required
' strings. Createcontactosmunicipios fills all eight scalar properties in one call. The single
' navigation pair reaches the related Municipios through the RelationshipManager, so this class
' holds no field for it.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="contactosmunicipios")> _
<Serializable()> _
<Runtime.Serialization.DataContract(IsReference:=True)> _
Partial Public Class contactosmunicipios
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Crear un nuevo objeto contactosmunicipios.
    '''</summary>
    '''<param name="idContacto">Valor inicial de la propiedad idContacto.</param>
    '''<param name="codigoMunicipio">Valor inicial de la propiedad CodigoMunicipio.</param>
    '''<param name="documentoIdentidad">Valor inicial de la propiedad DocumentoIdentidad.</param>
    '''<param name="nombre">Valor inicial de la propiedad Nombre.</param>
    '''<param name="cargo">Valor inicial de la propiedad Cargo.</param>
    '''<param name="email">Valor inicial de la propiedad Email.</param>
    '''<param name="accesoPortalLicencias">Valor inicial de la propiedad AccesoPortalLicencias.</param>
    '''<param name="destinatarioConsultasLicencias">Valor inicial de la propiedad DestinatarioConsultasLicencias.</param>
    Public Shared Function Createcontactosmunicipios(ByVal idContacto As Integer, ByVal codigoMunicipio As String, ByVal documentoIdentidad As String, ByVal nombre As String, ByVal cargo As String, ByVal email As String, ByVal accesoPortalLicencias As Boolean, ByVal destinatarioConsultasLicencias As Boolean) As contactosmunicipios
        ' A fresh object has idContacto 0 and both flags False, so passing 0 for the key is
        ' skipped by its equality check, while the Boolean setters still report a change even when
        ' False is assigned again.
        Dim contactosmunicipiosTemp As New contactosmunicipios()
        contactosmunicipiosTemp.idContacto = idContacto
        contactosmunicipiosTemp.CodigoMunicipio = codigoMunicipio
        ' Any Nothing among the five string arguments throws a ConstraintException from the
        ' matching setter, so no partly filled object is returned; empty strings pass.
        contactosmunicipiosTemp.DocumentoIdentidad = documentoIdentidad
        contactosmunicipiosTemp.Nombre = nombre
        contactosmunicipiosTemp.Cargo = cargo
        contactosmunicipiosTemp.Email = email
        contactosmunicipiosTemp.AccesoPortalLicencias = accesoPortalLicencias
        contactosmunicipiosTemp.DestinatarioConsultasLicencias = destinatarioConsultasLicencias
        ' All scalar properties are set but no Municipios is related; link one afterwards through
        ' Municipios or MunicipiosReference.
        Return contactosmunicipiosTemp
    End Function

    #End Region
    #Region "Propiedades primitivas"

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idContacto() As Integer
        Get
            Return _idContacto
        End Get
        Set(ByVal value As Integer)
            ' Only a differing key is reported, so reassigning the current key, such as 12 to 12,
            ' never reaches the change tracker, which rejects key edits on entities it tracks as
            ' unchanged or modified.
            If (_idContacto <> value) Then
                ReportPropertyChanging("idContacto")
                _idContacto = StructuralObject.SetValidValue(value, "idContacto")
                ReportPropertyChanged("idContacto")
            End If
        End Set
    End Property
    Private _idContacto As Integer

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ' Required string with no equality check, so assigning the same code twice still
            ' raises both notifications; Nothing throws at SetValidValue after
            ' ReportPropertyChanging has run.
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' Like the other required strings, the value is stored exactly as given; SetValidValue
            ' checks only for Nothing.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, False, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property
    Private _DocumentoIdentidad As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Cargo() As String
        Get
            Return _Cargo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Cargo")
            _Cargo = StructuralObject.SetValidValue(value, False, "Cargo")
            ReportPropertyChanged("Cargo")
        End Set
    End Property
    Private _Cargo As String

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
            ' Any non-Nothing string is kept; SetValidValue does not check format or length, so
            ' those rules must be enforced before the value is assigned.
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
    Public Property AccesoPortalLicencias() As Boolean
        Get
            Return _AccesoPortalLicencias
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("AccesoPortalLicencias")
            ' SetValidValue returns a Boolean unchanged, so both True and False are accepted, and
            ' a fresh object holds False until this is set.
            _AccesoPortalLicencias = StructuralObject.SetValidValue(value, "AccesoPortalLicencias")
            ReportPropertyChanged("AccesoPortalLicencias")
        End Set
    End Property
    Private _AccesoPortalLicencias As Boolean

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property DestinatarioConsultasLicencias() As Boolean
        Get
            Return _DestinatarioConsultasLicencias
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("DestinatarioConsultasLicencias")
            ' Independent of AccesoPortalLicencias: neither setter reads or changes the other
            ' flag, so any of the four True/False combinations can be stored.
            _DestinatarioConsultasLicencias = StructuralObject.SetValidValue(value, "DestinatarioConsultasLicencias")
            ReportPropertyChanged("DestinatarioConsultasLicencias")
        End Set
    End Property
    Private _DestinatarioConsultasLicencias As Boolean

    #End Region
    #Region "Propiedades de navegación"

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_contactosmunicipios_Municipios", "Municipios")> _
    Public Property Municipios() As Municipios
        Get
            ' The relationship and role names must match the BRISATRAModel metadata and
            ' MunicipiosReference below; a mismatch only fails at runtime.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "Municipios").Value
        End Get
        Set(ByVal value As Municipios)
            ' Assigning Nothing removes the relationship without deleting the Municipios entity;
            ' CodigoMunicipio is a separate string that this setter does not change.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "Municipios").Value = value
        End Set
    End Property

    '''<summary>
    ''' No hay ninguna documentación disponible.
    '''</summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            ' Returns the EntityReference object, giving access to Load, IsLoaded and EntityKey
            ' for the relationship instead of to the entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "Municipios")
        End Get
        Set(ByVal value As EntityReference(Of Municipios))
            ' Nothing is ignored and the current reference kept; otherwise
            ' InitializeRelatedReference attaches the given reference to this entity, as
            ' DataContract deserialization does through the DataMemberAttribute.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    #End Region
End Class
