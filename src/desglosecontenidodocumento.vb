' Defines an Entity Framework entity whose row ties a Documentos row to a
' desglosetiposdocumentoscoas row and records a copy count (NumeroEjemplares) and an optional date
' (Fecha). New rows come from the Create factory, which fills the four non-nullable columns
' through the public setters. Each setter brackets its write with ReportPropertyChanging and
' ReportPropertyChanged so the context's change tracker sees the edit. The two navigation
' properties and their Reference companions look up the same EntityReference in the
' RelationshipManager by association name, so writing through one is visible through the other.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' EdmEntityType binds this class to the desglosecontenidodocumento type of the BRISATRAModel
''' conceptual model. DataContract with IsReference:=True makes the data-contract serializer keep
''' object identity, so a graph that points back to this entity through navigation properties is
''' written once instead of looping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="desglosecontenidodocumento")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class desglosecontenidodocumento
    Inherits EntityObject
    ''' <summary>
    ''' Returns a new, detached entity with the key, both foreign-key integers and NumeroEjemplares
    ''' set. Fecha is left Nothing and no navigation property is set. Each value passes through its
    ''' property setter, so change notifications fire even though no context is tracking the object
    ''' yet.
    ''' </summary>
    Public Shared Function Createdesglosecontenidodocumento(ByVal idDesgloseContenido As Global.System.Int32, ByVal idDocumento As Global.System.Int32, ByVal idDesgloseTipoDocumentoSOLDEREL As Global.System.Int32, ByVal numeroEjemplares As Global.System.Int32) As desglosecontenidodocumento
        Dim desglosecontenidodocumento As New desglosecontenidodocumento()
        desglosecontenidodocumento.idDesgloseContenido = idDesgloseContenido
        desglosecontenidodocumento.idDocumento = idDocumento
        desglosecontenidodocumento.idDesgloseTipoDocumentoSOLDEREL = idDesgloseTipoDocumentoSOLDEREL
        desglosecontenidodocumento.NumeroEjemplares = numeroEjemplares
        Return desglosecontenidodocumento
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDesgloseContenido() As Global.System.Int32
        Get
            Return Me._idDesgloseContenido
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Assigns and reports only when the value differs, so writing back the same key on a
            ' tracked entity is harmless. A real change to a tracked entity's key is refused by
            ' Entity Framework with an InvalidOperationException.
            If Me._idDesgloseContenido <> value Then
                Me.ReportPropertyChanging("idDesgloseContenido")
                Me._idDesgloseContenido = StructuralObject.SetValidValue(value, "idDesgloseContenido")
                Me.ReportPropertyChanged("idDesgloseContenido")
            End If
        End Set
    End Property
    Private _idDesgloseContenido As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDocumento() As Global.System.Int32
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Non-key setters have no equality check and report a change on every assignment, even
            ' when the new value equals the current one.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDesgloseTipoDocumentoSOLDEREL() As Global.System.Int32
        Get
            Return Me._idDesgloseTipoDocumentoSOLDEREL
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idDesgloseTipoDocumentoSOLDEREL")
            Me._idDesgloseTipoDocumentoSOLDEREL = StructuralObject.SetValidValue(value, "idDesgloseTipoDocumentoSOLDEREL")
            Me.ReportPropertyChanged("idDesgloseTipoDocumentoSOLDEREL")
        End Set
    End Property
    Private _idDesgloseTipoDocumentoSOLDEREL As Global.System.Int32
    ''' <summary>
    ''' The only nullable column here and the only one the factory leaves unset, so a new row has
    ''' Nothing until a date is assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroEjemplares() As Global.System.Int32
        Get
            Return Me._NumeroEjemplares
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("NumeroEjemplares")
            Me._NumeroEjemplares = StructuralObject.SetValidValue(value, "NumeroEjemplares")
            Me.ReportPropertyChanged("NumeroEjemplares")
        End Set
    End Property
    Private _NumeroEjemplares As Global.System.Int32
    ''' <summary>
    ''' Reads and writes the Value of the EntityReference for this association; it is Nothing until
    ''' the related entity is loaded or attached. XmlIgnore and SoapIgnore keep XML and SOAP
    ''' serializers out of the related graph.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosetiposdocumentoscoas")> _
    Public Property desglosetiposdocumentoscoas() As desglosetiposdocumentoscoas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosetiposdocumentoscoas").Value
        End Get
        Set(ByVal value As desglosetiposdocumentoscoas)
            ' Assigning an entity sets up the relationship through the RelationshipManager, and
            ' assigning Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosetiposdocumentoscoas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, whose Load and IsLoaded members let a caller fetch the
    ''' related row explicitly. Browsable(False) hides it from property grids.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property desglosetiposdocumentoscoasReference() As EntityReference(Of desglosetiposdocumentoscoas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosetiposdocumentoscoas")
        End Get
        Set(ByVal value As EntityReference(Of desglosetiposdocumentoscoas))
            ' Nothing is ignored, so this setter cannot clear the relation; setting
            ' desglosetiposdocumentoscoas to Nothing does that instead.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosecontenidodocumento_desglosetiposdocumentoscoas", "desglosetiposdocumentoscoas", value)
            End If
        End Set
    End Property
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosecontenidodocumento_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "Documentos").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as desglosetiposdocumentoscoasReference, for the Documentos association;
    ''' Nothing passed to the setter is likewise skipped.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_desglosecontenidodocumento_Documentos", "Documentos", value)
            End If
        End Set
    End Property
End Class
