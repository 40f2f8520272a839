' Two Entity Framework entity classes are mapped to the BRISATRAModel conceptual model, and each
' is backed by an ObjectContext change tracker. Every scalar setter writes its backing field
' between ReportPropertyChanging and ReportPropertyChanged, so an attached context records the old
' and new values and marks the entity modified. Navigation properties hold no fields of their own;
' they read and write related entities through the RelationshipManager, keyed by a relationship
' name and a target role. A shared factory builds a detached instance and passes each required
' value through those same setters. The attributes let DataContractSerializer carry the whole
' graph, while the XML and SOAP serializers skip the related entities.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
''' <summary>
''' Entity with a single integer key, idDesgloseFichero, and two navigation ends,
''' EstructuraDocumentoBase and FicherosColegiados. IsReference:=True makes DataContractSerializer
''' write each object once and refer back to it afterwards, so graphs that loop through the
''' relationships serialize without recursing forever.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="desgloseficherocolegiado")>
<DataContract(IsReference:=True)>
Public Class desgloseficherocolegiado
    Inherits EntityObject

#Region " Factory Method "

    ''' <summary>
    ''' Create a new desgloseficherocolegiado object.
    ''' </summary>
    ''' <param name="idDesgloseFichero">Initial value of the idDesgloseFichero property.</param>
    ''' <param name="apartado">Initial value of the Apartado property.</param>
    ''' <param name="requiereFirmaPropiedad">Initial value of the RequiereFirmaPropiedad property.</param>
    ''' <param name="obligatorio">Initial value of the Obligatorio property.</param>
    ''' <param name="idFicheroColegiado">Initial value of the idFicheroColegiado property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    Public Shared Function Createdesgloseficherocolegiado(ByVal idDesgloseFichero As Integer, ByVal apartado As [String], ByVal requiereFirmaPropiedad As Boolean, ByVal obligatorio As Boolean, ByVal idFicheroColegiado As Integer, ByVal descripcion As [String]) As desgloseficherocolegiado
        ' Each assignment below goes through the property setter, so null checks happen here in
        ' order. For example, with descripcion = Nothing the first five assignments succeed and
        ' the Descripcion setter then throws ConstraintException, and no instance is returned.
        ' idEstructura is not a parameter, so it stays Nothing.
        Dim desgloseficherocolegiado As New desgloseficherocolegiado()
        desgloseficherocolegiado.idDesgloseFichero = idDesgloseFichero
        desgloseficherocolegiado.Apartado = apartado
        desgloseficherocolegiado.RequiereFirmaPropiedad = requiereFirmaPropiedad
        desgloseficherocolegiado.Obligatorio = obligatorio
        desgloseficherocolegiado.idFicheroColegiado = idFicheroColegiado
        desgloseficherocolegiado.Descripcion = descripcion
        Return desgloseficherocolegiado
    End Function

#End Region

#Region " Primitive Properties "

    ''' <summary>
    ''' EntityKeyProperty:=True marks this as the key that the context uses to identify the row once
    ''' the entity is attached.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDesgloseFichero() As Integer
        Get
            Return _idDesgloseFichero
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter compares before reporting. Assigning the value it already holds
            ' sends nothing to the change tracker. On a new object, passing 0 leaves the field at
            ' its default of 0 with no notification.
            If (_idDesgloseFichero <> value) Then
                ReportPropertyChanging("idDesgloseFichero")
                _idDesgloseFichero = StructuralObject.SetValidValue(value, "idDesgloseFichero")
                ReportPropertyChanged("idDesgloseFichero")
            End If
        End Set
    End Property
    Private _idDesgloseFichero As Integer

    ''' <summary>
    ''' IsNullable:=True and the Nullable(Of Integer) type let Nothing through SetValidValue. A
    ''' missing value is stored as Nothing, not as 0.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idEstructura() As Nullable(Of Integer)
        Get
            Return _idEstructura
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key, this setter reports a change even when the same value is assigned
            ' again. The same holds for every non-key scalar setter in both classes.
            ReportPropertyChanging("idEstructura")
            _idEstructura = StructuralObject.SetValidValue(value, "idEstructura")
            ReportPropertyChanged("idEstructura")
        End Set
    End Property
    Private _idEstructura As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Apartado() As [String]
        Get
            Return _Apartado
        End Get
        Set(ByVal value As [String])
            ReportPropertyChanging("Apartado")
            ' The False argument is isNullable. SetValidValue throws ConstraintException when the
            ' value is Nothing and otherwise returns it unchanged. An empty string still passes,
            ' because only Nothing is rejected.
            _Apartado = StructuralObject.SetValidValue(value, False, "Apartado")
            ReportPropertyChanged("Apartado")
        End Set
    End Property
    Private _Apartado As [String]

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RequiereFirmaPropiedad() As Boolean
        Get
            Return _RequiereFirmaPropiedad
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("RequiereFirmaPropiedad")
            _RequiereFirmaPropiedad = StructuralObject.SetValidValue(value, "RequiereFirmaPropiedad")
            ReportPropertyChanged("RequiereFirmaPropiedad")
        End Set
    End Property
    Private _RequiereFirmaPropiedad As Boolean

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Obligatorio() As Boolean
        Get
            Return _Obligatorio
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Obligatorio")
            ' For Boolean and Integer values, SetValidValue returns the value as given. The only
            ' effect of the setter is the change notification around the write.
            _Obligatorio = StructuralObject.SetValidValue(value, "Obligatorio")
            ReportPropertyChanged("Obligatorio")
        End Set
    End Property
    Private _Obligatorio As Boolean

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFicheroColegiado() As Integer
        Get
            Return _idFicheroColegiado
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idFicheroColegiado")
            _idFicheroColegiado = StructuralObject.SetValidValue(value, "idFicheroColegiado")
            ReportPropertyChanged("idFicheroColegiado")
        End Set
    End Property
    Private _idFicheroColegiado As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As [String]
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As [String])
            ReportPropertyChanging("Descripcion")
            ' Descripcion has the same null rule as Apartado: Nothing throws here, and the field
            ' keeps its previous value.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As [String]

#End Region

#Region " Navigation Properties "

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP output, but DataMember
    ''' still includes it for DataContractSerializer. The getter returns Value from the
    ''' EntityReference, so it is Nothing until the related entity is loaded or attached.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desgloseficherocolegiado_EstructuraDocumentoBase", "EstructuraDocumentoBase")>
    Public Property EstructuraDocumentoBase() As EstructuraDocumentoBase
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "EstructuraDocumentoBase").Value
        End Get
        Set(ByVal value As EstructuraDocumentoBase)
            ' Assigning through Value moves this end of the relationship. Assigning Nothing
            ' detaches the current related entity from this side.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "EstructuraDocumentoBase").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property EstructuraDocumentoBaseReference() As EntityReference(Of EstructuraDocumentoBase)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "EstructuraDocumentoBase")
        End Get
        Set(ByVal value As EntityReference(Of EstructuraDocumentoBase))
            ' A Nothing assignment is ignored, so the existing reference object stays in place. A
            ' non-null reference is handed to InitializeRelatedReference, which wires a reference
            ' built elsewhere, such as one produced by deserialization, into this entity's
            ' RelationshipManager.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "EstructuraDocumentoBase", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desgloseficherocolegiado_FicherosColegiados", "FicherosColegiados")>
    Public Property FicherosColegiados() As FicherosColegiados
        Get
            ' Reads the same relationship as FicherosColegiadosReference, by the same name and
            ' role. Both properties always see the same related entity.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "FicherosColegiados").Value
        End Get
        Set(ByVal value As FicherosColegiados)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "FicherosColegiados").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property FicherosColegiadosReference() As EntityReference(Of FicherosColegiados)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "FicherosColegiados")
        End Get
        Set(ByVal value As EntityReference(Of FicherosColegiados))
            If value IsNot Nothing Then
                ' Same rule as the EstructuraDocumentoBase reference: Nothing is skipped, and any
                ' other reference becomes this entity's reference for the FicherosColegiados role.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "FicherosColegiados", value)
            End If
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Entity keyed by idDesglose. It points to one tiposdocumentosSOLDEREL through a reference and is
''' pointed to by many desglosecontenidodocumento rows through a collection. The serialization
''' behaviour matches the class above.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="desglosetiposdocumentoscoas")>
<DataContract(IsReference:=True)>
Public Class desglosetiposdocumentoscoas
    Inherits EntityObject

#Region " Factory Method "

    ''' <summary>
    ''' Create a new desglosetiposdocumentoscoas object.
    ''' </summary>
    ''' <param name="idDesglose">Initial value of the idDesglose property.</param>
    ''' <param name="idTipoDocumentoSOLDEREL">Initial value of the idTipoDocumentoSOLDEREL property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="numeroEjemplares">Initial value of the NumeroEjemplares property.</param>
    Public Shared Function Createdesglosetiposdocumentoscoas(ByVal idDesglose As Integer, ByVal idTipoDocumentoSOLDEREL As Integer, ByVal descripcion As [String], ByVal numeroEjemplares As Integer) As desglosetiposdocumentoscoas
        ' All four scalar properties are required, so the factory sets every one of them. Only
        ' Descripcion can fail here, with ConstraintException on Nothing.
        Dim desglosetiposdocumentoscoas As New desglosetiposdocumentoscoas()
        desglosetiposdocumentoscoas.idDesglose = idDesglose
        desglosetiposdocumentoscoas.idTipoDocumentoSOLDEREL = idTipoDocumentoSOLDEREL
        desglosetiposdocumentoscoas.Descripcion = descripcion
        desglosetiposdocumentoscoas.NumeroEjemplares = numeroEjemplares
        Return desglosetiposdocumentoscoas
    End Function

#End Region

#Region " Primitive Properties "

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDesglose() As Integer
        Get
            Return _idDesglose
        End Get
        Set(ByVal value As Integer)
            ' The inequality check means that reassigning the current key does nothing. A
            ' different value on an attached entity is reported to the change tracker like any
            ' other key edit.
            If (_idDesglose <> value) Then
                ReportPropertyChanging("idDesglose")
                _idDesglose = StructuralObject.SetValidValue(value, "idDesglose")
                ReportPropertyChanged("idDesglose")
            End If
        End Set
    End Property
    Private _idDesglose As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoDocumentoSOLDEREL() As Integer
        Get
            Return _idTipoDocumentoSOLDEREL
        End Get
        Set(ByVal value As Integer)
            ' idTipoDocumentoSOLDEREL always reports a change, even when the value is unchanged.
            ReportPropertyChanging("idTipoDocumentoSOLDEREL")
            _idTipoDocumentoSOLDEREL = StructuralObject.SetValidValue(value, "idTipoDocumentoSOLDEREL")
            ReportPropertyChanged("idTipoDocumentoSOLDEREL")
        End Set
    End Property
    Private _idTipoDocumentoSOLDEREL As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As [String]
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As [String])
            ReportPropertyChanging("Descripcion")
            ' The False argument makes SetValidValue reject Nothing with ConstraintException. Any
            ' non-null string, including an empty one, is stored.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As [String]

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroEjemplares() As Integer
        Get
            Return _NumeroEjemplares
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroEjemplares")
            ' No range check is made, so 0 or a negative count is stored as given.
            _NumeroEjemplares = StructuralObject.SetValidValue(value, "NumeroEjemplares")
            ReportPropertyChanged("NumeroEjemplares")
        End Set
    End Property
    Private _NumeroEjemplares As Integer

#End Region

#Region " Navigation Properties "

    ''' <summary>
    ''' The getter returns the EntityCollection that the RelationshipManager holds for this role,
    ''' not a copy. Adding or removing items there changes the relationship directly.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosecontenidodocumento")>
    Public Property desglosecontenidodocumento() As EntityCollection(Of desglosecontenidodocumento)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desglosecontenidodocumento)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosecontenidodocumento")
        End Get
        Set(ByVal value As EntityCollection(Of desglosecontenidodocumento))
            ' Assigning Nothing leaves the current collection in place. A non-null collection is
            ' passed to InitializeRelatedCollection so that it becomes the collection for this
            ' role.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desglosecontenidodocumento)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosecontenidodocumento", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")>
    Public Property tiposdocumentosSOLDEREL() As tiposdocumentosSOLDEREL
        Get
            ' Returns Nothing when the document type is not loaded. It does not confirm that
            ' idTipoDocumentoSOLDEREL points nowhere.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value
        End Get
        Set(ByVal value As tiposdocumentosSOLDEREL)
            ' Setting Value to a document type makes it the related end. A tracked context can
            ' then keep idTipoDocumentoSOLDEREL aligned with it when changes are detected or
            ' saved.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the raw EntityReference from property grids. It stays a DataMember,
    ''' so DataContractSerializer carries the reference alongside the entity.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property tiposdocumentosSOLDERELReference() As EntityReference(Of tiposdocumentosSOLDEREL)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")
        End Get
        Set(ByVal value As EntityReference(Of tiposdocumentosSOLDEREL))
            If value IsNot Nothing Then
                ' The same relationship name and role are used here as in the getter. Initializing
                ' with another reference object therefore replaces what both
                ' tiposdocumentosSOLDEREL and this property return.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property

#End Region

End Class
