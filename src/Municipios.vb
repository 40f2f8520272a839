' Maps each row of the Municipios entity set in the BRISATRAModel conceptual model to an Entity
' Framework ObjectContext entity and adds a query helper over that set. Scalar properties keep
' their data in private backing fields and wrap every write in ReportPropertyChanging and
' ReportPropertyChanged so the change tracker of the owning context records the edit. Navigation
' properties keep no fields of their own; they ask the entity's RelationshipManager for the
' related collection or reference by relationship name and role name. The shared factory builds a
' new instance holding only its key, and the shared query method reads municipalities with their
' province name through a BRISATRAEntities context that the caller supplies and owns.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EDM attribute binds the class to the Municipios entity type by namespace and name, so both
''' strings must match the model. IsReference:=True makes the data contract serializer write shared
''' objects once and refer to them afterwards, which lets the object graph contain cycles such as a
''' municipality whose related avisos point back to it.
''' </summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Municipios"),
 DataContract(IsReference:=True)>
Public Class Municipios
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new Municipios object.
    ''' </summary>
    ''' <param name="codigoMunicipio">Initial value of the CodigoMunicipio property.</param>
    Public Shared Function CreateMunicipios(ByVal codigoMunicipio As String) As Municipios
        ' The instance starts detached from any context; every property except the key keeps its
        ' default until the caller sets it or attaches the object.
        Dim municipio As Municipios = New Municipios()
        ' Only the key is required by the factory; every other scalar is marked nullable in the
        ' model, so Nothing is an accepted starting value for each of them.
        municipio.CodigoMunicipio = codigoMunicipio
        Return municipio
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the entity key, so it identifies the municipality within
    ''' the context and is the target end of every relationship below.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True),
     DataMemberAttribute()>
    Public Property CodigoMunicipio As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            ' Unlike the other setters, this one reports a change only when the new key differs
            ' from the stored one, so reassigning the same code leaves change tracking untouched.
            If (Me._CodigoMunicipio <> Value) Then
                Me.ReportPropertyChanging("CodigoMunicipio")
                ' The False argument marks the value as non-nullable, so SetValidValue rejects
                ' Nothing with a constraint exception rather than storing it.
                Me._CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
                Me.ReportPropertyChanged("CodigoMunicipio")
            End If
        End Set
    End Property
    Private _CodigoMunicipio As String

    ''' <summary>
    ''' Every nullable string property from here on follows the same pattern: it raises the changing
    ''' and changed notifications on each assignment, even when the value is unchanged, so the
    ''' context can mark the property as modified.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property CodigoComarca As String
        Get
            Return Me._CodigoComarca
        End Get
        Set
            Me.ReportPropertyChanging("CodigoComarca")
            ' True allows Nothing, so clearing this code is accepted and stored as Nothing.
            Me._CodigoComarca = StructuralObject.SetValidValue(value, True, "CodigoComarca")
            Me.ReportPropertyChanged("CodigoComarca")
        End Set
    End Property
    Private _CodigoComarca As String

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property CodigoProvincia As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set
            Me.ReportPropertyChanging("CodigoProvincia")
            ' The notification name passed here must equal the property name in the model, or the
            ' tracker cannot match the change to the mapped column.
            Me._CodigoProvincia = StructuralObject.SetValidValue(value, True, "CodigoProvincia")
            Me.ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property
    Private _CodigoProvincia As String

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property Nombre As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property DC As String
        Get
            Return Me._DC
        End Get
        Set
            Me.ReportPropertyChanging("DC")
            ' The name DC is used as it stands; the property holds a nullable string like its
            ' neighbours.
            Me._DC = StructuralObject.SetValidValue(value, True, "DC")
            Me.ReportPropertyChanged("DC")
        End Set
    End Property
    Private _DC As String

    ''' <summary>
    ''' Nullable(Of Double) carries its own nullability, so the model flag IsNullable:=True and the
    ''' type agree that a missing coefficient is stored as Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property CoeficienteLocalizacion As Nullable(Of Double)
        Get
            Return Me._CoeficienteLocalizacion
        End Get
        Set
            Me.ReportPropertyChanging("CoeficienteLocalizacion")
            ' This SetValidValue overload takes no nullability flag because the Nullable type
            ' already allows an empty value; the call just passes the value through with the
            ' property name.
            Me._CoeficienteLocalizacion = StructuralObject.SetValidValue(value, "CoeficienteLocalizacion")
            Me.ReportPropertyChanged("CoeficienteLocalizacion")
        End Set
    End Property
    Private _CoeficienteLocalizacion As Nullable(Of Double)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property CIFAyuntamiento As String
        Get
            Return Me._CIFAyuntamiento
        End Get
        Set
            Me.ReportPropertyChanging("CIFAyuntamiento")
            Me._CIFAyuntamiento = StructuralObject.SetValidValue(value, True, "CIFAyuntamiento")
            Me.ReportPropertyChanged("CIFAyuntamiento")
        End Set
    End Property
    Private _CIFAyuntamiento As String

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' Every navigation property is excluded from XML and SOAP serialization but kept as a data
    ''' member, so only the data contract serializer follows relationships; together with
    ''' IsReference this avoids endless recursion through back-references.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Municipios", "avisos")>
    Public Property avisos As EntityCollection(Of avisos)
        Get
            ' The RelationshipManager hands back the same tracked collection for this relationship
            ' and role on each call, so items added to it become part of the relationship the
            ' context saves.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Municipios", "avisos")
        End Get
        Set
            ' A Nothing value is ignored, so the setter can never clear the collection; it only
            ' lets a serializer or the framework install a collection, and
            ' InitializeRelatedCollection connects it to this entity.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Municipios", "avisos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Municipios", "avisoscolegiados")>
    Public Property avisoscolegiados As EntityCollection(Of avisoscolegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Municipios", "avisoscolegiados")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Municipios", "avisoscolegiados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_Municipios", "avisossociedades")>
    Public Property avisossociedades As EntityCollection(Of avisossociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_Municipios", "avisossociedades")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_Municipios", "avisossociedades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_CodigosPostales_Municipios", "CodigosPostales")>
    Public Property CodigosPostales As EntityCollection(Of CodigosPostales)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of CodigosPostales)("BRISATRAModel.FK_CodigosPostales_Municipios", "CodigosPostales")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of CodigosPostales)("BRISATRAModel.FK_CodigosPostales_Municipios", "CodigosPostales", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Comarcas is a single-valued end, so the property reads and writes the Value of an
    ''' EntityReference instead of returning a collection.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Municipios_Comarcas", "Comarcas")>
    Public Property Comarcas As Comarcas
        Get
            ' Value is Nothing when no comarca is linked or when the reference has not been loaded
            ' into the context yet.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Comarcas)("BRISATRAModel.FK_Municipios_Comarcas", "Comarcas").Value
        End Get
        Set
            ' Assigning Nothing here removes the link to the current comarca; assigning an entity
            ' replaces it, and the change is saved with the context.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Comarcas)("BRISATRAModel.FK_Municipios_Comarcas", "Comarcas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can call its loading methods or read its key
    ''' without touching Value; Browsable(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property ComarcasReference As EntityReference(Of Comarcas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Comarcas)("BRISATRAModel.FK_Municipios_Comarcas", "Comarcas")
        End Get
        Set
            ' As with the collections, Nothing is ignored and a supplied reference is attached
            ' through InitializeRelatedReference, which is the path a deserializer takes.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Comarcas)("BRISATRAModel.FK_Municipios_Comarcas", "Comarcas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The model defines two separate relationships from consultasaarchivo to Municipios; this
    ''' property follows FK_consultasaarchivo_Municipios.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Municipios", "consultasaarchivo")>
    Public Property consultasaarchivo As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Municipios", "consultasaarchivo")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Municipios", "consultasaarchivo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same related type and role name as consultasaarchivo, but a different relationship name, so
    ''' this collection holds a different set of rows; the relationship name, not the role, tells
    ''' the two apart.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Municipios_Fra", "consultasaarchivo")>
    Public Property consultasaarchivo1 As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "consultasaarchivo")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Municipios_Fra", "consultasaarchivo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_contactosmunicipios_Municipios", "contactosmunicipios")>
    Public Property contactosmunicipios As EntityCollection(Of contactosmunicipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of contactosmunicipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "contactosmunicipios")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of contactosmunicipios)("BRISATRAModel.FK_contactosmunicipios_Municipios", "contactosmunicipios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_direcciones_municipios", "direcciones")>
    Public Property direcciones As EntityCollection(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of direcciones)("BRISATRAModel.FK_direcciones_municipios", "direcciones")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of direcciones)("BRISATRAModel.FK_direcciones_municipios", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Municipios", "facturasemitidas")>
    Public Property facturasemitidas As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Municipios", "facturasemitidas")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Municipios", "facturasemitidas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_Municipios", "FacturasRecibidas")>
    Public Property FacturasRecibidas As EntityCollection(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "FacturasRecibidas")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Provincias uses the same single-reference pattern as Comarcas, with Value reads returning
    ''' Nothing until a province is linked and loaded.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Municipios_Provincias", "Provincias")>
    Public Property Provincias As Provincias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Municipios_Provincias", "Provincias").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Municipios_Provincias", "Provincias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Gives access to the province reference object for explicit loading or key inspection, hidden
    ''' from designers like ComarcasReference.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property ProvinciasReference As EntityReference(Of Provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Municipios_Provincias", "Provincias")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Provincias)("BRISATRAModel.FK_Municipios_Provincias", "Provincias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_proveedores_Municipios", "proveedores")>
    Public Property proveedores As EntityCollection(Of proveedores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of proveedores)("BRISATRAModel.FK_proveedores_Municipios", "proveedores")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of proveedores)("BRISATRAModel.FK_proveedores_Municipios", "proveedores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Municipios", "Trabajos")>
    Public Property Trabajos As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Municipios", "Trabajos")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Municipios", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' tramitacioneslicencias is linked to Municipios by two relationships; this property follows
    ''' FK_tramitacioneslicencias_Municipios.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Municipios", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "tramitacioneslicencias")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second relationship to tramitacioneslicencias shares the role name of the first, so only
    ''' the relationship name separates the two collections.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Municipios_Sol", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias1 As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "tramitacioneslicencias")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

#End Region
#Region "Métodos"

    ''' <summary>
    ''' Returns a flat list of code, name and province name for each municipality, reading through
    ''' the context passed in; the caller creates and disposes bd, and it must still be open when
    ''' this runs.
    ''' </summary>
    Public Shared Function ObtieneMunicipios(ByVal bd As BRISATRAEntities) As List(Of BRISATRAEntities.Poblaciones)

        ' The query is LINQ to Entities, so the Let clause on the Provincias navigation becomes
        ' part of the SQL sent to the database rather than a property access on loaded objects,
        ' and the province need not be loaded beforehand.
        Dim lista = (From m In bd.Municipios
                     Let provincia = m.Provincias.Nombre
                     Select New BRISATRAEntities.Poblaciones With {.CodigoMunicipio = m.CodigoMunicipio, .Nombre = m.Nombre, .Provincia = provincia}).ToList()
        ' ToList has already run the query, so the list is fully materialized and can be used
        ' after bd is disposed; it is empty when the table has no rows, and no order is imposed,
        ' so row order is whatever the database returns.
        Return lista

    End Function

#End Region

End Class
