' Defines an Entity Framework entity for the "Entidades" type of BRISATRAModel, built on
' EntityObject so that an ObjectContext can track, load and save it. Scalar properties keep their
' values in private fields and wrap each write in ReportPropertyChanging/ReportPropertyChanged,
' which is how the state manager learns of edits. Navigation properties keep no state of their
' own; each passes an association name and end role to the RelationshipManager inherited from
' EntityObject. The last region adds computed and transient properties that carry no EDM
' attributes, so they are neither mapped nor tracked. CreateEntidades is the factory that fills
' the key and the required role flags in one call.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' EdmEntityTypeAttribute binds the class to the conceptual type by namespace and name, so those
''' strings must match the model. DataContract with IsReference:=True makes the serializer write
''' shared objects once and refer back to them, which lets the two-way navigation graph serialize
''' without looping.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Entidades")>
<DataContract(IsReference:=True)>
Public Class Entidades
    Inherits EntityObject

#Region "Factoría"
    ''' <summary>
    ''' Crea un nuevo objeto Entidades.
    ''' </summary>
    ''' <param name="idEntidad">Valor inicial de la propiedad idEntidad.</param>
    ''' <param name="esPromotor">Valor inicial de la propiedad EsPromotor.</param>
    ''' <param name="esProyectista">Valor inicial de la propiedad EsProyectista.</param>
    ''' <param name="esColaborador">Valor inicial de la propiedad EsColaborador.</param>
    ''' <param name="esComunicante">Valor inicial de la propiedad EsComunicante.</param>
    Public Shared Function CreateEntidades(idEntidad As System.Int32, esPromotor As System.Boolean, esProyectista As System.Boolean, esColaborador As System.Boolean, esComunicante As System.Boolean) As Entidades
        ' Only the key and the four non-nullable Boolean flags are parameters, so every other
        ' field starts at Nothing. Assigning through the properties rather than the fields runs
        ' the same notification code that a tracked entity uses.
        Dim nuevaEntidad As New Entidades()
        ' The key setter skips equal values, so CreateEntidades(0, ...) leaves _idEntidad at its
        ' default 0 and raises no notification for the key.
        nuevaEntidad.idEntidad = idEntidad
        nuevaEntidad.EsPromotor = esPromotor
        nuevaEntidad.EsProyectista = esProyectista
        nuevaEntidad.EsColaborador = esColaborador
        nuevaEntidad.EsComunicante = esComunicante
        ' The new object is returned detached; it reaches the database only after the caller adds
        ' it to a context and saves.
        Return nuevaEntidad
    End Function
#End Region

#Region "Propiedades primitivas"
    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
            ' Writing the same key again is a no-op with no events. Unlike the other scalar
            ' setters, this one notifies only on a real change.
            If (_idEntidad <> value) Then
                ' Changing must come before the field is overwritten, so a tracker can still read
                ' the old value. Changed comes after the write, so the property is recorded as
                ' modified with the new value.
                ReportPropertyChanging("idEntidad")
                ' The Int32 overload of SetValidValue returns the value unchanged; the property
                ' name is passed only for error reporting.
                _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
                ReportPropertyChanged("idEntidad")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; EntityKeyProperty:=True on the property makes it the
    ''' identity used by the state manager.
    ''' </summary>
    Private _idEntidad As Integer

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF() As String
        Get
            ' Returns the stored value as is; no trimming or format check is applied to this
            ' identifier.
            Return _CIF
        End Get
        Set(value As String)
            ' This setter has no equality check, so assigning the current value still raises both
            ' notifications to any tracking context.
            ReportPropertyChanging("CIF")
            ' The True argument allows Nothing, in line with IsNullable:=True; with False,
            ' SetValidValue would reject a Nothing string.
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property
    ''' <summary>
    ''' Read together with RazonSocial by RazonSocialCIF when it builds its display string.
    ''' </summary>
    Private _CIF As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            ' The same value is read by RazonSocialCIF, so a change here also changes that
            ' computed string, though no notification is raised for it.
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio() As Nullable(Of Integer)
        Get
            ' Nullable integer column; Nothing stands for "no value" and is stored and returned
            ' unchanged.
            Return _idTipoDomicilio
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio")
            ' The Nullable(Of Integer) overload of SetValidValue passes the value through, Nothing
            ' included, without range checks.
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing after CreateEntidades, which does not set it.
    ''' </summary>
    Private _idTipoDomicilio As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio() As String
        Get
            ' Free-text column that allows nulls; the setter accepts an empty string and Nothing
            ' alike.
            Return _Domicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            ' Kept as a string, so leading zeros and any length survive; nothing here checks the
            ' format.
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia() As String
        Get
            ' Another nullable text column, kept separate from the numeric idPais.
            Return _Provincia
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion() As String
        Get
            ' Plain nullable text with the same setter pattern as the other string columns.
            Return _Poblacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion() As String
        Get
            ' A text column that stands apart from the Pais property, which reads its value from
            ' the Enumeraciones2 reference.
            Return _Nacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion")
            _Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property
    Private _Nacion As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Titulacion() As String
        Get
            ' Nullable text; no rule here ties it to any of the role flags.
            Return _Titulacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Titulacion")
            _Titulacion = StructuralObject.SetValidValue(value, True, "Titulacion")
            ReportPropertyChanged("Titulacion")
        End Set
    End Property
    Private _Titulacion As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1() As String
        Get
            ' Phone and fax values are stored as strings, so any characters are kept as typed.
            Return _Telefono1
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2() As String
        Get
            Return _Telefono2
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property
    Private _Telefono2 As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FAX() As String
        Get
            ' Same unchecked string pattern as Telefono1 and Telefono2.
            Return _FAX
        End Get
        Set(value As String)
            ReportPropertyChanging("FAX")
            _FAX = StructuralObject.SetValidValue(value, True, "FAX")
            ReportPropertyChanged("FAX")
        End Set
    End Property
    Private _FAX As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email() As String
        Get
            ' No address format check is made here; any string, or Nothing, is accepted.
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroColegiadoSdad() As String
        Get
            ' Nullable text with the same setter pattern.
            Return _NumeroColegiadoSdad
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroColegiadoSdad")
            _NumeroColegiadoSdad = StructuralObject.SetValidValue(value, True, "NumeroColegiadoSdad")
            ReportPropertyChanged("NumeroColegiadoSdad")
        End Set
    End Property
    Private _NumeroColegiadoSdad As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Representante() As String
        Get
            ' Nullable text with the same setter pattern.
            Return _Representante
        End Get
        Set(value As String)
            ReportPropertyChanging("Representante")
            _Representante = StructuralObject.SetValidValue(value, True, "Representante")
            ReportPropertyChanged("Representante")
        End Set
    End Property
    Private _Representante As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFRepresentante() As String
        Get
            ' Nullable text with the same setter pattern.
            Return _CIFRepresentante
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFRepresentante")
            _CIFRepresentante = StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property
    Private _CIFRepresentante As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RepresentanteComo() As String
        Get
            ' Nullable text with the same setter pattern.
            Return _RepresentanteComo
        End Get
        Set(value As String)
            ReportPropertyChanging("RepresentanteComo")
            _RepresentanteComo = StructuralObject.SetValidValue(value, True, "RepresentanteComo")
            ReportPropertyChanged("RepresentanteComo")
        End Set
    End Property
    Private _RepresentanteComo As String

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idColegioResidenciaSdad() As Nullable(Of Integer)
        Get
            ' Nullable integer kept apart from the Enumeraciones navigation property, whose
            ' association also has ColegioResidencia in its name.
            Return _idColegioResidenciaSdad
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idColegioResidenciaSdad")
            _idColegioResidenciaSdad = StructuralObject.SetValidValue(value, "idColegioResidenciaSdad")
            ReportPropertyChanged("idColegioResidenciaSdad")
        End Set
    End Property
    Private _idColegioResidenciaSdad As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsPromotor() As Boolean
        Get
            ' One of four required role flags. Each defaults to False and is set independently, so
            ' an entity may have several flags True or none.
            Return _EsPromotor
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsPromotor")
            ' The Boolean overload also returns its input unchanged. Because IsNullable:=False,
            ' the mapped column cannot hold a null.
            _EsPromotor = StructuralObject.SetValidValue(value, "EsPromotor")
            ReportPropertyChanged("EsPromotor")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False until CreateEntidades or a load assigns it.
    ''' </summary>
    Private _EsPromotor As Boolean

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsProyectista() As Boolean
        Get
            ' An independent role flag with the same rules as EsPromotor.
            Return _EsProyectista
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsProyectista")
            _EsProyectista = StructuralObject.SetValidValue(value, "EsProyectista")
            ReportPropertyChanged("EsProyectista")
        End Set
    End Property
    Private _EsProyectista As Boolean

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsColaborador() As Boolean
        Get
            ' An independent role flag with the same rules as EsPromotor.
            Return _EsColaborador
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsColaborador")
            _EsColaborador = StructuralObject.SetValidValue(value, "EsColaborador")
            ReportPropertyChanged("EsColaborador")
        End Set
    End Property
    Private _EsColaborador As Boolean

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsComunicante() As Boolean
        Get
            ' An independent role flag with the same rules as EsPromotor.
            Return _EsComunicante
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsComunicante")
            _EsComunicante = StructuralObject.SetValidValue(value, "EsComunicante")
            ReportPropertyChanged("EsComunicante")
        End Set
    End Property
    Private _EsComunicante As Boolean

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idColegiadoAlta() As Nullable(Of Integer)
        Get
            ' Nullable integer that CreateEntidades does not set, so a new entity starts with
            ' Nothing.
            Return _idColegiadoAlta
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idColegiadoAlta")
            _idColegiadoAlta = StructuralObject.SetValidValue(value, "idColegiadoAlta")
            ReportPropertyChanged("idColegiadoAlta")
        End Set
    End Property
    Private _idColegiadoAlta As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EsAsociado() As Nullable(Of Boolean)
        Get
            ' Unlike the four required role flags, this one is a Nullable(Of Boolean) with three
            ' states. In a Visual Basic If test, Nothing behaves as False, so a test that needs to
            ' tell "unset" from False must check HasValue.
            Return _EsAsociado
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("EsAsociado")
            _EsAsociado = StructuralObject.SetValidValue(value, "EsAsociado")
            ReportPropertyChanged("EsAsociado")
        End Set
    End Property
    Private _EsAsociado As Nullable(Of Boolean)

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPais() As Nullable(Of Integer)
        Get
            ' Nullable integer kept separately from the Enumeraciones2 reference that Pais reads.
            Return _idPais
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPais")
            _idPais = StructuralObject.SetValidValue(value, "idPais")
            ReportPropertyChanged("idPais")
        End Set
    End Property
    Private _idPais As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDocumentoExtranjero() As Nullable(Of Integer)
        Get
            ' Stored as a plain nullable integer; nothing in this class converts it to, or checks
            ' it against, TipoDocumentoIdentidadExtranjeroEnum, so any integer is accepted.
            Return _TipoDocumentoExtranjero
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("TipoDocumentoExtranjero")
            _TipoDocumentoExtranjero = StructuralObject.SetValidValue(value, "TipoDocumentoExtranjero")
            ReportPropertyChanged("TipoDocumentoExtranjero")
        End Set
    End Property
    Private _TipoDocumentoExtranjero As Nullable(Of Integer)

#End Region

#Region "Propiedades de navegación"
    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "ArqInter_Entidades", "ArqInter")>
    Public Property ArqInter() As EntityCollection(Of ArqInter)
        Get
            ' The collection is looked up by the qualified association name and the target role.
            ' Both strings must match the model exactly, or the RelationshipManager throws.
            ' XmlIgnore and SoapIgnore keep the collection out of XML and SOAP output, while
            ' DataMember keeps it in the data contract.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Entidades", "ArqInter")
        End Get
        Set(value As EntityCollection(Of ArqInter))
            ' A Nothing value is ignored, so the collection already held by the
            ' RelationshipManager stays in place.
            If value IsNot Nothing Then
                ' InitializeRelatedCollection takes in a collection built elsewhere, such as one
                ' created by a data-contract deserializer, rather than copying its items one by
                ' one.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ArqInter)("BRISATRAModel.ArqInter_Entidades", "ArqInter", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Asociados_Entidad", "Asociados")>
    Public Property Asociados() As EntityCollection(Of Asociados)
        Get
            ' Same pattern over the FK_Asociados_Entidad association; Add and Remove on the
            ' returned collection change the relationship.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Entidad", "Asociados")
        End Get
        Set(value As EntityCollection(Of Asociados))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Entidad", "Asociados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Colaboradores_Entidades", "Colaboradores")>
    Public Property Colaboradores() As EntityCollection(Of Colaboradores)
        Get
            ' Same collection pattern over FK_Colaboradores_Entidades.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colaboradores)("BRISATRAModel.FK_Colaboradores_Entidades", "Colaboradores")
        End Get
        Set(value As EntityCollection(Of Colaboradores))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colaboradores)("BRISATRAModel.FK_Colaboradores_Entidades", "Colaboradores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Entidades_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            ' A single-valued end: the getter reads EntityReference.Value, which is Nothing when
            ' no related entity is in memory.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Entidades_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            ' Assigning Value sets the relationship, and assigning Nothing clears it; either
            ' change is seen by the context that tracks this entity.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Entidades_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            ' Gives access to the EntityReference itself, for example to call Load or check
            ' IsLoaded. Browsable(False) hides it from property grids.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Entidades_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            If value IsNot Nothing Then
                ' Like the collection setters, this drops Nothing and otherwise hands the
                ' reference to the RelationshipManager.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Entidades_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Entidades_ColegioResidencia", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Three properties point at Enumeraciones, and only the association name tells them
            ' apart. This one uses FK_Entidades_ColegioResidencia, and the numeric suffixes on the
            ' other two say nothing about their meaning.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            ' Reference object for the ColegioResidencia association; the setter below follows the
            ' same rule of ignoring Nothing.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_ColegioResidencia", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Entidades_TipoDomicilio", "Enumeraciones")>
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Uses FK_Entidades_TipoDomicilio. Copying this block without changing the association
            ' string would make two properties edit the same relationship.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Entidades_XX_Pais", "Enumeraciones")>
    Public Property Enumeraciones2() As Enumeraciones
        Get
            ' Uses FK_Entidades_XX_Pais, and this is the reference that the computed Pais property
            ' reads.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_XX_Pais", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_XX_Pais", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Loading this reference is what lets Pais return a description instead of an empty
            ' string.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_XX_Pais", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Entidades_XX_Pais", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_minutas_Entidades", "minutas")>
    Public Property minutas() As EntityCollection(Of minutas)
        Get
            ' Collection over FK_minutas_Entidades, with the same getter and Nothing-ignoring
            ' setter as the other collections.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Entidades", "minutas")
        End Get
        Set(value As EntityCollection(Of minutas))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Entidades", "minutas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroEntrada_Entidades", "RegistroEntrada")>
    Public Property RegistroEntrada() As EntityCollection(Of RegistroEntrada)
        Get
            ' Collection over FK_RegistroEntrada_Entidades; the getter returns the live collection
            ' held by the RelationshipManager.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Entidades", "RegistroEntrada")
        End Get
        Set(value As EntityCollection(Of RegistroEntrada))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Entidades", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Entidades", "RegistroSalida")>
    Public Property RegistroSalida() As EntityCollection(Of RegistroSalida)
        Get
            ' Collection over FK_RegistroSalida_Entidades, following the same pattern.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Entidades", "RegistroSalida")
        End Get
        Set(value As EntityCollection(Of RegistroSalida))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Entidades", "RegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_servicioscoas_Entidades", "servicioscoas")>
    Public Property servicioscoas() As EntityCollection(Of servicioscoas)
        Get
            ' Collection over FK_servicioscoas_Entidades, following the same pattern.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Entidades", "servicioscoas")
        End Get
        Set(value As EntityCollection(Of servicioscoas))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Entidades", "servicioscoas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroEntrada_Entidades", "TiposRegistroEntrada")>
    Public Property TiposRegistroEntrada() As EntityCollection(Of TiposRegistroEntrada)
        Get
            ' Collection over FK_TiposRegistroEntrada_Entidades, following the same pattern.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroEntrada)("BRISATRAModel.FK_TiposRegistroEntrada_Entidades", "TiposRegistroEntrada")
        End Get
        Set(value As EntityCollection(Of TiposRegistroEntrada))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroEntrada)("BRISATRAModel.FK_TiposRegistroEntrada_Entidades", "TiposRegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Entidades", "TiposRegistroSalida")>
    Public Property TiposRegistroSalida() As EntityCollection(Of TiposRegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "TiposRegistroSalida")
        End Get
        Set(value As EntityCollection(Of TiposRegistroSalida))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "TiposRegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación de propiedad disponible.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "Propiedades_Entidades", "Propiedades")>
    Public Property Propiedades() As EntityCollection(Of Propiedades)
        Get
            ' Collection over the Propiedades_Entidades association, which has no FK_ prefix in
            ' its name; the string must still match the model exactly.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Propiedades)("BRISATRAModel.Propiedades_Entidades", "Propiedades")
        End Get
        Set(value As EntityCollection(Of Propiedades))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Propiedades)("BRISATRAModel.Propiedades_Entidades", "Propiedades", value)
            End If
        End Set
    End Property

#End Region

#Region "Miembros de solo lectura y no serializados"
    ''' <summary>
    ''' Computed each time it is read and carries neither EDM nor DataMember attributes, so it is
    ''' not mapped and not part of the data contract. No change notification is raised when
    ''' RazonSocial or CIF changes.
    ''' </summary>
    Public ReadOnly Property RazonSocialCIF As String
        Get
            ' The & operator treats Nothing as an empty string. For example, "Taller" with "B12"
            ' gives "Taller (B12)", "Taller" with CIF Nothing gives "Taller ()", and both Nothing
            ' gives " ()".
            Return RazonSocial & " (" & CIF & ")"
        End Get
    End Property

    ''' <summary>
    ''' A transient value held only in memory. Having no EDM attribute, it is neither loaded nor
    ''' saved.
    ''' </summary>
    Public Property RazonSocialTMP() As String
        Get
            Return _RazonSocialTMP
        End Get
        Set(value As String)
            _RazonSocialTMP = value
            ' OnPropertyChanged only raises PropertyChanged for listeners such as data bindings.
            ' It bypasses ReportPropertyChanging, so the entity is not marked modified.
            OnPropertyChanged("RazonSocialTMP")
        End Set
    End Property
    Private _RazonSocialTMP As String


    ''' <summary>
    ''' Transient like RazonSocialTMP; its value is lost when the object is rebuilt from the
    ''' database.
    ''' </summary>
    Public Property ApellidosTMP() As String
        Get
            Return _ApellidosTMP
        End Get
        Set(value As String)
            _ApellidosTMP = value
            OnPropertyChanged("ApellidosTMP")
        End Set
    End Property
    Private _ApellidosTMP As String

    ''' <summary>
    ''' Transient value that is only announced through PropertyChanged and never saved.
    ''' </summary>
    Public Property NombreTMP() As String
        Get
            Return _NombreTMP
        End Get
        Set(value As String)
            _NombreTMP = value
            OnPropertyChanged("NombreTMP")
        End Set
    End Property
    Private _NombreTMP As String

    ''' <summary>
    ''' Transient value kept apart from the mapped CIF; writing one does not change the other.
    ''' </summary>
    Public Property CIFTMP() As String
        Get
            Return _CIFTMP
        End Get
        Set(value As String)
            _CIFTMP = value
            OnPropertyChanged("CIFTMP")
        End Set
    End Property
    Private _CIFTMP As String

    ''' <summary>
    ''' Transient value that is not mapped to any column and only raises PropertyChanged when set.
    ''' </summary>
    Public Property DNITMP() As String
        Get
            Return _DNITMP
        End Get
        Set(value As String)
            _DNITMP = value
            OnPropertyChanged("DNITMP")
        End Set
    End Property
    Private _DNITMP As String


    ''' <summary>
    ''' Computed from the entity behind Enumeraciones2, the FK_Entidades_XX_Pais association, rather
    ''' than from the Nacion or idPais fields.
    ''' </summary>
    Public ReadOnly Property Pais As String
        Get
            ' Enumeraciones2 is Nothing whenever that reference holds no entity in memory, for
            ' example when it was never loaded; in that case the result is an empty string.
            If Me.Enumeraciones2 Is Nothing Then
                Return ""
            End If
            ' ToUpper follows the current culture, so for example "españa" becomes "ESPAÑA". This
            ' line expects Descripcion to be set whenever the reference is present.
            Return Me.Enumeraciones2.Descripcion.ToUpper
        End Get
    End Property

    ''' <summary>
    ''' A nested public enum with two named values. Its values are not contiguous, and any other
    ''' integer can still be cast to it as an unnamed value.
    ''' </summary>
    Public Enum TipoDocumentoIdentidadExtranjeroEnum
        PASAPORTE = 1
        OTROS = 99
    End Enum
#End Region
End Class
