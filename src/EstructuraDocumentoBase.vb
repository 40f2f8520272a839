' Maps one row of the BRISATRAModel entity EstructuraDocumentoBase onto an Entity Framework
' object. Each scalar setter reports the change to the object context before and after storing the
' value, so the change tracker can keep the original value and mark the property modified.
' Navigation properties hold no fields; they read and write through the RelationshipManager. They
' cover a collection of desgloseficherocolegiado rows, both ends of a self-relationship (a
' collection and a single related entity), and one TiposDocumentos reference.
' CreateEstructuraDocumentoBase fills only the non-nullable scalars, leaving idPadre and the three
' strings as Nothing.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="EstructuraDocumentoBase")>
<DataContract(IsReference:=True)>
Partial Public Class EstructuraDocumentoBase
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields are written only through the property setters below, so every change made
    ''' from outside passes through change reporting.
    ''' </summary>
    Private _idEstructura As Integer
    Private _idTipoDocumento As Integer
    ''' <summary>
    ''' Nullable so that a missing value stays Nothing rather than 0; the factory method never sets
    ''' it.
    ''' </summary>
    Private _idPadre As Integer?
    ''' <summary>
    ''' These string fields start as Nothing, because the factory method does not set them and their
    ''' setters accept Nothing.
    ''' </summary>
    Private _Apartado As String
    Private _Descripcion As String
    Private _Directorio As Boolean
    Private _Obligatorio As Boolean
    Private _Texto_Ayuda As String
    Private _RequiereFirmaPropiedades As Boolean
    Private _DesgloseConFirmaCOAS As Boolean
    Private _DesgloseConFirmaCOAS_VU As Boolean

    ''' <summary>
    ''' Builds a new, detached entity with every non-nullable scalar set. For example,
    ''' CreateEstructuraDocumentoBase(5, 2, True, False, False, False, False) gives idEstructura 5,
    ''' idTipoDocumento 2 and Directorio True, while Apartado, Descripcion, Texto_Ayuda and idPadre
    ''' stay Nothing. Values go through the property setters, so the same validation and change
    ''' reporting run.
    ''' </summary>
    Public Shared Function CreateEstructuraDocumentoBase(idEstructura As Integer, idTipoDocumento As Integer, directorio As Boolean, obligatorio As Boolean, requiereFirmaPropiedades As Boolean, desgloseConFirmaCOAS As Boolean, desgloseConFirmaCOAS_VU As Boolean) As EstructuraDocumentoBase
        Dim entidad As EstructuraDocumentoBase = New EstructuraDocumentoBase()
        entidad.idEstructura = idEstructura
        entidad.idTipoDocumento = idTipoDocumento
        entidad.Directorio = directorio
        entidad.Obligatorio = obligatorio
        entidad.RequiereFirmaPropiedades = requiereFirmaPropiedades
        entidad.DesgloseConFirmaCOAS = desgloseConFirmaCOAS
        entidad.DesgloseConFirmaCOAS_VU = desgloseConFirmaCOAS_VU
        Return entidad
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the entity key.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEstructura() As Integer
        Get
            Return _idEstructura
        End Get
        Set(value As Integer)
            ' Skips reporting when the key is unchanged. Entity Framework rejects a reported
            ' change to a key property on an entity attached to a context, so assigning 5 over 5
            ' stays a no-op instead of failing.
            If Not (_idEstructura = value) Then
                ' Changing is reported before the field is overwritten so the tracker can still
                ' read the old value; Changed follows the store.
                ReportPropertyChanging("idEstructura")
                _idEstructura = StructuralObject.SetValidValue(value, "idEstructura")
                ReportPropertyChanged("idEstructura")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoDocumento() As Integer
        Get
            Return _idTipoDocumento
        End Get
        Set(value As Integer)
            ' Unlike the key setter there is no equality check, so assigning the current value
            ' still reports a change and can mark the property modified on a tracked entity.
            ReportPropertyChanging("idTipoDocumento")
            _idTipoDocumento = StructuralObject.SetValidValue(value, "idTipoDocumento")
            ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPadre() As Integer?
        Get
            Return _idPadre
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idPadre")
            ' For a Nullable(Of Integer), SetValidValue lets Nothing through, matching
            ' IsNullable:=True, so idPadre can be cleared.
            _idPadre = StructuralObject.SetValidValue(value, "idPadre")
            ReportPropertyChanged("idPadre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Apartado() As String
        Get
            Return _Apartado
        End Get
        Set(value As String)
            ReportPropertyChanging("Apartado")
            ' The True argument declares the string nullable, so Nothing is accepted here; the
            ' required strings in this model pass False and reject it.
            _Apartado = StructuralObject.SetValidValue(value, True, "Apartado")
            ReportPropertyChanged("Apartado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Directorio() As Boolean
        Get
            Return _Directorio
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Directorio")
            _Directorio = StructuralObject.SetValidValue(value, "Directorio")
            ReportPropertyChanged("Directorio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Obligatorio() As Boolean
        Get
            Return _Obligatorio
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Obligatorio")
            _Obligatorio = StructuralObject.SetValidValue(value, "Obligatorio")
            ReportPropertyChanged("Obligatorio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Texto_Ayuda() As String
        Get
            Return _Texto_Ayuda
        End Get
        Set(value As String)
            ReportPropertyChanging("Texto_Ayuda")
            _Texto_Ayuda = StructuralObject.SetValidValue(value, True, "Texto_Ayuda")
            ReportPropertyChanged("Texto_Ayuda")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RequiereFirmaPropiedades() As Boolean
        Get
            Return _RequiereFirmaPropiedades
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RequiereFirmaPropiedades")
            _RequiereFirmaPropiedades = StructuralObject.SetValidValue(value, "RequiereFirmaPropiedades")
            ReportPropertyChanged("RequiereFirmaPropiedades")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DesgloseConFirmaCOAS() As Boolean
        Get
            Return _DesgloseConFirmaCOAS
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("DesgloseConFirmaCOAS")
            _DesgloseConFirmaCOAS = StructuralObject.SetValidValue(value, "DesgloseConFirmaCOAS")
            ReportPropertyChanged("DesgloseConFirmaCOAS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DesgloseConFirmaCOAS_VU() As Boolean
        Get
            Return _DesgloseConFirmaCOAS_VU
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("DesgloseConFirmaCOAS_VU")
            _DesgloseConFirmaCOAS_VU = StructuralObject.SetValidValue(value, "DesgloseConFirmaCOAS_VU")
            ReportPropertyChanged("DesgloseConFirmaCOAS_VU")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desgloseficherocolegiado_EstructuraDocumentoBase", "desgloseficherocolegiado")>
    Public Property desgloseficherocolegiado() As EntityCollection(Of desgloseficherocolegiado)
        Get
            ' Returns the EntityCollection the RelationshipManager keeps for
            ' FK_desgloseficherocolegiado_EstructuraDocumentoBase. Adding or removing items
            ' changes that relationship, not any field of this class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desgloseficherocolegiado)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "desgloseficherocolegiado")
        End Get
        Set(value As EntityCollection(Of desgloseficherocolegiado))
            ' Nothing is ignored and the existing collection stays. A non-null collection is
            ' attached with InitializeRelatedCollection, which is how a serializer rebuilding the
            ' object assigns a whole collection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desgloseficherocolegiado)("BRISATRAModel.FK_desgloseficherocolegiado_EstructuraDocumentoBase", "desgloseficherocolegiado", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase1")>
    Public Property EstructuraDocumentoBase1() As EntityCollection(Of EstructuraDocumentoBase)
        Get
            ' Collection end of the self-relationship
            ' FK_EstructuraDocumentoBase_EstructuraDocumentoBase, holding the other
            ' EstructuraDocumentoBase rows on the many side.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase1")
        End Get
        Set(value As EntityCollection(Of EstructuraDocumentoBase))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase1", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase")>
    Public Property EstructuraDocumentoBase2() As EstructuraDocumentoBase
        Get
            ' Single end of the same self-relationship, under the role EstructuraDocumentoBase,
            ' and Nothing when no related row is loaded or assigned.
            ' DataContract(IsReference:=True) lets these mutual references serialize without
            ' looping.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase").Value
        End Get
        Set(value As EstructuraDocumentoBase)
            ' Assigning Nothing removes the relationship; assigning an entity replaces the
            ' previous one on this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property EstructuraDocumentoBase2Reference() As EntityReference(Of EstructuraDocumentoBase)
        Get
            ' Exposes the EntityReference itself rather than the related entity, for example to
            ' check IsLoaded or call Load.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase")
        End Get
        Set(value As EntityReference(Of EstructuraDocumentoBase))
            ' Nothing is ignored. A non-null reference is attached with
            ' InitializeRelatedReference, as a serializer rebuilding the object assigns it.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_EstructuraDocumentoBase", "EstructuraDocumentoBase", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_EstructuraDocumentoBase_TiposDocumentos", "TiposDocumentos")>
    Public Property TiposDocumentos() As TiposDocumentos
        Get
            ' Related TiposDocumentos through FK_EstructuraDocumentoBase_TiposDocumentos, or
            ' Nothing while it is not loaded or assigned; assigning Nothing in the setter removes
            ' the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "TiposDocumentos").Value
        End Get
        Set(value As TiposDocumentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "TiposDocumentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property TiposDocumentosReference() As EntityReference(Of TiposDocumentos)
        Get
            ' Same relationship as TiposDocumentos, returned as the EntityReference used for
            ' explicit loading.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "TiposDocumentos")
        End Get
        Set(value As EntityReference(Of TiposDocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "TiposDocumentos", value)
            End If
        End Set
    End Property
End Class
