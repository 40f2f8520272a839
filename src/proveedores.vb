' Carries one proveedores row of the BRISATRAModel conceptual model between the database and the
' application as an Entity Framework EntityObject. A caller either builds one with
' Createproveedores or receives one materialized by an object context. Scalar columns are read and
' written through properties backed by private fields, and each setter passes the value through
' StructuralObject.SetValidValue between its two change notifications. Navigation properties hold
' no state of their own; they resolve by relationship and role name through the
' RelationshipManager. They give single Enumeraciones and Municipios links, each with a Reference
' property for loading, plus FacturasRecibidas and talones collections. Only the key setter skips
' assignments of an unchanged value.
Imports System
Imports System.Data.Entity.Core.Objects.DataClasses

''' <summary>
''' Maps the proveedores type of BRISATRAModel. Every scalar setter reports through
''' ReportPropertyChanging and ReportPropertyChanged, which is how the object context learns which
''' columns to write. DataContract with IsReference:=True writes each instance once and refers back
''' to it afterwards, so the cycles through FacturasRecibidas and talones do not recurse endlessly.
''' </summary>
<Serializable()>
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="proveedores")>
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class proveedores
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Entity Framework uses this parameterless constructor when it materializes rows from queries.
    ''' It sets nothing, so the key starts at 0 and every other column at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    '''<summary>
    ''' Creates a new proveedores object.
    '''</summary>
    Public Shared Function Createproveedores(ByVal idProveedor As Integer) As proveedores
        ' Sets only the key, through the property. A value of 0 equals the field's default, so the
        ' inequality check skips it and no notifications fire. A value such as 42 differs from 0
        ' and goes through ReportPropertyChanging, the assignment and ReportPropertyChanged.
        ' Either way the object stays unattached until it is added to a context.
        Dim nuevoProveedor As proveedores = New proveedores()
        nuevoProveedor.idProveedor = idProveedor
        Return nuevoProveedor
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idProveedor() As Integer
        Get
            Return Me._idProveedor
        End Get
        Set(ByVal value As Integer)
            ' The inequality guard stops a same-value assignment from reaching
            ' ReportPropertyChanging, where Entity Framework refuses changes to key properties of
            ' an attached entity. A real change to the key of a tracked proveedores is still
            ' rejected there.
            If (Me._idProveedor <> value) Then
                Me.ReportPropertyChanging("idProveedor")
                ' The Integer overload of SetValidValue returns the value as given. A value type
                ' cannot be Nothing, so there is no nullability flag to pass.
                Me._idProveedor = StructuralObject.SetValidValue(value, "idProveedor")
                Me.ReportPropertyChanged("idProveedor")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. The context identifies the tracked entity by this value,
    ''' so it has to stay stable once the object is attached.
    ''' </summary>
    Private _idProveedor As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIF() As String
        Get
            Return Me._CIF
        End Get
        Set(ByVal value As String)
            ' Non-key setters have no equality guard, so assigning CIF its current value still
            ' raises both notifications.
            Me.ReportPropertyChanging("CIF")
            ' Passing True as isNullable lets Nothing through, so clearing CIF writes a database
            ' null instead of throwing a ConstraintException.
            Me._CIF = StructuralObject.SetValidValue(value, True, "CIF")
            Me.ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RazonSocial")
            ' The third argument to SetValidValue is the property name used in any validation
            ' error, so it must match the property it belongs to, as it does for RazonSocial here.
            Me._RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDomicilio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoDomicilio")
            ' idTipoDomicilio is a Nullable(Of Integer). Its SetValidValue overload takes no
            ' nullability flag because a nullable integer may hold Nothing.
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Global.System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Domicilio() As String
        Get
            Return Me._Domicilio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Domicilio")
            ' Domicilio and the other text columns below accept any string, including Nothing. No
            ' format or length is checked in this class, so limits come only from the database on
            ' save.
            Me._Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Provincia() As String
        Get
            Return Me._Provincia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Provincia")
            ' Provincia is stored as plain text on this row. This type has no navigation property
            ' to Provincias, so the value is not resolved against that entity by this class.
            Me._Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            Me.ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Poblacion() As String
        Get
            Return Me._Poblacion
        End Get
        Set(ByVal value As String)
            ' ReportPropertyChanging runs before the field is overwritten, so the state entry can
            ' capture the old Poblacion value as the original for the update.
            Me.ReportPropertyChanging("Poblacion")
            Me._Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            Me.ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Nacion() As String
        Get
            Return Me._Nacion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nacion")
            Me._Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ' ReportPropertyChanged after the write tells the tracker, and any PropertyChanged
            ' listeners such as data-bound controls, that Nacion now holds the new value.
            Me.ReportPropertyChanged("Nacion")
        End Set
    End Property
    Private _Nacion As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TelefonoRepresentante() As String
        Get
            Return Me._TelefonoRepresentante
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TelefonoRepresentante")
            Me._TelefonoRepresentante = StructuralObject.SetValidValue(value, True, "TelefonoRepresentante")
            Me.ReportPropertyChanged("TelefonoRepresentante")
        End Set
    End Property
    ''' <summary>
    ''' Backing fields are changed only through the setters, so the tracker hears of every change.
    ''' Writing a field directly inside this class would bypass those notifications, and the tracker
    ''' would not record the change.
    ''' </summary>
    Private _TelefonoRepresentante As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Telefono1() As String
        Get
            Return Me._Telefono1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono1")
            Me._Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            Me.ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Telefono2() As String
        Get
            Return Me._Telefono2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono2")
            Me._Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            Me.ReportPropertyChanged("Telefono2")
        End Set
    End Property
    Private _Telefono2 As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FAX() As String
        Get
            Return Me._FAX
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("FAX")
            Me._FAX = StructuralObject.SetValidValue(value, True, "FAX")
            Me.ReportPropertyChanged("FAX")
        End Set
    End Property
    Private _FAX As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Email")
            ' Email is stored as given. SetValidValue checks only nullability, not the content of
            ' the text.
            Me._Email = StructuralObject.SetValidValue(value, True, "Email")
            Me.ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Representante() As String
        Get
            Return Me._Representante
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Representante")
            Me._Representante = StructuralObject.SetValidValue(value, True, "Representante")
            Me.ReportPropertyChanged("Representante")
        End Set
    End Property
    Private _Representante As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFRepresentante() As String
        Get
            Return Me._CIFRepresentante
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CIFRepresentante")
            ' CIFRepresentante is a separate column from CIF, and neither setter reads or updates
            ' the other.
            Me._CIFRepresentante = StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            Me.ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property
    Private _CIFRepresentante As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RepresentanteComo() As String
        Get
            Return Me._RepresentanteComo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepresentanteComo")
            Me._RepresentanteComo = StructuralObject.SetValidValue(value, True, "RepresentanteComo")
            Me.ReportPropertyChanged("RepresentanteComo")
        End Set
    End Property
    Private _RepresentanteComo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return Me._CuentaContable
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CuentaContable")
            ' CuentaContable is held as a String, so leading zeros are kept exactly as entered,
            ' which an Integer column would drop.
            Me._CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            Me.ReportPropertyChanged("CuentaContable")
        End Set
    End Property
    Private _CuentaContable As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("IBAN")
            ' IBAN is kept as free text, and no checksum or length validation happens in this
            ' setter.
            Me._IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoMunicipio")
            ' No code in this class links CodigoMunicipio to the Municipios navigation below, so
            ' the two are set separately.
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_proveedores_TipoDomicilio", "Enumeraciones")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' This Enumeraciones link goes through FK_proveedores_TipoDomicilio, which is a
            ' different relationship from the one Provincias uses to reach the same type, so the
            ' name string must stay this one. Value is Nothing until the related row is loaded or
            ' attached to the same context.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_proveedores_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Setting Value replaces the related Enumeraciones for this relationship, and Nothing
            ' removes the link. The change is saved with the next SaveChanges.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_proveedores_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EnumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            ' Returns the EntityReference itself, so callers can call Load to fetch the related
            ' row on demand or read its EntityKey without loading it.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_proveedores_TipoDomicilio", "Enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            ' InitializeRelatedReference receives only a non-null reference. Assigning Nothing
            ' leaves the current reference untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_proveedores_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_proveedores", "FacturasRecibidas")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FacturasRecibidas() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FacturasRecibidas)
        Get
            ' Returns the live EntityCollection, so adding or removing FacturasRecibidas changes
            ' the relationship in the context. Until Load is called, it holds only the items
            ' already attached.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "FacturasRecibidas")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FacturasRecibidas))
            ' A non-null collection is handed to InitializeRelatedCollection and becomes this end
            ' of the relationship. Nothing is ignored, and the existing collection stays in place.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_proveedores_Municipios", "Municipios")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Municipios() As Municipios
        Get
            ' Resolves like Enumeraciones above but over FK_proveedores_Municipios, returning
            ' Nothing when no Municipios row is loaded or attached for this proveedores.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_proveedores_Municipios", "Municipios").Value
        End Get
        Set(ByVal value As Municipios)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_proveedores_Municipios", "Municipios").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(False)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MunicipiosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Municipios)
        Get
            ' Browsable(False) keeps this reference out of designer property grids, while
            ' DataMember still includes it in DataContract serialization.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_proveedores_Municipios", "Municipios")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Municipios))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_proveedores_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    <System.Xml.Serialization.SoapIgnoreAttribute()>
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_proveedores", "talones")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property talones() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of talones)
        Get
            ' talones uses the same collection pattern as FacturasRecibidas. XmlIgnore and
            ' SoapIgnore keep both collections out of XML and SOAP serialization, so only
            ' DataContract serialization carries them.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_proveedores", "talones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of talones))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_proveedores", "talones", value)
            End If
        End Set
    End Property

End Class
