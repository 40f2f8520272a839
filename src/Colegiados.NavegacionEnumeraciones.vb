' Maps a Colegiados row to an Entity Framework EntityObject and exposes three scalar columns plus
' navigation to related entities of the BRISATRAModel. Each scalar setter follows the same order:
' it announces the change to the tracker, stores the value in its backing field, then confirms the
' change, so the ObjectContext can keep the original value and mark the column modified. The
' navigation properties keep no state of their own; every one goes through this entity's
' RelationshipManager, keyed by an association name and role name. Five of them are collections of
' dependent rows. Fifteen pairs give a single Enumeraciones lookup either as the entity itself or
' as its EntityReference. All fifteen pairs share one target type and one role name and differ
' only in the association string, so that string alone decides which lookup a property reads or
' writes.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Metadata.Edm

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Partial Public Class Colegiados
    Inherits EntityObject
    #Region "Propiedades Simples"
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ResidenteExtranjero() As Boolean
        Get
            ' Returns the backing field directly, with no load or tracking call, so the result is
            ' whatever was last materialized from the store or assigned through the setter below.
            Return _ResidenteExtranjero
        End Get
        Set(ByVal value As Boolean)
            ' ReportPropertyChanging must run before the field is overwritten, because the change
            ' tracker captures the original value at this point. The string is looked up in the
            ' entity's metadata, so it must be the property's exact name or the call fails at run
            ' time.
            ReportPropertyChanging("ResidenteExtranjero")
            ' For a non-nullable value type, SetValidValue hands the value back unchanged, so True
            ' and False are both stored exactly as given.
            _ResidenteExtranjero = StructuralObject.SetValidValue(value, "ResidenteExtranjero")
            ' Completes the pair opened above. The tracker marks ResidenteExtranjero as modified
            ' when the entity is attached, and PropertyChanged is raised for bindings. Calling
            ' this without the matching Changing call first, or with a different name, makes the
            ' tracker throw.
            ReportPropertyChanged("ResidenteExtranjero")
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroIntentosFallidos() As Integer
        Get
            ' Plain read of the backing field; nothing here counts, increments or resets the
            ' value, so any change has to come through the setter.
            Return _NumeroIntentosFallidos
        End Get
        Set(ByVal value As Integer)
            ' Same notify, assign, notify order as ResidenteExtranjero. Example: an attached
            ' entity read with 2 and then set to 3 keeps 2 as its original value, and SaveChanges
            ' writes 3 for this column.
            ReportPropertyChanging("NumeroIntentosFallidos")
            ' No range check happens here, because SetValidValue passes any Integer through.
            ' Negative numbers or Integer.MaxValue are stored as given, so any limit has to be
            ' enforced by callers or by the database.
            _NumeroIntentosFallidos = StructuralObject.SetValidValue(value, "NumeroIntentosFallidos")
            ' Marks NumeroIntentosFallidos modified and raises PropertyChanged. Because the
            ' tracker records the property by name, a renamed property must also be renamed in
            ' both notification strings.
            ReportPropertyChanged("NumeroIntentosFallidos")
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            ' Can return Nothing, since the setter lets Nothing through. Callers should check for
            ' it before calling string members on the result.
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ' Taken before assignment so the tracker holds the previous text as the original value
            ' for this property.
            ReportPropertyChanging("RazonSocial")
            ' The True argument tells SetValidValue that Nothing is acceptable, so clearing the
            ' value stores Nothing without a ConstraintException. Non-null strings pass unchanged,
            ' with no trimming and no length check here.
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ' Raises PropertyChanged for RazonSocial and flags the column for the next
            ' SaveChanges. An empty string and Nothing are stored as different values.
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    #End Region
    #Region "Propiedades de Navegación"
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_Colegiados", "ArqInter")> _
    Public Property ArqInter() As EntityCollection(Of ArqInter)
        Get
            ' This returns the collection tracked by this entity's RelationshipManager, so Add and
            ' Remove on it change the relationship, and SaveChanges persists that. The association
            ' name and role name must match the BRISATRAModel definition exactly, because a typo is
            ' only caught at run time. An empty result can mean the rows were never loaded rather
            ' than that none exist, so call Load() on the collection when the context does not
            ' load it lazily.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Colegiados", "ArqInter")
        End Get
        Set(ByVal value As EntityCollection(Of ArqInter))
            ' Nothing is ignored, so the collection the relationship manager already holds stays
            ' in place and the getter keeps returning an instance. Assigning Nothing therefore
            ' removes no related ArqInter rows.
            If Not (value Is Nothing) Then
                ' InitializeRelatedCollection binds a collection built outside the manager to this
                ' entity, such as one a DataContract deserializer creates for this DataMember. The
                ' association and role strings must equal the getter's strings, or getter and
                ' setter would address different relationships.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Colegiados", "ArqInter", value)
            End If
        End Set
    End Property      
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Colegiados", "Asociados")> _
    Public Property Asociados() As EntityCollection(Of Asociados)
        Get
            ' Asociados is the many end of FK_Asociados_Colegiados as seen from this entity.
            ' Adding an item here makes EF fix up that item's own reference to point at this
            ' Colegiados, and removing it clears that link.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Colegiados", "Asociados")
        End Get
        Set(ByVal value As EntityCollection(Of Asociados))
            ' Same guard as ArqInter. A Nothing value, for instance from a serializer that found
            ' no data for this member, leaves the existing tracked collection untouched.
            If Not (value Is Nothing) Then
                ' The collection handed in becomes the one the getter returns afterwards, so it
                ' must be a fresh collection not already owned by another entity or relationship.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Colegiados", "Asociados", value)
            End If
        End Set
    End Property      
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Colegiados", "avisos")> _
    Public Property avisos() As EntityCollection(Of avisos)
        Get
            ' Removing an avisos item from this collection only ends the relationship. Whether the
            ' avisos row is deleted or left without a Colegiados at SaveChanges depends on the
            ' model's association rules, not on this property.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Colegiados", "avisos")
        End Get
        Set(ByVal value As EntityCollection(Of avisos))
            ' Guard against Nothing, so the avisos collection is never replaced by an empty
            ' reference.
            If Not (value Is Nothing) Then
                ' Uses the same association string as the getter, FK_avisos_Colegiados. Keeping
                ' the two in step is what makes a deserialized collection visible through the
                ' getter.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisos)("BRISATRAModel.FK_avisos_Colegiados", "avisos", value)
            End If
        End Set
    End Property      
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Colegiados", "avisoscolegiados")> _
    Public Property avisoscolegiados() As EntityCollection(Of avisoscolegiados)
        Get
            ' avisoscolegiados uses its own association, FK_avisoscolegiados_Colegiados, separate
            ' from FK_avisos_Colegiados, so the two collections are tracked and loaded
            ' independently of each other.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "avisoscolegiados")
        End Get
        Set(ByVal value As EntityCollection(Of avisoscolegiados))
            ' Nothing is skipped here, as in the other collection setters.
            If Not (value Is Nothing) Then
                ' Binds the supplied collection under the avisoscolegiados role. The role name is
                ' the collection's end of the association, not this entity's end.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisoscolegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "avisoscolegiados", value)
            End If
        End Set
    End Property      
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Colegiados", "citasprevias")> _
    Public Property citasprevias() As EntityCollection(Of citasprevias)
        Get
            ' Included by DataContract serialization through DataMember, but skipped by
            ' XmlSerializer and SOAP formatting because of the Ignore attributes. A Colegiados
            ' written as XML therefore carries none of its citasprevias.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Colegiados", "citasprevias")
        End Get
        Set(ByVal value As EntityCollection(Of citasprevias))
            ' A Nothing from a serializer that omitted citasprevias is ignored, so the tracked
            ' collection survives.
            If Not (value Is Nothing) Then
                ' Registers the collection with the relationship manager under
                ' FK_citasprevias_Colegiados. After this, Add and Remove on it are recorded as
                ' relationship changes.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Colegiados", "citasprevias", value)
            End If
        End Set
    End Property      
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E00_ColegioResidencia", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Value is Nothing both when no Enumeraciones is linked and when the linked row has
            ' not been loaded yet. Check EnumeracionesReference.IsLoaded, or call its Load, to
            ' tell the two cases apart.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Unlike the collection setters, this one has no Nothing guard. Assigning Nothing
            ' clears the link, so the relationship to the ColegioResidencia lookup is removed at
            ' the next SaveChanges. Assigning an entity attached to a different context throws.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            ' Returns the EntityReference itself rather than its target, which gives access to
            ' Load, IsLoaded and EntityKey. Setting EntityKey links a lookup row by key without
            ' fetching it. Browsable false keeps this member out of designer property grids.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored so the reference the manager created stays in use by both this
            ' property and Enumeraciones.
            If Not (value Is Nothing) Then
                ' InitializeRelatedReference binds a reference built outside the manager, as
                ' deserialization does, under the same association string the Enumeraciones getter
                ' uses. That shared string is what makes the two properties agree.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E00_ColegioResidencia", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E01_TipoColegiado", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Targets the same Enumeraciones type and role name as Enumeraciones. Only
            ' FK_Colegiados_E01_TipoColegiado sets it apart, so a getter copied from another
            ' property without changing that string silently reads a different lookup.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Example: if this currently holds lookup A and is set to B, the tracker records the
            ' link to A as removed and the link to B as added. Setting Nothing records only the
            ' removal.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Must carry the same association string as Enumeraciones1. If the two drifted apart,
            ' IsLoaded and Load here would describe a different relationship from the one
            ' Enumeraciones1 returns.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing leaves the current reference in place.
            If Not (value Is Nothing) Then
                ' Binds the supplied reference for the TipoColegiado association.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E01_TipoColegiado", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E02_TipoDomicilio", "Enumeraciones")> _
    Public Property Enumeraciones2() As Enumeraciones
        Get
            ' Nothing until the TipoDomicilio lookup is loaded or assigned, even when the stored
            ' row has a value for it.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Setting Nothing clears the TipoDomicilio link, and setting an entity from another
            ' context throws.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Use this reference's Load to fetch the TipoDomicilio lookup when lazy loading is
            ' off.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Guard against Nothing, as in the other Reference setters.
            If Not (value Is Nothing) Then
                ' Binds under FK_Colegiados_E02_TipoDomicilio, the same string as Enumeraciones2.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E02_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E03_TipoDomicilio1", "Enumeraciones")> _
    Public Property Enumeraciones3() As Enumeraciones
        Get
            ' Reads the lookup linked through FK_Colegiados_E03_TipoDomicilio1. Because the role
            ' name is the same as in every other Enumeraciones property, the association name is
            ' the only selector.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning the same Enumeraciones instance that Enumeraciones2 holds is allowed. Each
            ' association keeps its own link, so one lookup row can fill several of these
            ' properties.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones3Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones3. Both use FK_Colegiados_E03_TipoDomicilio1.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored here.
            If Not (value Is Nothing) Then
                ' Binds a reference built outside the manager for the TipoDomicilio1 association.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E03_TipoDomicilio1", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E04_TipoDomicilio2", "Enumeraciones")> _
    Public Property Enumeraciones4() As Enumeraciones
        Get
            ' Nothing when unlinked or not yet loaded, like the other single-lookup getters.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Changes only the TipoDomicilio2 link and leaves every other Enumeraciones property
            ' as it was.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones4Reference() As EntityReference(Of Enumeraciones)
        Get
            ' IsLoaded on this reference tells whether a Nothing from Enumeraciones4 means "no
            ' lookup" or "not fetched".
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' A Nothing value keeps the existing reference.
            If Not (value Is Nothing) Then
                ' Uses FK_Colegiados_E04_TipoDomicilio2, matching Enumeraciones4.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E04_TipoDomicilio2", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E05_TipoDomicilio3", "Enumeraciones")> _
    Public Property Enumeraciones5() As Enumeraciones
        Get
            ' Reads through FK_Colegiados_E05_TipoDomicilio3. The property number and the E-number
            ' in the association string do not line up, so match properties by the association
            ' string.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' No Nothing guard, so Nothing unlinks the TipoDomicilio3 lookup.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones5Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones5 under the same association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is skipped so the manager's reference survives.
            If Not (value Is Nothing) Then
                ' Binds the reference for FK_Colegiados_E05_TipoDomicilio3.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E05_TipoDomicilio3", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E06_TipoDomicilio4", "Enumeraciones")> _
    Public Property Enumeraciones6() As Enumeraciones
        Get
            ' Reads the TipoDomicilio4 lookup.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Records the change of lookup in the tracker, which is saved by the next SaveChanges.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones6Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Use Load or EntityKey here to read or set the TipoDomicilio4 link without touching
            ' Enumeraciones6.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored.
            If Not (value Is Nothing) Then
                ' Binds under FK_Colegiados_E06_TipoDomicilio4, the same string as Enumeraciones6.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E06_TipoDomicilio4", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E07_CausaBaja", "Enumeraciones")> _
    Public Property Enumeraciones7() As Enumeraciones
        Get
            ' Returns the lookup linked through FK_Colegiados_E07_CausaBaja, or Nothing if none is
            ' linked or loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning Nothing removes the CausaBaja link at SaveChanges.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones7Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones7. IsLoaded tells an unloaded link from an absent one.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing keeps the current reference.
            If Not (value Is Nothing) Then
                ' Binds the reference under FK_Colegiados_E07_CausaBaja.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E07_CausaBaja", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E08_Tema", "Enumeraciones")> _
    Public Property Enumeraciones8() As Enumeraciones
        Get
            ' Reads the Tema lookup through its own association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E08_Tema", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Setting this affects only FK_Colegiados_E08_Tema.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E08_Tema", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones8Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Reference for Enumeraciones8. It must keep the identical association string.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E08_Tema", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored.
            If Not (value Is Nothing) Then
                ' Binds the reference for the Tema association.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E08_Tema", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E09_NacionalidadActual", "Enumeraciones")> _
    Public Property Enumeraciones9() As Enumeraciones
        Get
            ' Reads the NacionalidadActual lookup. Enumeraciones10 and Enumeraciones11 read
            ' separate associations, even though all three return Enumeraciones.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Nothing unlinks NacionalidadActual, and an entity from another context throws.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones9Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones9 under FK_Colegiados_E09_NacionalidadActual.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' A Nothing value keeps the reference the manager already holds.
            If Not (value Is Nothing) Then
                ' Binds the supplied reference for NacionalidadActual.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E09_NacionalidadActual", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E10_NacionalidadNacimiento", "Enumeraciones")> _
    Public Property Enumeraciones10() As Enumeraciones
        Get
            ' Reads the NacionalidadNacimiento lookup, or Nothing when unlinked or not loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Changes only the NacionalidadNacimiento link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones10Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Load here to fetch NacionalidadNacimiento when it is not loaded automatically.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is skipped.
            If Not (value Is Nothing) Then
                ' Binds under FK_Colegiados_E10_NacionalidadNacimiento, the same string as
                ' Enumeraciones10.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E10_NacionalidadNacimiento", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E11_PaisNacimiento", "Enumeraciones")> _
    Public Property Enumeraciones11() As Enumeraciones
        Get
            ' Reads the PaisNacimiento lookup through FK_Colegiados_E11_PaisNacimiento.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning Nothing clears PaisNacimiento, and the change is saved by the next
            ' SaveChanges.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones11Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones11, sharing its association string.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing keeps the existing reference.
            If Not (value Is Nothing) Then
                ' Binds the reference for PaisNacimiento.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E11_PaisNacimiento", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E12_TipoDireccion1", "Enumeraciones")> _
    Public Property Enumeraciones12() As Enumeraciones
        Get
            ' Reads the TipoDireccion1 lookup. It is separate from the TipoDomicilio associations
            ' above, despite the similar purpose suggested by the names.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Updates only the FK_Colegiados_E12_TipoDireccion1 link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones12Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones12.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored.
            If Not (value Is Nothing) Then
                ' Binds under FK_Colegiados_E12_TipoDireccion1.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E12_TipoDireccion1", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E13_TipoDireccion2", "Enumeraciones")> _
    Public Property Enumeraciones13() As Enumeraciones
        Get
            ' Reads the TipoDireccion2 lookup, or Nothing.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Nothing unlinks TipoDireccion2, and an entity from another context throws.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones13Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones13 under the same association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' A Nothing value leaves the reference in place.
            If Not (value Is Nothing) Then
                ' Binds the reference for TipoDireccion2.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E13_TipoDireccion2", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E14_TipoDireccion3", "Enumeraciones")> _
    Public Property Enumeraciones14() As Enumeraciones
        Get
            ' Reads the last of the lookups, TipoDireccion3, through
            ' FK_Colegiados_E14_TipoDireccion3.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning here records the relationship change for TipoDireccion3 only.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    ''' <value>Propiedad no documentada en el modelo</value>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property Enumeraciones14Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Pairs with Enumeraciones14. The association string must stay identical to the one
            ' Enumeraciones14 uses.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(of Enumeraciones)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored, as in every Reference setter.
            If Not (value Is Nothing) Then
                ' Binds the supplied reference under FK_Colegiados_E14_TipoDireccion3, so
                ' Enumeraciones14 reads through it afterwards.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E14_TipoDireccion3", "Enumeraciones", value)
            End If
        End Set
    End Property


    #End Region
End Class
