' Maps one row of a generic lookup table to an Entity Framework ObjectContext entity. Each row
' holds a key, an optional group id, a code, a required description and generic slots whose
' meaning depends on the group: four short texts, one long text, four doubles, four dates, an
' order and a hidden flag. Each scalar setter routes its write through ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged so the change tracker sees it. The
' navigation properties use the RelationshipManager to expose the entity sets whose associations
' point at a row here. Below the generated members, computed properties reinterpret the slots as a
' packed colour, digit flags, an integer view and the text after the code's dot. Shared properties
' query selected groups or configuration rows once per process and then keep them, so later
' database edits stay unseen until restart.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Serializable together with DataContract(IsReference:=True) lets an instance pass through both
''' binary and data-contract serializers. IsReference makes the data-contract serializer write a
''' shared instance once and refer back to it afterwards, which matters because entities reached
''' through the navigation properties below can point back at this same object and would otherwise
''' form a cycle.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Enumeraciones")>
<DataContract(IsReference:=True)>
Public Class Enumeraciones
    Inherits EntityObject

#Region "Miembros privados"
    ''' <summary>
    ''' The EntityKeyProperty:=True attribute makes this the entity key. Unlike every other scalar
    ''' setter in the class, this one skips both notifications and the assignment when the value is
    ''' unchanged, so assigning the current key again reports nothing to the change tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEnumeracion() As Int32
        Get
            Return _idEnumeracion
        End Get
        Set
            If _idEnumeracion <> Value Then
                ' ReportPropertyChanging has to run before the field changes so the change tracker
                ' can still read the original value, and ReportPropertyChanged afterwards records
                ' the new one. The same Changing, assign, Changed sequence is used by every scalar
                ' setter below; putting the assignment first would let the tracker capture the new
                ' value as if it were the old one.
                ReportPropertyChanging("idEnumeracion")
                _idEnumeracion = StructuralObject.SetValidValue(Value, "idEnumeracion")
                ReportPropertyChanged("idEnumeracion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; on a new instance it holds 0 until the key is assigned, for
    ''' example by CreateEnumeraciones or by the context when it materialises a row.
    ''' </summary>
    Private _idEnumeracion As Int32

    ''' <summary>
    ''' Nullable group id column; Nothing is accepted because IsNullable:=True. Unlike the key
    ''' setter there is no equality check, so assigning the value it already holds still raises both
    ''' notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoEnumeracion() As Nullable(Of Int32)
        Get
            Return _idGrupoEnumeracion
        End Get
        Set
            ReportPropertyChanging("idGrupoEnumeracion")
            _idGrupoEnumeracion = StructuralObject.SetValidValue(Value, "idGrupoEnumeracion")
            ReportPropertyChanged("idGrupoEnumeracion")
        End Set
    End Property
    Private _idGrupoEnumeracion As Nullable(Of Int32)

    ''' <summary>
    ''' Nullable code string; the True passed to SetValidValue is its isNullable flag, so Nothing is
    ''' stored without error. SubCodigo splits this value at its dots, and CIFEmpresa, idPaisEspaña
    ''' and LConfsi find rows by exact or prefix match on it, so changing the shape of stored codes
    ''' affects all of them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(Value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    ''' <summary>
    ''' Required text: IsNullable:=False in the attribute and False as the isNullable flag of
    ''' SetValidValue, so assigning Nothing raises a ConstraintException from Entity Framework
    ''' instead of storing null. ListaPaises and ListaTiposVerifactu sort on this value and
    ''' DescripcionMayusculas upper-cases it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(Value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' First of four generic nullable text slots whose meaning depends on the row's group; Nothing
    ''' is accepted. CIFEmpresa reads this slot from the row whose Codigo is CONF.EMP.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico1() As String
        Get
            Return _ValorAlfabetico1
        End Get
        Set
            ReportPropertyChanging("ValorAlfabetico1")
            _ValorAlfabetico1 = StructuralObject.SetValidValue(Value, True, "ValorAlfabetico1")
            ReportPropertyChanged("ValorAlfabetico1")
        End Set
    End Property
    Private _ValorAlfabetico1 As String

    ''' <summary>
    ''' Second generic text slot; ListadoAbreviaturaPaises takes it from each row of ListaPaises and
    ''' returns it with diacritics removed and in upper case.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico2() As String
        Get
            Return _ValorAlfabetico2
        End Get
        Set
            ReportPropertyChanging("ValorAlfabetico2")
            _ValorAlfabetico2 = StructuralObject.SetValidValue(Value, True, "ValorAlfabetico2")
            ReportPropertyChanged("ValorAlfabetico2")
        End Set
    End Property
    Private _ValorAlfabetico2 As String

    ''' <summary>
    ''' Third generic nullable text slot; the setter accepts Nothing and, like the others, reports
    ''' the change even when the value is the same.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico3() As String
        Get
            Return _ValorAlfabetico3
        End Get
        Set
            ReportPropertyChanging("ValorAlfabetico3")
            _ValorAlfabetico3 = StructuralObject.SetValidValue(Value, True, "ValorAlfabetico3")
            ReportPropertyChanged("ValorAlfabetico3")
        End Set
    End Property
    Private _ValorAlfabetico3 As String

    ''' <summary>
    ''' Fourth generic nullable text slot, written through the same notify, validate and notify
    ''' sequence as the other text slots.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabetico4() As String
        Get
            Return _ValorAlfabetico4
        End Get
        Set
            ReportPropertyChanging("ValorAlfabetico4")
            _ValorAlfabetico4 = StructuralObject.SetValidValue(Value, True, "ValorAlfabetico4")
            ReportPropertyChanged("ValorAlfabetico4")
        End Set
    End Property
    Private _ValorAlfabetico4 As String

    ''' <summary>
    ''' Nullable long-text slot; ListadoPaises builds its list from this slot of each row of
    ''' ListaPaises and keeps that list's Descripcion order.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorAlfabeticoLargo() As String
        Get
            Return _ValorAlfabeticoLargo
        End Get
        Set
            ReportPropertyChanging("ValorAlfabeticoLargo")
            _ValorAlfabeticoLargo = StructuralObject.SetValidValue(Value, True, "ValorAlfabeticoLargo")
            ReportPropertyChanged("ValorAlfabeticoLargo")
        End Set
    End Property
    Private _ValorAlfabeticoLargo As String

    ''' <summary>
    ''' Nullable double slot that several computed members reinterpret. EsAgenda uses its units
    ''' digit, EsNoticia uses its tens digit, and ValorEntero1 reads and writes it as an Integer.
    ''' Writing through any of those views goes through this setter, so each one raises the same
    ''' change notifications and they overwrite one another's data.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorNumerico1() As Nullable(Of Double)
        Get
            Return _ValorNumerico1
        End Get
        Set
            ReportPropertyChanging("ValorNumerico1")
            _ValorNumerico1 = StructuralObject.SetValidValue(Value, "ValorNumerico1")
            ReportPropertyChanged("ValorNumerico1")
        End Set
    End Property
    Private _ValorNumerico1 As Nullable(Of Double)

    ''' <summary>
    ''' Nullable double slot that ColorFondo treats as a packed 32-bit ARGB integer. A colour
    ''' written through ColorFondo can be negative here, because the alpha byte lands in the sign
    ''' bit of the Int32 before it is widened to Double.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorNumerico2() As Nullable(Of Double)
        Get
            Return _ValorNumerico2
        End Get
        Set
            ReportPropertyChanging("ValorNumerico2")
            _ValorNumerico2 = StructuralObject.SetValidValue(Value, "ValorNumerico2")
            ReportPropertyChanged("ValorNumerico2")
        End Set
    End Property
    Private _ValorNumerico2 As Nullable(Of Double)

    ''' <summary>
    ''' Third generic nullable double; SetValidValue passes it through and Nothing is allowed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorNumerico3() As Nullable(Of Double)
        Get
            Return _ValorNumerico3
        End Get
        Set
            ReportPropertyChanging("ValorNumerico3")
            _ValorNumerico3 = StructuralObject.SetValidValue(Value, "ValorNumerico3")
            ReportPropertyChanged("ValorNumerico3")
        End Set
    End Property
    Private _ValorNumerico3 As Nullable(Of Double)

    ''' <summary>
    ''' Fourth generic nullable double, with the same unconditional change reporting as the other
    ''' numeric slots.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ValorNumerico4() As Nullable(Of Double)
        Get
            Return _ValorNumerico4
        End Get
        Set
            ReportPropertyChanging("ValorNumerico4")
            _ValorNumerico4 = StructuralObject.SetValidValue(Value, "ValorNumerico4")
            ReportPropertyChanged("ValorNumerico4")
        End Set
    End Property
    Private _ValorNumerico4 As Nullable(Of Double)

    ''' <summary>
    ''' First nullable date slot; LConfsi orders its cached rows by this value from newest to
    ''' oldest.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha1() As Nullable(Of Date)
        Get
            Return _Fecha1
        End Get
        Set
            ReportPropertyChanging("Fecha1")
            _Fecha1 = StructuralObject.SetValidValue(Value, "Fecha1")
            ReportPropertyChanged("Fecha1")
        End Set
    End Property
    Private _Fecha1 As Nullable(Of Date)

    ''' <summary>
    ''' Second generic nullable date slot; Nothing is allowed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha2() As Nullable(Of Date)
        Get
            Return _Fecha2
        End Get
        Set
            ReportPropertyChanging("Fecha2")
            _Fecha2 = StructuralObject.SetValidValue(Value, "Fecha2")
            ReportPropertyChanged("Fecha2")
        End Set
    End Property
    Private _Fecha2 As Nullable(Of Date)

    ''' <summary>
    ''' Third generic nullable date slot.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha3() As Nullable(Of Date)
        Get
            Return _Fecha3
        End Get
        Set
            ReportPropertyChanging("Fecha3")
            _Fecha3 = StructuralObject.SetValidValue(Value, "Fecha3")
            ReportPropertyChanged("Fecha3")
        End Set
    End Property
    Private _Fecha3 As Nullable(Of Date)

    ''' <summary>
    ''' Fourth generic nullable date slot.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha4() As Nullable(Of Date)
        Get
            Return _Fecha4
        End Get
        Set
            ReportPropertyChanging("Fecha4")
            _Fecha4 = StructuralObject.SetValidValue(Value, "Fecha4")
            ReportPropertyChanged("Fecha4")
        End Set
    End Property
    Private _Fecha4 As Nullable(Of Date)

    ''' <summary>
    ''' Nullable ordering value. None of the shared lookups in this class sort by it: ListaPaises
    ''' and ListaTiposVerifactu sort by Descripcion and LConfsi sorts by Fecha1, so callers wanting
    ''' this order must apply it themselves.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Orden() As Nullable(Of Int32)
        Get
            Return _Orden
        End Get
        Set
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(Value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Nullable(Of Int32)

    ''' <summary>
    ''' Required Boolean flag (IsNullable:=False). A new instance holds False until it is set, and
    ''' CreateEnumeraciones takes it as one of the three values every row needs. The shared lookups
    ''' below do not filter on it, so rows with Oculto set still appear in their lists.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Oculto() As Boolean
        Get
            Return _Oculto
        End Get
        Set
            ReportPropertyChanging("Oculto")
            _Oculto = StructuralObject.SetValidValue(Value, "Oculto")
            ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As Boolean
    ''' <summary>
    ''' First navigation collection. The getter asks the RelationshipManager for the collection on
    ''' association ArqInter_TipoIntervencion with target role ArqInter; the manager creates it on
    ''' first use, so the getter does not return Nothing. XmlIgnore and SoapIgnore keep it out of
    ''' XML and SOAP output, while DataMember keeps it in data-contract output. The association and
    ''' role strings in the attribute, the getter and the setter must all match the conceptual
    ''' model, or the lookup fails at run time.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_TipoIntervencion", "ArqInter")>
    Public Property ArqInter() As EntityCollection(Of ArqInter)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_TipoIntervencion", "ArqInter")
        End Get
        Set
            ' Assigning Nothing is ignored rather than clearing the relationship. Otherwise
            ' InitializeRelatedCollection attaches the supplied collection, which is how a
            ' deserializer restores this property. The same guard appears in every collection
            ' setter and in the reference setter further down.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_TipoIntervencion", "ArqInter", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of three properties with element type Asociados, told apart only by their
    ''' associations: this one follows the Cargo key, Asociados1 the Profesion key and Asociados2
    ''' the TipoAsociado key. One enumeration row can therefore appear in all three roles at once.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Cargo", "Asociados")>
    Public Property Asociados() As EntityCollection(Of Asociados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Cargo", "Asociados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Cargo", "Asociados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same element type as Asociados but reached through FK_Asociados_Profesion. The numeric
    ''' suffix only keeps the property names distinct, so code should choose a collection by the
    ''' association it needs, not by its number.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Profesion", "Asociados")>
    Public Property Asociados1() As EntityCollection(Of Asociados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Profesion", "Asociados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Profesion", "Asociados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Asociados reached through FK_Asociados_TipoAsociado. Adding an Asociados object to this
    ''' collection sets that object's end of the same association to this row, so both sides agree
    ''' before anything is saved.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_TipoAsociado", "Asociados")>
    Public Property Asociados2() As EntityCollection(Of Asociados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_TipoAsociado", "Asociados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_TipoAsociado", "Asociados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only collection of avisoscolegiados. Like every EntityCollection it holds only the related
    ''' rows the context has already loaded or tracked; EntityCollection.Load or an Include in the
    ''' original query is what fills it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Enumeraciones", "avisoscolegiados")>
    Public Property avisoscolegiados() As EntityCollection(Of avisoscolegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "avisoscolegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "avisoscolegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' avisossociedades linked by FK_avisossociedades_Enumeraciones. Because of XmlIgnore, an XML
    ''' copy of this entity carries none of these related rows, even when they are loaded.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_Enumeraciones", "avisossociedades")>
    Public Property avisossociedades() As EntityCollection(Of avisossociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "avisossociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "avisossociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' categoriaspublicaciones collection. The getter builds the full relationship name by putting
    ''' the model namespace BRISATRAModel before the association name, matching the namespace and
    ''' name pair given in the attribute.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_categoriaspublicaciones_Enumeraciones", "categoriaspublicaciones")>
    Public Property categoriaspublicaciones() As EntityCollection(Of categoriaspublicaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of categoriaspublicaciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "categoriaspublicaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of categoriaspublicaciones)("BRISATRAModel.FK_categoriaspublicaciones_Enumeraciones", "categoriaspublicaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of sixteen Colegiados collections, Colegiados to Colegiados15, each on its own
    ''' FK_Colegiados association; this one follows the ColegioResidencia key. A Colegiados row has
    ''' several keys that can point at different enumeration rows, so the same Colegiados may appear
    ''' in several of these collections of one enumeration, or in collections of different
    ''' enumerations.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E00_ColegioResidencia", "Colegiados")>
    Public Property Colegiados() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Colegiados on the E01_TipoColegiado association. The E00 to E15 prefixes in the association
    ''' names run in step with the property suffixes 0 to 15, counting the unsuffixed Colegiados as
    ''' 0, which is the quickest way to find the property for a given key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E01_TipoColegiado", "Colegiados")>
    Public Property Colegiados1() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Colegiados2 to Colegiados6 follow five separate domicile-type keys, named TipoDomicilio and
    ''' TipoDomicilio1 to TipoDomicilio4; this one follows the plain TipoDomicilio key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E02_TipoDomicilio", "Colegiados")>
    Public Property Colegiados2() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E03_TipoDomicilio1 association. Each collection covers only its own key, so code that needs
    ''' every Colegiados using this row as any domicile type must combine Colegiados2 through
    ''' Colegiados6.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E03_TipoDomicilio1", "Colegiados")>
    Public Property Colegiados3() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E04_TipoDomicilio2 association. Each of these collections is loaded on its own, so calling
    ''' Load here does not fill the other Colegiados collections.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E04_TipoDomicilio2", "Colegiados")>
    Public Property Colegiados4() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E05_TipoDomicilio3 association. Removing a Colegiados from this collection ends only this
    ''' relationship; its other keys to enumeration rows are left as they were.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E05_TipoDomicilio3", "Colegiados")>
    Public Property Colegiados5() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E06_TipoDomicilio4, the last of the five domicile-type collections of Colegiados.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E06_TipoDomicilio4", "Colegiados")>
    Public Property Colegiados6() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E07_CausaBaja association: Colegiados rows whose CausaBaja key refers to this row.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E07_CausaBaja", "Colegiados")>
    Public Property Colegiados7() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E08_Tema association. usuarios has its own Tema association near the end of this region, so
    ''' a row used as a Tema can be reached from both entity sets.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E08_Tema", "Colegiados")>
    Public Property Colegiados8() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E08_Tema", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E08_Tema", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E09_NacionalidadActual association. Together with Colegiados10 (NacionalidadNacimiento) and
    ''' Colegiados11 (PaisNacimiento), this gives three separate ways one enumeration row can be
    ''' referenced by the same Colegiados.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E09_NacionalidadActual", "Colegiados")>
    Public Property Colegiados9() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E10_NacionalidadNacimiento association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E10_NacionalidadNacimiento", "Colegiados")>
    Public Property Colegiados10() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E11_PaisNacimiento association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E11_PaisNacimiento", "Colegiados")>
    Public Property Colegiados11() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Colegiados12 to Colegiados15 follow four address-type keys, E12_TipoDireccion1 to
    ''' E15_TipoDireccion4; this is the first of them.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E12_TipoDireccion1", "Colegiados")>
    Public Property Colegiados12() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E13_TipoDireccion2 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E13_TipoDireccion2", "Colegiados")>
    Public Property Colegiados13() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E14_TipoDireccion3 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E14_TipoDireccion3", "Colegiados")>
    Public Property Colegiados14() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' E15_TipoDireccion4, the last Colegiados collection. Another Colegiados association would
    ''' need a new property with its own name and matching strings in the attribute, getter and
    ''' setter.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E15_TipoDireccion4", "Colegiados")>
    Public Property Colegiados15() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of three consultasaarchivo collections, on the TipoDomicilio, TipoDomicilioFacturacion
    ''' and Ubicacion associations in that order; this one is the TipoDomicilio association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "consultasaarchivo")>
    Public Property consultasaarchivo() As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "consultasaarchivo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilio", "consultasaarchivo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' consultasaarchivo on the TipoDomicilioFacturacion association, separate from the plain
    ''' TipoDomicilio one above.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "consultasaarchivo")>
    Public Property consultasaarchivo1() As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "consultasaarchivo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_TipoDomicilioFacturacion", "consultasaarchivo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' consultasaarchivo on the Ubicacion association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_Enumeraciones_Ubicacion", "consultasaarchivo")>
    Public Property consultasaarchivo2() As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "consultasaarchivo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_Enumeraciones_Ubicacion", "consultasaarchivo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' detallesliquidaciones linked by FK_detallesliquidaciones_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesliquidaciones_Enumeraciones", "detallesliquidaciones")>
    Public Property detallesliquidaciones() As EntityCollection(Of detallesliquidaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesliquidaciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "detallesliquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesliquidaciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "detallesliquidaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' direcciones collection. Its association name is written with a lower-case enumeraciones; the
    ''' string is used exactly as written here and in the attribute.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_direcciones_enumeraciones", "direcciones")>
    Public Property direcciones() As EntityCollection(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of direcciones)("BRISATRAModel.FK_direcciones_enumeraciones", "direcciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of direcciones)("BRISATRAModel.FK_direcciones_enumeraciones", "direcciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Documentos linked by FK_Documentos_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Documentos_Enumeraciones", "Documentos")>
    Public Property Documentos() As EntityCollection(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Enumeraciones", "Documentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_Enumeraciones", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of three Entidades collections; this one follows the ColegioResidencia key, Entidades1
    ''' follows TipoDomicilio and Entidades2 follows XX_Pais.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Entidades_ColegioResidencia", "Entidades")>
    Public Property Entidades() As EntityCollection(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Entidades on the TipoDomicilio association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Entidades_TipoDomicilio", "Entidades")>
    Public Property Entidades1() As EntityCollection(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Entidades on the FK_Entidades_XX_Pais association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Entidades_XX_Pais", "Entidades")>
    Public Property Entidades2() As EntityCollection(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_XX_Pais", "Entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_XX_Pais", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single reference rather than a collection: the group this row belongs to. The getter returns
    ''' the EntityReference's Value, which is Nothing when the group is neither loaded nor set.
    ''' Unlike the collection setters there is no Nothing guard, so assigning Nothing clears the
    ''' relationship. The shared lookups filter on GruposEnumeraciones.Grupo inside LINQ to Entities
    ''' queries, where the navigation becomes part of the SQL instead of being read through this
    ''' getter.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Enumeraciones_GruposEnumeraciones", "GruposEnumeraciones")>
    Public Property GruposEnumeraciones() As GruposEnumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposEnumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "GruposEnumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposEnumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "GruposEnumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for Load or for its EntityKey without fetching the
    ''' group. Browsable(False) hides it from property grids, and DataMember keeps it in
    ''' data-contract output so the link survives that round trip. As in the collection setters,
    ''' Nothing is ignored and anything else initialises the reference.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property GruposEnumeracionesReference() As EntityReference(Of GruposEnumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposEnumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "GruposEnumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of GruposEnumeraciones)("BRISATRAModel.FK_Enumeraciones_GruposEnumeraciones", "GruposEnumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' expedientescolegiados on the E00_TipoColegiado association; expedientescolegiados1 follows
    ''' the E01_Subtipo key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_E00_TipoColegiado", "expedientescolegiados")>
    Public Property expedientescolegiados() As EntityCollection(Of expedientescolegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "expedientescolegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "expedientescolegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' expedientescolegiados on the E01_Subtipo association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_E01_Subtipo", "expedientescolegiados")>
    Public Property expedientescolegiados1() As EntityCollection(Of expedientescolegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "expedientescolegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "expedientescolegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of three facturasemitidas collections, on FK_facturasemitidas_Enumeraciones; the
    ''' others use the Enumeraciones1 and enumeraciones2_pais associations.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Enumeraciones", "facturasemitidas")>
    Public Property facturasemitidas() As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "facturasemitidas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' facturasemitidas on the FK_facturasemitidas_Enumeraciones1 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Enumeraciones1", "facturasemitidas")>
    Public Property facturasemitidas1() As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "facturasemitidas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' facturasemitidas on the enumeraciones2_pais association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_enumeraciones2_pais", "facturasemitidas")>
    Public Property facturasemitidas2() As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "facturasemitidas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FacturasRecibidas on the Tipo association; FacturasRecibidas1 follows the TipoDomicilio key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_Tipo", "FacturasRecibidas")>
    Public Property FacturasRecibidas() As EntityCollection(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "FacturasRecibidas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FacturasRecibidas on the TipoDomicilio association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_TipoDomicilio", "FacturasRecibidas")>
    Public Property FacturasRecibidas1() As EntityCollection(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "FacturasRecibidas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FicherosColegiados on FK_FicherosColegiados_Enumeraciones; FicherosColegiados1 uses the
    ''' association ending in 1.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Enumeraciones", "FicherosColegiados")>
    Public Property FicherosColegiados() As EntityCollection(Of FicherosColegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "FicherosColegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "FicherosColegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FicherosColegiados on the FK_FicherosColegiados_Enumeraciones1 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Enumeraciones1", "FicherosColegiados")>
    Public Property FicherosColegiados1() As EntityCollection(Of FicherosColegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "FicherosColegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "FicherosColegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' FicherosColegio linked by FK_FicherosColegio_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegio_Enumeraciones", "FicherosColegio")>
    Public Property FicherosColegio() As EntityCollection(Of FicherosColegio)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "FicherosColegio")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "FicherosColegio", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' gestionesexpediente linked by FK_gestionesexpediente_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Enumeraciones", "gestionesexpediente")>
    Public Property gestionesexpediente() As EntityCollection(Of gestionesexpediente)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "gestionesexpediente")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Enumeraciones", "gestionesexpediente", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' GruposTrabajo linked by FK_GruposTrabajo_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_GruposTrabajo_Enumeraciones", "GruposTrabajo")>
    Public Property GruposTrabajo() As EntityCollection(Of GruposTrabajo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of GruposTrabajo)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "GruposTrabajo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of GruposTrabajo)("BRISATRAModel.FK_GruposTrabajo_Enumeraciones", "GruposTrabajo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' IncidenciasControlHorario linked by FK_IncidenciasControlHorario_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_IncidenciasControlHorario_Enumeraciones", "IncidenciasControlHorario")>
    Public Property IncidenciasControlHorario() As EntityCollection(Of IncidenciasControlHorario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of IncidenciasControlHorario)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "IncidenciasControlHorario")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of IncidenciasControlHorario)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "IncidenciasControlHorario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' pagostelematicos linked by FK_pagostelematicos_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_pagostelematicos_Enumeraciones", "pagostelematicos")>
    Public Property pagostelematicos() As EntityCollection(Of pagostelematicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagostelematicos)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "pagostelematicos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagostelematicos)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "pagostelematicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' permisos linked by FK_permisos_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_permisos_Enumeraciones", "permisos")>
    Public Property permisos() As EntityCollection(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of permisos)("BRISATRAModel.FK_permisos_Enumeraciones", "permisos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of permisos)("BRISATRAModel.FK_permisos_Enumeraciones", "permisos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' procesos linked by FK_procesos_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_procesos_Enumeraciones", "procesos")>
    Public Property procesos() As EntityCollection(Of procesos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of procesos)("BRISATRAModel.FK_procesos_Enumeraciones", "procesos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of procesos)("BRISATRAModel.FK_procesos_Enumeraciones", "procesos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' proveedores on the TipoDomicilio association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_proveedores_TipoDomicilio", "proveedores")>
    Public Property proveedores() As EntityCollection(Of proveedores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of proveedores)("BRISATRAModel.FK_proveedores_TipoDomicilio", "proveedores")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of proveedores)("BRISATRAModel.FK_proveedores_TipoDomicilio", "proveedores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Provincias linked by FK_Provincias_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Provincias_Enumeraciones", "Provincias")>
    Public Property Provincias() As EntityCollection(Of Provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Provincias)("BRISATRAModel.FK_Provincias_Enumeraciones", "Provincias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Provincias)("BRISATRAModel.FK_Provincias_Enumeraciones", "Provincias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' SesionControlHorario on the EnumeracionesTipo association; SesionControlHorario1 follows the
    ''' EnumeracionesTurno key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_SesionControlHorario_EnumeracionesTipo", "SesionControlHorario")>
    Public Property SesionControlHorario() As EntityCollection(Of SesionControlHorario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of SesionControlHorario)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "SesionControlHorario")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of SesionControlHorario)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "SesionControlHorario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' SesionControlHorario on the EnumeracionesTurno association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_SesionControlHorario_EnumeracionesTurno", "SesionControlHorario")>
    Public Property SesionControlHorario1() As EntityCollection(Of SesionControlHorario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of SesionControlHorario)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "SesionControlHorario")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of SesionControlHorario)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "SesionControlHorario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of eleven Sociedades collections, on the CIASeguro association. Unlike the Colegiados
    ''' collections, the Sociedades suffixes do not match the E numbers in the association names:
    ''' Sociedades2 uses E03 and Sociedades10 uses the plain TipoDomicilio key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_CIASeguro", "Sociedades")>
    Public Property Sociedades() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_CIASeguro", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_CIASeguro", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the ColegioResidencia association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_ColegioResidencia", "Sociedades")>
    Public Property Sociedades1() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on E03_TipoDomicilio1, the first of four domicile-type collections, Sociedades2
    ''' to Sociedades5.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E03_TipoDomicilio1", "Sociedades")>
    Public Property Sociedades2() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E04_TipoDomicilio2 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E04_TipoDomicilio2", "Sociedades")>
    Public Property Sociedades3() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E05_TipoDomicilio3 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E05_TipoDomicilio3", "Sociedades")>
    Public Property Sociedades4() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E06_TipoDomicilio4 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E06_TipoDomicilio4", "Sociedades")>
    Public Property Sociedades5() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on E12_TipoDireccion1, the first of four address-type collections, Sociedades6 to
    ''' Sociedades9.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E12_TipoDireccion1", "Sociedades")>
    Public Property Sociedades6() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E13_TipoDireccion2 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E13_TipoDireccion2", "Sociedades")>
    Public Property Sociedades7() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E14_TipoDireccion3 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E14_TipoDireccion3", "Sociedades")>
    Public Property Sociedades8() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the E15_TipoDireccion4 association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_E15_TipoDireccion4", "Sociedades")>
    Public Property Sociedades9() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sociedades on the plain TipoDomicilio association, last in the list even though its key has
    ''' no number.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Sociedades_TipoDomicilio", "Sociedades")>
    Public Property Sociedades10() As EntityCollection(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Sociedades)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' talones linked by FK_talones_Enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_Enumeraciones", "talones")>
    Public Property talones() As EntityCollection(Of talones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_Enumeraciones", "talones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_Enumeraciones", "talones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of five Trabajos collections, on TipoActuacion; the others follow TipoAcuerdoDe,
    ''' TipoAprobacion, TipoDomicilio and TipoPresentadoPara in that order.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoActuacion", "Trabajos")>
    Public Property Trabajos() As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoActuacion", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos on the TipoAcuerdoDe association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoAcuerdoDe", "Trabajos")>
    Public Property Trabajos1() As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoAcuerdoDe", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos on the TipoAprobacion association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoAprobacion", "Trabajos")>
    Public Property Trabajos2() As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoAprobacion", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos on the TipoDomicilio association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoDomicilio", "Trabajos")>
    Public Property Trabajos3() As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoDomicilio", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos on the TipoPresentadoPara association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_TipoPresentadoPara", "Trabajos")>
    Public Property Trabajos4() As EntityCollection(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_TipoPresentadoPara", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' tramitacioneslicencias on the 00_TipoDomicilio association; the next two follow
    ''' 03_TipoDomicilioSolicitante and 04_PaisSolicitante.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias() As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "tramitacioneslicencias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' tramitacioneslicencias on the 03_TipoDomicilioSolicitante association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias1() As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "tramitacioneslicencias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' tramitacioneslicencias on the 04_PaisSolicitante association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias2() As EntityCollection(Of tramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "tramitacioneslicencias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' usuarios on the Tema association, the counterpart of Colegiados8 for the usuarios entity
    ''' set.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_usuarios_Tema", "usuarios")>
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("BRISATRAModel.FK_usuarios_Tema", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("BRISATRAModel.FK_usuarios_Tema", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' plantillas on plantillas_plantillas_grupos. This association and the one in plantillas1 have
    ''' no FK_ prefix, but the lookup works the same way with the name written here.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "plantillas_plantillas_grupos", "plantillas")>
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_grupos", "plantillas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_grupos", "plantillas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' plantillas on the plantillas_plantillas_tipo association, the last navigation collection.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "plantillas_plantillas_tipo", "plantillas")>
    Public Property plantillas1() As EntityCollection(Of plantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_tipo", "plantillas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_tipo", "plantillas", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Variable temporal para marcar a eliminar en tablas
    ''' No se guarda en la base de datos
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Eliminar_TMP As Boolean

    ''' <summary>
    ''' Devuelve la parte del código despues de punto Ej. EMP de CONF.EMP
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SubCodigo() As String
        Get
            ' Splits Codigo at every dot and returns the second piece: "CONF.EMP" gives "EMP", and
            ' "A.B.C" gives "B", not "B.C". Codigo must hold at least one dot, because with only
            ' one piece index 1 is out of range and an IndexOutOfRangeException follows; a Nothing
            ' Codigo throws NullReferenceException.
            Return Codigo.Split(".")(1)
        End Get
    End Property

    ''' <summary>
    ''' Muestra el color según el contenido de ValorNumerico2 YYRRGGBB (AARRGGBB)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ' Kept out of XML snapshots: the colour is already there as ValorNumerico2, and the WPF
    ' type cannot be loaded where WPF does not run.
    <Xml.Serialization.XmlIgnore>
    Public Property ColorFondo As System.Windows.Media.Color
        Get
            ' Reading the colour with no stored value writes 0 into ValorNumerico2 through its
            ' setter, so a plain read raises change notifications and, on a tracked entity, marks
            ' that property as changed. Zero unpacks to alpha 0, which is fully transparent black.
            If Not ValorNumerico2.HasValue Then ValorNumerico2 = 0

            ' CInt rounds the Double to the nearest Int32 and throws OverflowException outside
            ' that range. Drawing.Color.FromArgb then splits the integer into the bytes
            ' 0xAARRGGBB. For example, a stored -65536 is 0xFFFF0000, which gives A=255, R=255,
            ' G=0, B=0, opaque red.
            Dim ColorDibujo As Drawing.Color = Drawing.Color.FromArgb(CInt(ValorNumerico2.Value))
            ' Copies the four bytes into the WPF Color type with no colour-space conversion, so
            ' writing the result back through the setter stores the same number.
            Return System.Windows.Media.Color.FromArgb(ColorDibujo.A, ColorDibujo.R, ColorDibujo.G, ColorDibujo.B)
        End Get
        Set(ByVal value As System.Windows.Media.Color)
            ' Packs the channels into one Int32 with ToArgb and widens it to Double. Opaque red
            ' (A=255, R=255, G=0, B=0) is stored as -65536 because the alpha byte 0xFF fills the
            ' sign bit, and the getter's CInt turns that back into the same integer, so negative
            ' stored colours are expected.
            ValorNumerico2 = Drawing.Color.FromArgb(value.A, value.R, value.G, value.B).ToArgb
        End Set
    End Property

    ''' <summary>
    ''' Muestra la agenda en la web de información para los ciudadanos
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property EsAgenda As Boolean
        Get
            ' The units digit of ValorNumerico1 holds the agenda flag: 11 or 31 read as True,
            ' while 10 or 12 read as False. Any units remainder other than exactly 1 counts as
            ' False, so a negative value such as -1 (-1 Mod 10 = -1) or a fractional one such as
            ' 11.5 (remainder 1.5) also reads False.
            If ValorNumerico1.HasValue Then Return ValorNumerico1 Mod 10 = 1
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' With no value yet, the slot becomes just the flag, 1 or 0, and EsNoticia then reads
            ' False.
            If Not ValorNumerico1.HasValue Then
                ValorNumerico1 = If(value, 1, 0)
            Else
                ' Keeps the tens and higher digits and replaces the units digit with the flag: 37
                ' set True gives 30 + 1 = 31, and 231 set False gives 230. CLng rounds a
                ' fractional value first, so 12.6 becomes 13 before the division and ends as 10 or
                ' 11.
                ValorNumerico1 = (CLng(ValorNumerico1.Value) \ 10 * 10) + If(value, 1, 0)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Muestra la noticia en la web de información para los ciudadanos
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property EsNoticia As Boolean
        Get
            ' Integer division binds tighter than Mod, so this is (ValorNumerico1 \ 10) Mod 10,
            ' the tens digit: 11 gives 1 (True), 31 gives 3 (False), and 210 gives 21 Mod 10 = 1
            ' (True). The \ operator first rounds the Double to a Long.
            If ValorNumerico1.HasValue Then Return ValorNumerico1 \ 10 Mod 10 = 1
            Return False
        End Get
        Set(ByVal value As Boolean)
            If Not ValorNumerico1.HasValue Then
                ' With no value yet, the slot becomes 10 or 0, and EsAgenda then reads False.
                ValorNumerico1 = If(value, 1, 0) * 10
            Else
                Dim valor As Double = ValorNumerico1.Value Mod 10                'Recupero el valor de EsAgenda
                ' Keeps the hundreds and above, sets the tens digit to 1 or 0, and adds back the
                ' units part saved above. For example, 31 set True gives 0 + 10 + 1 = 11, and 231
                ' set False gives 200 + 0 + 1 = 201. Digits above the tens place survive both this
                ' setter and EsAgenda's.
                ValorNumerico1 = (CLng(ValorNumerico1.Value) \ 100 * 100) + If(value, 10, 0) + valor
            End If
        End Set
    End Property

    ''' <summary>
    ''' Loaded once per process: the first access opens a context through Utilidades.NuevaConexion,
    ''' loads the rows whose group has Grupo "TD", and keeps the list. Later accesses return the
    ''' same List instance, so a caller that adds or removes items changes it for everyone, and
    ''' database edits after the first load are not seen. The query has no Order By, and the context
    ''' is not disposed here, so the loaded entities stay attached to it.
    ''' </summary>
    Public Shared ReadOnly Property ListadoTiposDomicilio As List(Of Enumeraciones)
        Get
            If _ListadoTiposDomicilio Is Nothing Then
                Dim Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' The filter on the group's Grupo becomes part of the SQL, so rows with no group
                ' can never match and are left out.
                _ListadoTiposDomicilio = (From x In Contexto.Enumeraciones
                                          Where x.GruposEnumeraciones.Grupo = "TD").ToList
            End If

            Return _ListadoTiposDomicilio
        End Get
    End Property
    ''' <summary>
    ''' Nothing means the list has not been loaded yet; once it is set, nothing in this class resets
    ''' it.
    ''' </summary>
    Private Shared _ListadoTiposDomicilio As List(Of Enumeraciones)

    ''' <summary>
    ''' Same process-wide, load-once caching as ListadoTiposDomicilio, for group "TDCO" and also
    ''' unordered. The two caches are independent, and each is filled with its own context on its
    ''' first access.
    ''' </summary>
    Public Shared ReadOnly Property ListadoTiposDireccion As List(Of Enumeraciones)
        Get
            If _ListadoTiposDireccion Is Nothing Then
                Dim Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _ListadoTiposDireccion = (From x In Contexto.Enumeraciones
                                          Where x.GruposEnumeraciones.Grupo = "TDCO").ToList
            End If

            Return _ListadoTiposDireccion
        End Get
    End Property
    Private Shared _ListadoTiposDireccion As List(Of Enumeraciones)

    Public Shared ReadOnly Property ListaPaises As List(Of Enumeraciones)
        Get
            If _ListaPaises Is Nothing Then
                Dim Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' Rows of group "PAIS", sorted by Descripcion in the query so the database does
                ' the sorting. ListadoPaises, ListadoAbreviaturaPaises and idPaisEspaña all read
                ' this cached list and so share its single load.
                _ListaPaises = (From x In Contexto.Enumeraciones
                                Where x.GruposEnumeraciones.Grupo = "PAIS"
                                Order By x.Descripcion).ToList
            End If

            Return _ListaPaises
        End Get
    End Property
    Private Shared _ListaPaises As List(Of Enumeraciones)

    Public Shared ReadOnly Property ListadoPaises As List(Of String)
        Get
            ' Not cached: each access builds a new list from the cached ListaPaises. It takes each
            ' row's ValorAlfabeticoLargo in Descripcion order, passes it through
            ' StringExtensions.RemoveDiacritics, then applies culture-sensitive ToUpper. Positions
            ' line up one for one with ListaPaises and ListadoAbreviaturaPaises, so an index found
            ' in one list is valid in the others.
            Return (From x In ListaPaises Select x.ValorAlfabeticoLargo).ToList.
                    Select(Function(x) StringExtensions.RemoveDiacritics(x).ToUpper).ToList
        End Get
    End Property

    Public Shared ReadOnly Property ListadoAbreviaturaPaises As List(Of String)
        Get
            ' Same transformation as ListadoPaises, applied to ValorAlfabetico2 and built afresh
            ' on each access. Input compared against this list has to be normalised the same way,
            ' with diacritics removed and upper-cased, or matches with accents or lower case will
            ' fail.
            Return (From x In ListaPaises Select x.ValorAlfabetico2).ToList.
                    Select(Function(x) StringExtensions.RemoveDiacritics(x).ToUpper).ToList
        End Get
    End Property

    Public Shared ReadOnly Property ListaTiposVerifactu As List(Of Enumeraciones)
        Get
            If _ListaTiposVerifactu Is Nothing Then
                Dim Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' Rows of group "TFVF", ordered by Descripcion and cached for the process with an
                ' undisposed context, like ListaPaises.
                _ListaTiposVerifactu = (From x In Contexto.Enumeraciones
                                        Where x.GruposEnumeraciones.Grupo = "TFVF"
                                        Order By x.Descripcion).ToList
            End If

            Return _ListaTiposVerifactu
        End Get
    End Property
    Private Shared _ListaTiposVerifactu As List(Of Enumeraciones)

    Public Property ValorEntero1 As Integer?
        Get
            ' Integer view of ValorNumerico1. CInt rounds half to even, so 2.5 reads as 2 and 3.5
            ' as 4, and a stored value outside the Int32 range throws OverflowException. The
            ' explicit CType(Nothing, Integer?) keeps the If expression typed as Integer?; without
            ' it, Nothing would become 0.
            Return If(ValorNumerico1 Is Nothing, CType(Nothing, Integer?), CInt(ValorNumerico1.Value))
        End Get
        Set(value As Integer?)
            ' Writing goes through ValorNumerico1's setter, so it raises change notifications and
            ' replaces the digit flags read by EsAgenda and EsNoticia; setting 5, for example,
            ' makes both read False.
            ValorNumerico1 = If(value Is Nothing, CType(Nothing, Double?), CDbl(value.Value))
        End Set
    End Property

    Public Shared ReadOnly Property CIFEmpresa As String
        Get
            ' An empty _CIFEmpresa means the value has not been loaded. In VB a Nothing string
            ' also compares equal to "", so if the CONF.EMP row's ValorAlfabetico1 is Nothing or
            ' empty, the query runs again on every access.
            If _CIFEmpresa = "" Then
                ' Unlike the list caches, this context is disposed by Using once the string is
                ' read, because nothing attached to it is kept.
                Using Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' First throws InvalidOperationException when no row has the code CONF.EMP, so
                ' this property needs that row. If several rows match, the query has no ordering,
                ' so whichever row the database returns first supplies the value.
                _CIFEmpresa = (From x In Contexto.Enumeraciones
                               Where x.Codigo = "CONF.EMP").First.ValorAlfabetico1
                End Using
            End If

            Return _CIFEmpresa
        End Get
    End Property
    Private Shared _CIFEmpresa As String = ""

    Public Shared ReadOnly Property idPaisEspaña As Integer
        Get
            ' Searches the cached ListaPaises in memory, as a LINQ to Objects query, for Codigo
            ' "PAIS.ES". First throws InvalidOperationException if that row is missing from the
            ' list. The id is then kept in the nullable field, so later accesses skip the search.
            If _idEspaña Is Nothing Then _idEspaña = (From x In ListaPaises
                                                      Where x.Codigo = "PAIS.ES").First.idEnumeracion

            Return _idEspaña.Value
        End Get
    End Property
    Private Shared _idEspaña As Integer?

    Public ReadOnly Property DescripcionMayusculas As String
        Get
            ' Recomputed on each read with culture-sensitive ToUpper. Descripcion is required by
            ' the model but is Nothing on a new instance until it is set, and ToUpper then throws
            ' NullReferenceException.
            Return Descripcion.ToUpper
        End Get
    End Property

    Public Shared ReadOnly Property LConfsi As List(Of Enumeraciones)
        Get
            ' Caches the rows whose Codigo starts with "VF.SI-", newest Fecha1 first, so element 0
            ' has the latest date. Unlike the other lists, it selects by code prefix rather than
            ' by group. It shares the same once-per-process loading and undisposed context.
            If _LConfsi Is Nothing Then
                Dim Contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                Dim Qry As System.Data.Entity.Core.Objects.ObjectSet(Of Enumeraciones) = Contexto.Enumeraciones

                _LConfsi = (From x In Qry Where x.Codigo.StartsWith("VF.SI-")
                            Order By x.Fecha1 Descending).ToList
            End If

            Return _LConfsi
        End Get
    End Property
    Private Shared _LConfsi As List(Of Enumeraciones)

    ''' <summary>
    ''' Factory for a new instance that sets the three members the model marks non-nullable: the
    ''' key, Descripcion and Oculto. Every other slot keeps Nothing or its default. The object is
    ''' not added to any context, so the caller must add or attach it before saving, and a Nothing
    ''' descripcion throws ConstraintException through the Descripcion setter.
    ''' </summary>
    Public Shared Function CreateEnumeraciones(idEnumeracion As Int32, descripcion As String, oculto As Boolean) As Enumeraciones
        Dim Envueltos As New Enumeraciones
        Envueltos.idEnumeracion = idEnumeracion
        Envueltos.Descripcion = descripcion
        Envueltos.Oculto = oculto
        Return Envueltos
    End Function

End Class
