' Defines two Entity Framework entity classes, minutas and movimientosbancarios, each mapped by
' attribute to an entity type of the BRISATRAModel conceptual model and deriving from EntityObject
' so an ObjectContext can track them. Every mapped scalar setter runs the same sequence: a partial
' Changing hook, ReportPropertyChanging, validation through StructuralObject.SetValidValue,
' ReportPropertyChanged, then a partial Changed hook. This order lets the change tracker capture
' the old value before the field is overwritten. Navigation properties keep no fields of their
' own; they ask the entity's RelationshipManager for the reference or collection named by each
' association. movimientosbancarios adds unmapped members that compare its own idConciliacion with
' a caller-supplied current conciliation, to decide whether a bank movement counts as reconciled
' and to describe where else it was reconciled.
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(), _
  EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="minutas"), _
  DataContract(IsReference:=True)> _
Partial Public Class minutas
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new minutas object.
    '''</summary>
    '''<param name="idMinuta">Initial value of the idMinuta property.</param>
    '''<param name="codigo">Initial value of the Codigo property.</param>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    '''<param name="idPropiedad">Initial value of the idPropiedad property.</param>
    '''<param name="porcentajeIntervencion">Initial value of the PorcentajeIntervencion property.</param>
    '''<param name="porcentajeParticipacion">Initial value of the PorcentajeParticipacion property.</param>
    '''<param name="conceptoMinutacion">Initial value of the ConceptoMinutacion property.</param>
    '''<param name="baseImponible">Initial value of the BaseImponible property.</param>
    '''<param name="porcentajeIRPF">Initial value of the PorcentajeIRPF property.</param>
    '''<param name="iRPF">Initial value of the IRPF property.</param>
    '''<param name="porcentajeIVA">Initial value of the PorcentajeIVA property.</param>
    '''<param name="iVA">Initial value of the IVA property.</param>
    '''<param name="totalMinuta">Initial value of the TotalMinuta property.</param>
    '''<param name="importeCobrado">Initial value of the ImporteCobrado property.</param>
    '''<param name="cIF">Initial value of the CIF property.</param>
    '''<param name="razonSocial">Initial value of the RazonSocial property.</param>
    Public Shared Function Createminutas(idMinuta As Integer, codigo As String, idDocumento As Integer, idPropiedad As Integer, porcentajeIntervencion As Double, porcentajeParticipacion As Double, conceptoMinutacion As String, baseImponible As Double, porcentajeIRPF As Double, iRPF As Double, porcentajeIVA As Double, iVA As Double, totalMinuta As Double, importeCobrado As Double, cIF As String, razonSocial As String) As minutas
        ' Builds the entity through its public setters rather than its fields, so every value
        ' passes the same validation and change notifications as a later assignment would. A
        ' Nothing codigo, conceptoMinutacion, cIF or razonSocial therefore throws inside this
        ' method, because those properties are declared non-nullable.
        Dim minutas As New minutas()
        ' Assigning the key of a fresh object runs the key setter's equality guard: passing 0
        ' matches the default field value, so no notification or hook fires for it.
        minutas.idMinuta = idMinuta
        minutas.Codigo = codigo
        minutas.idDocumento = idDocumento
        minutas.idPropiedad = idPropiedad
        ' Percentages and amounts are stored exactly as passed. Nothing here derives IVA, IRPF or
        ' TotalMinuta from BaseImponible and the rates, so keeping them consistent is the caller's
        ' job.
        minutas.PorcentajeIntervencion = porcentajeIntervencion
        minutas.PorcentajeParticipacion = porcentajeParticipacion
        minutas.ConceptoMinutacion = conceptoMinutacion
        minutas.BaseImponible = baseImponible
        minutas.PorcentajeIRPF = porcentajeIRPF
        minutas.IRPF = iRPF
        minutas.PorcentajeIVA = porcentajeIVA
        minutas.IVA = iVA
        minutas.TotalMinuta = totalMinuta
        minutas.ImporteCobrado = importeCobrado
        ' idColegiado and FechaLiquidacion are not parameters, so a minutas built here starts with
        ' both as Nothing.
        minutas.CIF = cIF
        minutas.RazonSocial = razonSocial
        ' The instance is returned without being added to any context; the caller must add or
        ' attach it before it can be saved.
        Return minutas
    End Function

#End Region

#Region "Simple Properties"

    ''' <summary>
    ''' Marked as the entity key, so the context identifies the row by this value. DataMember
    ''' includes it in DataContract serialization.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idMinuta() As Integer
        Get
            Return _idMinuta
        End Get
        Set(value As Integer)
            ' Only key setters compare before notifying. Setting 5 on an entity whose key is
            ' already 5 skips the hooks and the tracker entirely. This matters because a tracked
            ' entity's key is not meant to change.
            If _idMinuta <> value Then
                ' Partial method hook: when no body is supplied anywhere, the call is omitted, so
                ' it costs nothing by default.
                OnidMinutaChanging(value)
                ' Has to run before the field is written, so the tracker can still read the
                ' original value.
                ReportPropertyChanging("idMinuta")
                ' For value types SetValidValue returns its argument unchanged; the property name
                ' only serves its error reporting.
                _idMinuta = StructuralObject.SetValidValue(value, "idMinuta")
                ' Raised after the write, so the tracker and any PropertyChanged listener observe
                ' the new value.
                ReportPropertyChanged("idMinuta")
                OnidMinutaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key; a new object holds 0 until assigned.
    ''' </summary>
    Private _idMinuta As Integer
    Partial Private Sub OnidMinutaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidMinutaChanged()
    End Sub

    ''' <summary>
    ''' Required text. Because False is passed as the nullability flag to SetValidValue, a Nothing
    ''' value raises a ConstraintException before the field changes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ' No equality check here, unlike the key: assigning the same text again still reports
            ' a change to the tracker.
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' If SetValidValue throws, ReportPropertyChanging has already fired but
            ' ReportPropertyChanged has not, and the old value stays in the field.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing on a new object, which is why the factory always assigns it.
    ''' </summary>
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    ''' <summary>
    ''' Required integer. SetValidValue accepts any Int32, so 0 or a negative id is stored without
    ''' complaint.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            OnidDocumentoChanging(value)
            ReportPropertyChanging("idDocumento")
            ' The same value-type overload as the key. Validation cannot fail here; only the
            ' notifications surround the write.
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
            OnidDocumentoChanged()
        End Set
    End Property
    Private _idDocumento As Integer
    Partial Private Sub OnidDocumentoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidDocumentoChanged()
    End Sub

    ''' <summary>
    ''' Nullable column: Nothing is a legal value and passes SetValidValue, unlike the required
    ''' properties.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idColegiado() As Nullable(Of Integer)
        Get
            Return _idColegiado
        End Get
        Set(value As Nullable(Of Integer))
            OnidColegiadoChanging(value)
            ReportPropertyChanging("idColegiado")
            ' The Nullable(Of Integer) overload of SetValidValue returns the value as is,
            ' including Nothing.
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
            OnidColegiadoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Left as Nothing by the factory because it is not one of its parameters.
    ''' </summary>
    Private _idColegiado As Nullable(Of Integer)
    Partial Private Sub OnidColegiadoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidColegiadoChanged()
    End Sub

    ''' <summary>
    ''' Required integer with no range check, stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idPropiedad() As Integer
        Get
            Return _idPropiedad
        End Get
        Set(value As Integer)
            OnidPropiedadChanging(value)
            ReportPropertyChanging("idPropiedad")
            _idPropiedad = StructuralObject.SetValidValue(value, "idPropiedad")
            ReportPropertyChanged("idPropiedad")
            OnidPropiedadChanged()
        End Set
    End Property
    Private _idPropiedad As Integer
    Partial Private Sub OnidPropiedadChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPropiedadChanged()
    End Sub

    ''' <summary>
    ''' Stored as a Double with no bounds check, so values below 0 or above 100 are kept as they
    ''' are.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property PorcentajeIntervencion() As Double
        Get
            Return _PorcentajeIntervencion
        End Get
        Set(value As Double)
            OnPorcentajeIntervencionChanging(value)
            ReportPropertyChanging("PorcentajeIntervencion")
            ' Every Double property in this class uses the plain pass-through overload, so NaN or
            ' infinity would also be stored unchanged.
            _PorcentajeIntervencion = StructuralObject.SetValidValue(value, "PorcentajeIntervencion")
            ReportPropertyChanged("PorcentajeIntervencion")
            OnPorcentajeIntervencionChanged()
        End Set
    End Property
    Private _PorcentajeIntervencion As Double
    Partial Private Sub OnPorcentajeIntervencionChanging(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIntervencionChanged()
    End Sub

    ''' <summary>
    ''' A separate percentage from PorcentajeIntervencion. No code in this class combines the two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property PorcentajeParticipacion() As Double
        Get
            Return _PorcentajeParticipacion
        End Get
        Set(value As Double)
            OnPorcentajeParticipacionChanging(value)
            ReportPropertyChanging("PorcentajeParticipacion")
            _PorcentajeParticipacion = StructuralObject.SetValidValue(value, "PorcentajeParticipacion")
            ReportPropertyChanged("PorcentajeParticipacion")
            OnPorcentajeParticipacionChanged()
        End Set
    End Property
    Private _PorcentajeParticipacion As Double
    Partial Private Sub OnPorcentajeParticipacionChanging(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeParticipacionChanged()
    End Sub

    ''' <summary>
    ''' Required text, validated the same way as Codigo: Nothing throws and leaves the field
    ''' untouched.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ConceptoMinutacion() As String
        Get
            Return _ConceptoMinutacion
        End Get
        Set(value As String)
            OnConceptoMinutacionChanging(value)
            ReportPropertyChanging("ConceptoMinutacion")
            _ConceptoMinutacion = StructuralObject.SetValidValue(value, False, "ConceptoMinutacion")
            ReportPropertyChanged("ConceptoMinutacion")
            OnConceptoMinutacionChanged()
        End Set
    End Property
    Private _ConceptoMinutacion As String
    Partial Private Sub OnConceptoMinutacionChanging(value As String)
    End Sub
    Partial Private Sub OnConceptoMinutacionChanged()
    End Sub

    ''' <summary>
    ''' Base amount held as a Double. The class never multiplies it by PorcentajeIRPF or
    ''' PorcentajeIVA itself.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property BaseImponible() As Double
        Get
            Return _BaseImponible
        End Get
        Set(value As Double)
            OnBaseImponibleChanging(value)
            ReportPropertyChanging("BaseImponible")
            _BaseImponible = StructuralObject.SetValidValue(value, "BaseImponible")
            ReportPropertyChanged("BaseImponible")
            OnBaseImponibleChanged()
        End Set
    End Property
    Private _BaseImponible As Double
    Partial Private Sub OnBaseImponibleChanging(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleChanged()
    End Sub

    ''' <summary>
    ''' Rate paired with the IRPF amount below. Setting one does not update the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property PorcentajeIRPF() As Double
        Get
            Return _PorcentajeIRPF
        End Get
        Set(value As Double)
            OnPorcentajeIRPFChanging(value)
            ReportPropertyChanging("PorcentajeIRPF")
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
            OnPorcentajeIRPFChanged()
        End Set
    End Property
    Private _PorcentajeIRPF As Double
    Partial Private Sub OnPorcentajeIRPFChanging(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIRPFChanged()
    End Sub

    ''' <summary>
    ''' Stored amount, independent of PorcentajeIRPF. Assigning a new rate leaves this value as it
    ''' was.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property IRPF() As Double
        Get
            Return _IRPF
        End Get
        Set(value As Double)
            OnIRPFChanging(value)
            ReportPropertyChanging("IRPF")
            _IRPF = StructuralObject.SetValidValue(value, "IRPF")
            ReportPropertyChanged("IRPF")
            OnIRPFChanged()
        End Set
    End Property
    Private _IRPF As Double
    Partial Private Sub OnIRPFChanging(value As Double)
    End Sub
    Partial Private Sub OnIRPFChanged()
    End Sub

    ''' <summary>
    ''' Rate paired with the IVA amount. Like the IRPF pair, the two are set separately.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property PorcentajeIVA() As Double
        Get
            Return _PorcentajeIVA
        End Get
        Set(value As Double)
            OnPorcentajeIVAChanging(value)
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
            OnPorcentajeIVAChanged()
        End Set
    End Property
    Private _PorcentajeIVA As Double
    Partial Private Sub OnPorcentajeIVAChanging(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIVAChanged()
    End Sub

    ''' <summary>
    ''' Amount kept as a Double with no link to BaseImponible or PorcentajeIVA in this code.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property IVA() As Double
        Get
            Return _IVA
        End Get
        Set(value As Double)
            OnIVAChanging(value)
            ReportPropertyChanging("IVA")
            _IVA = StructuralObject.SetValidValue(value, "IVA")
            ReportPropertyChanged("IVA")
            OnIVAChanged()
        End Set
    End Property
    Private _IVA As Double
    Partial Private Sub OnIVAChanging(value As Double)
    End Sub
    Partial Private Sub OnIVAChanged()
    End Sub

    ''' <summary>
    ''' Total as supplied by the caller. It is not recomputed from the base and tax amounts when
    ''' those change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property TotalMinuta() As Double
        Get
            Return _TotalMinuta
        End Get
        Set(value As Double)
            OnTotalMinutaChanging(value)
            ReportPropertyChanging("TotalMinuta")
            _TotalMinuta = StructuralObject.SetValidValue(value, "TotalMinuta")
            ReportPropertyChanged("TotalMinuta")
            OnTotalMinutaChanged()
        End Set
    End Property
    Private _TotalMinuta As Double
    Partial Private Sub OnTotalMinutaChanging(value As Double)
    End Sub
    Partial Private Sub OnTotalMinutaChanged()
    End Sub

    ''' <summary>
    ''' Collected amount, independent of TotalMinuta. Nothing compares the two or keeps one below
    ''' the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ImporteCobrado() As Double
        Get
            Return _ImporteCobrado
        End Get
        Set(value As Double)
            OnImporteCobradoChanging(value)
            ReportPropertyChanging("ImporteCobrado")
            _ImporteCobrado = StructuralObject.SetValidValue(value, "ImporteCobrado")
            ReportPropertyChanged("ImporteCobrado")
            OnImporteCobradoChanged()
        End Set
    End Property
    Private _ImporteCobrado As Double
    Partial Private Sub OnImporteCobradoChanging(value As Double)
    End Sub
    Partial Private Sub OnImporteCobradoChanged()
    End Sub

    ''' <summary>
    ''' Optional date: Nothing passes SetValidValue, and the factory leaves it unset.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaLiquidacion() As Nullable(Of Date)
        Get
            Return _FechaLiquidacion
        End Get
        Set(value As Nullable(Of Date))
            OnFechaLiquidacionChanging(value)
            ReportPropertyChanging("FechaLiquidacion")
            ' The Nullable(Of Date) overload returns the value unchanged, so any DateTime,
            ' including MinValue, is accepted here.
            _FechaLiquidacion = StructuralObject.SetValidValue(value, "FechaLiquidacion")
            ReportPropertyChanged("FechaLiquidacion")
            OnFechaLiquidacionChanged()
        End Set
    End Property
    Private _FechaLiquidacion As Nullable(Of Date)
    Partial Private Sub OnFechaLiquidacionChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaLiquidacionChanged()
    End Sub

    ''' <summary>
    ''' Required text; a Nothing value fails in SetValidValue because the nullability flag is False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set(value As String)
            OnCIFChanging(value)
            ReportPropertyChanging("CIF")
            _CIF = StructuralObject.SetValidValue(value, False, "CIF")
            ReportPropertyChanged("CIF")
            OnCIFChanged()
        End Set
    End Property
    Private _CIF As String
    Partial Private Sub OnCIFChanging(value As String)
    End Sub
    Partial Private Sub OnCIFChanged()
    End Sub

    ''' <summary>
    ''' Required text, validated the same way as CIF, and set last by the factory.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            OnRazonSocialChanging(value)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, False, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
            OnRazonSocialChanged()
        End Set
    End Property
    Private _RazonSocial As String
    Partial Private Sub OnRazonSocialChanging(value As String)
    End Sub
    Partial Private Sub OnRazonSocialChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Single related Colegiados row reached through the FK_minutas_Colegiados association.
    ''' XmlIgnore and SoapIgnore keep it out of XML and SOAP output, while DataMember keeps it in
    ''' DataContract output.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_minutas_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            ' Each read asks the relationship manager for the reference again. Value is Nothing
            ' when no related entity is present in that reference.
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_minutas_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            ' Writing Value changes the association. Assigning Nothing removes the link rather
            ' than deleting the related row.
            DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_minutas_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, for example to load or inspect the relation.
    ''' Browsable(False) hides it from designer property lists.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_minutas_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            ' A Nothing assignment is ignored, so this setter can only supply an initial reference
            ' and can never clear one.
            If Not (value Is Nothing) Then
                DirectCast(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_minutas_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of detail rows on the FK_detalleminutas_minutas association. Adding to or
    ''' removing from the returned collection changes the relationship.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detalleminutas_minutas", "detalleminutas")> _
    Public Property detalleminutas() As EntityCollection(Of detalleminutas)
        Get
            ' Returns the collection the relationship manager holds for this association, so
            ' repeated reads work on the same set of related rows.
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detalleminutas)("BRISATRAModel.FK_detalleminutas_minutas", "detalleminutas")
        End Get
        Set(value As EntityCollection(Of detalleminutas))
            ' Nothing is ignored. A non-null collection is handed to InitializeRelatedCollection,
            ' which is how a deserialized collection gets attached to this entity.
            If Not (value Is Nothing) Then
                DirectCast(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detalleminutas)("BRISATRAModel.FK_detalleminutas_minutas", "detalleminutas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related Documentos row on FK_minutas_Documentos, serialized only through DataContract
    ''' because XML and SOAP skip it.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_minutas_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            ' Nothing when no Documentos entity is present in the reference.
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_minutas_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            ' Reassigning moves this minuta to another document. Nothing unlinks it.
            DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_minutas_Documentos", "Documentos").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Raw reference for the Documentos association, hidden from property lists.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_minutas_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            ' Same guard as the other reference setters: only a non-null reference is used, to
            ' initialize the relation.
            If Not (value Is Nothing) Then
                DirectCast(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_minutas_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related Entidades row on FK_minutas_Entidades. Serialized the same way as the other
    ''' navigation properties.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_minutas_Entidades", "Entidades")> _
    Public Property Entidades() As Entidades
        Get
            ' Each read goes back through the relationship manager rather than a cached field.
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_minutas_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            ' Setting Value rewires the association. Nothing clears it.
            DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_minutas_Entidades", "Entidades").Value = value
        End Set
    End Property
    ''' <summary>
    ''' EntityReference for Entidades, kept out of designers by Browsable(False).
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_minutas_Entidades", "Entidades")
        End Get
        Set(value As EntityReference(Of Entidades))
            ' A Nothing value leaves the current relation untouched.
            If Not (value Is Nothing) Then
                DirectCast(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_minutas_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of liquidaciones rows linked through FK_liquidaciones_minutas. Kept out of XML
    ''' and SOAP output like the other navigation properties.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_minutas", "liquidaciones")> _
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            ' Comes from the relationship manager, so its contents reflect whatever related rows
            ' have been loaded or added.
            Return DirectCast(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_minutas", "liquidaciones")
        End Get
        Set(value As EntityCollection(Of liquidaciones))
            ' Only a non-null collection is passed on for initialization. Nothing is ignored.
            If Not (value Is Nothing) Then
                DirectCast(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_minutas", "liquidaciones", value)
            End If
        End Set
    End Property

#End Region

End Class

<Serializable(), _
  EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="movimientosbancarios"), _
  DataContract(IsReference:=True)> _
Partial Public Class movimientosbancarios
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new movimientosbancarios object.
    '''</summary>
    '''<param name="idMovimientoBancario">Initial value of the idMovimientoBancario property.</param>
    '''<param name="idExtractoBancario">Initial value of the idExtractoBancario property.</param>
    '''<param name="fechaOperacion">Initial value of the FechaOperacion property.</param>
    '''<param name="fechaValor">Initial value of the FechaValor property.</param>
    '''<param name="codigoConcepto">Initial value of the CodigoConcepto property.</param>
    '''<param name="conceptoPropio">Initial value of the ConceptoPropio property.</param>
    '''<param name="importe">Initial value of the Importe property.</param>
    '''<param name="numeroDocumento">Initial value of the NumeroDocumento property.</param>
    '''<param name="referenciaBanco">Initial value of the ReferenciaBanco property.</param>
    '''<param name="detalle">Initial value of the Detalle property.</param>
    Public Shared Function Createmovimientosbancarios(ByVal idMovimientoBancario As Global.System.Int32, ByVal idExtractoBancario As Global.System.Int32, ByVal fechaOperacion As Global.System.DateTime, ByVal fechaValor As Global.System.DateTime, ByVal codigoConcepto As Global.System.String, ByVal conceptoPropio As Global.System.String, ByVal importe As Global.System.Double, ByVal numeroDocumento As Global.System.String, ByVal referenciaBanco As Global.System.String, ByVal detalle As Global.System.String) As movimientosbancarios
        ' Creates the movement through its setters, so each string argument must be non-Nothing or
        ' SetValidValue throws. idConciliacion is not a parameter and starts as Nothing, so by the
        ' Conciliado rule below a new movement is unreconciled.
        Dim movimientosbancarios As New movimientosbancarios()
        ' Goes through the key setter's equality guard: 0 equals the default and fires nothing.
        movimientosbancarios.idMovimientoBancario = idMovimientoBancario
        movimientosbancarios.idExtractoBancario = idExtractoBancario
        ' Both dates are required DateTime values. If never assigned, they would stay at
        ' DateTime.MinValue.
        movimientosbancarios.FechaOperacion = fechaOperacion
        movimientosbancarios.FechaValor = fechaValor
        movimientosbancarios.CodigoConcepto = codigoConcepto
        movimientosbancarios.ConceptoPropio = conceptoPropio
        ' Importe is taken as given; its sign is not interpreted anywhere in this class.
        movimientosbancarios.Importe = importe
        movimientosbancarios.NumeroDocumento = numeroDocumento
        movimientosbancarios.ReferenciaBanco = referenciaBanco
        movimientosbancarios.Detalle = detalle
        ' Returned unattached; the caller must add it to a context before it can be saved.
        Return movimientosbancarios
    End Function

#End Region

#Region "Simple Properties"

    ''' <summary>
    ''' Entity key of the movement, identified by the context and serialized as a data member.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idMovimientoBancario() As Global.System.Int32
        Get
            Return Me._idMovimientoBancario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Skips hooks and notifications when the key is reassigned its current value, for
            ' example 12 over 12.
            If (Me._idMovimientoBancario <> value) Then
                Me.OnidMovimientoBancarioChanging(value)
                Me.ReportPropertyChanging("idMovimientoBancario")
                ' The Int32 overload returns the value as is; the notifications around it are the
                ' real effect.
                Me._idMovimientoBancario = StructuralObject.SetValidValue(value, "idMovimientoBancario")
                Me.ReportPropertyChanged("idMovimientoBancario")
                Me.OnidMovimientoBancarioChanged()
            End If
        End Set
    End Property
    Private _idMovimientoBancario As Global.System.Int32
    Partial Private Sub OnidMovimientoBancarioChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidMovimientoBancarioChanged()
    End Sub

    ''' <summary>
    ''' Required integer; the factory always supplies it. Stored without range checking.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idExtractoBancario() As Global.System.Int32
        Get
            Return Me._idExtractoBancario
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.OnidExtractoBancarioChanging(value)
            Me.ReportPropertyChanging("idExtractoBancario")
            Me._idExtractoBancario = StructuralObject.SetValidValue(value, "idExtractoBancario")
            Me.ReportPropertyChanged("idExtractoBancario")
            Me.OnidExtractoBancarioChanged()
        End Set
    End Property
    Private _idExtractoBancario As Global.System.Int32
    Partial Private Sub OnidExtractoBancarioChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidExtractoBancarioChanged()
    End Sub

    ''' <summary>
    ''' Non-nullable DateTime. The pass-through overload accepts any date value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FechaOperacion() As Global.System.DateTime
        Get
            Return Me._FechaOperacion
        End Get
        Set(ByVal value As Global.System.DateTime)
            Me.OnFechaOperacionChanging(value)
            Me.ReportPropertyChanging("FechaOperacion")
            Me._FechaOperacion = StructuralObject.SetValidValue(value, "FechaOperacion")
            Me.ReportPropertyChanged("FechaOperacion")
            Me.OnFechaOperacionChanged()
        End Set
    End Property
    Private _FechaOperacion As Global.System.DateTime
    Partial Private Sub OnFechaOperacionChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaOperacionChanged()
    End Sub

    ''' <summary>
    ''' Second required date, independent of FechaOperacion. No ordering between the two is checked.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FechaValor() As Global.System.DateTime
        Get
            Return Me._FechaValor
        End Get
        Set(ByVal value As Global.System.DateTime)
            Me.OnFechaValorChanging(value)
            Me.ReportPropertyChanging("FechaValor")
            Me._FechaValor = StructuralObject.SetValidValue(value, "FechaValor")
            Me.ReportPropertyChanged("FechaValor")
            Me.OnFechaValorChanged()
        End Set
    End Property
    Private _FechaValor As Global.System.DateTime
    Partial Private Sub OnFechaValorChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaValorChanged()
    End Sub

    ''' <summary>
    ''' Required text: False as the nullability flag makes Nothing throw before the field changes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property CodigoConcepto() As Global.System.String
        Get
            Return Me._CodigoConcepto
        End Get
        Set(ByVal value As Global.System.String)
            Me.OnCodigoConceptoChanging(value)
            Me.ReportPropertyChanging("CodigoConcepto")
            Me._CodigoConcepto = StructuralObject.SetValidValue(value, False, "CodigoConcepto")
            Me.ReportPropertyChanged("CodigoConcepto")
            Me.OnCodigoConceptoChanged()
        End Set
    End Property
    Private _CodigoConcepto As Global.System.String
    Partial Private Sub OnCodigoConceptoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodigoConceptoChanged()
    End Sub

    ''' <summary>
    ''' Required text, validated like CodigoConcepto.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ConceptoPropio() As Global.System.String
        Get
            Return Me._ConceptoPropio
        End Get
        Set(ByVal value As Global.System.String)
            Me.OnConceptoPropioChanging(value)
            Me.ReportPropertyChanging("ConceptoPropio")
            Me._ConceptoPropio = StructuralObject.SetValidValue(value, False, "ConceptoPropio")
            Me.ReportPropertyChanged("ConceptoPropio")
            Me.OnConceptoPropioChanged()
        End Set
    End Property
    Private _ConceptoPropio As Global.System.String
    Partial Private Sub OnConceptoPropioChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnConceptoPropioChanged()
    End Sub

    ''' <summary>
    ''' Amount as a Double. Any value, including negatives, is stored as passed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Importe() As Global.System.Double
        Get
            Return Me._Importe
        End Get
        Set(ByVal value As Global.System.Double)
            Me.OnImporteChanging(value)
            Me.ReportPropertyChanging("Importe")
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
            Me.OnImporteChanged()
        End Set
    End Property
    Private _Importe As Global.System.Double
    Partial Private Sub OnImporteChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnImporteChanged()
    End Sub

    ''' <summary>
    ''' Required text; Nothing is rejected by SetValidValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroDocumento() As Global.System.String
        Get
            Return Me._NumeroDocumento
        End Get
        Set(ByVal value As Global.System.String)
            Me.OnNumeroDocumentoChanging(value)
            Me.ReportPropertyChanging("NumeroDocumento")
            Me._NumeroDocumento = StructuralObject.SetValidValue(value, False, "NumeroDocumento")
            Me.ReportPropertyChanged("NumeroDocumento")
            Me.OnNumeroDocumentoChanged()
        End Set
    End Property
    Private _NumeroDocumento As Global.System.String
    Partial Private Sub OnNumeroDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnNumeroDocumentoChanged()
    End Sub

    ''' <summary>
    ''' Required text, validated the same way as NumeroDocumento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ReferenciaBanco() As Global.System.String
        Get
            Return Me._ReferenciaBanco
        End Get
        Set(ByVal value As Global.System.String)
            Me.OnReferenciaBancoChanging(value)
            Me.ReportPropertyChanging("ReferenciaBanco")
            Me._ReferenciaBanco = StructuralObject.SetValidValue(value, False, "ReferenciaBanco")
            Me.ReportPropertyChanged("ReferenciaBanco")
            Me.OnReferenciaBancoChanged()
        End Set
    End Property
    Private _ReferenciaBanco As Global.System.String
    Partial Private Sub OnReferenciaBancoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnReferenciaBancoChanged()
    End Sub

    ''' <summary>
    ''' Required text and the last factory parameter; Nothing throws.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Detalle() As Global.System.String
        Get
            Return Me._Detalle
        End Get
        Set(ByVal value As Global.System.String)
            Me.OnDetalleChanging(value)
            Me.ReportPropertyChanging("Detalle")
            Me._Detalle = StructuralObject.SetValidValue(value, False, "Detalle")
            Me.ReportPropertyChanged("Detalle")
            Me.OnDetalleChanged()
        End Set
    End Property
    Private _Detalle As Global.System.String
    Partial Private Sub OnDetalleChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDetalleChanged()
    End Sub

    ''' <summary>
    ''' Nullable link to a conciliation, read by Conciliado and ConciliadoEn. Nothing here means the
    ''' movement belongs to no conciliation.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
         DataMemberAttribute()> _
    Public Property idConciliacion() As System.Nullable(Of Integer)
        Get
            Return _idConciliacion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            OnidConciliacionChanging(value)
            ReportPropertyChanging("idConciliacion")
            ' The nullable overload lets Nothing through, which the Conciliado setter relies on
            ' when it clears the link.
            _idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
            ReportPropertyChanged("idConciliacion")
            OnidConciliacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so a new movement counts as unreconciled.
    ''' </summary>
    Private _idConciliacion As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidConciliacionChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidConciliacionChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Related conciliation on FK_movimientosbancarios_conciliacionbancaria. The Conciliado setter
    ''' writes this property, and ConciliadoEn reads its Año and Mes.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientosbancarios_conciliacionbancaria", "conciliacionesbancarias")> _
    Public Property conciliacionesbancarias() As conciliacionesbancarias
        Get
            ' Nothing when no conciliation entity is present in the reference.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "conciliacionesbancarias").Value
        End Get
        Set(ByVal value As conciliacionesbancarias)
            ' Assigning Nothing removes the association. The Conciliado setter does this when
            ' ConciliacionActual_TMP is Nothing.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "conciliacionesbancarias").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Raw EntityReference for the conciliation, hidden from designers.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property conciliacionesbancariasReference() As EntityReference(Of conciliacionesbancarias)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "conciliacionesbancarias")
        End Get
        Set(ByVal value As EntityReference(Of conciliacionesbancarias))
            ' Only a non-null reference is used, for initialization. Nothing is ignored.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bank statement this movement belongs to, on FK_movimientosbancarios_extractosbancarios.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientosbancarios_extractosbancarios", "extractosbancarios")> _
    Public Property extractosbancarios() As extractosbancarios
        Get
            ' Read fresh from the relationship manager on every access.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "extractosbancarios").Value
        End Get
        Set(ByVal value As extractosbancarios)
            ' Reassigning moves the movement to another statement. Nothing unlinks it.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "extractosbancarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' EntityReference for the statement association, kept out of property lists.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property extractosbancariosReference() As EntityReference(Of extractosbancarios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "extractosbancarios")
        End Get
        Set(ByVal value As EntityReference(Of extractosbancarios))
            ' A Nothing value is ignored, so this setter cannot clear the relation.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of extractosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "extractosbancarios", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Three-state override for Conciliado. Nothing means "derive from idConciliacion"; once any
    ''' value is assigned, the getter returns that value and no longer looks at the data. It carries
    ''' no Edm attribute, so it is not mapped to the model, and without DataMember it is left out of
    ''' DataContract output.
    ''' </summary>
    Private _Conciliado As Boolean?
    ''' <summary>
    ''' Not a mapped column; the result is computed from idConciliacion and ConciliacionActual_TMP
    ''' unless the setter has stored an explicit answer.
    ''' </summary>
    Public Property Conciliado As Boolean
        Get
            ' Any explicit assignment wins, even if idConciliacion changes later.
            If _Conciliado IsNot Nothing Then Return _Conciliado.Value

            ' With a current conciliation set, a movement counts as reconciled only if it belongs
            ' to that conciliation.
            If ConciliacionActual_TMP IsNot Nothing Then
                ' Example: current conciliation 7. A row with idConciliacion 5 returns False here.
                ' A row with 7 falls to the Else branch and returns True. A row with Nothing makes
                ' the lifted comparison yield Nothing, which If treats as false, so it also
                ' reaches the Else branch and returns False.
                If ConciliacionActual_TMP.idConciliacion <> Me.idConciliacion Then
                    Return False
                Else
                    Return (idConciliacion IsNot Nothing)
                End If
            Else
                ' No current conciliation to compare with, so any linked conciliation counts. A
                ' row with idConciliacion 5 gives True; Nothing gives False.
                Return (idConciliacion IsNot Nothing)
            End If

        End Get
        Set(value As Boolean)
            ' Stored first, so the getter reports exactly what was assigned regardless of how the
            ' link changes below.
            _Conciliado = value
            If value = True Then
                ' Marking as reconciled links the movement through the navigation property rather
                ' than writing idConciliacion. If ConciliacionActual_TMP is Nothing, this
                ' assignment clears the link instead.
                conciliacionesbancarias = ConciliacionActual_TMP
            Else
                ' Unmarking clears the nullable column directly. The related conciliation entity
                ' itself is not touched.
                idConciliacion = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Current conciliation supplied by the caller. Conciliado and ConciliadoEn compare against it,
    ''' and Conciliado's setter links to it. It carries no Edm or DataMember attribute, so it is
    ''' neither mapped nor part of DataContract output.
    ''' </summary>
    Public Property ConciliacionActual_TMP As conciliacionesbancarias

    ''' <summary>
    ''' Describes a conciliation other than the current one that this movement already belongs to.
    ''' It returns an empty string in every other case.
    ''' </summary>
    Public ReadOnly Property ConciliadoEn As String
        Get
            ' With no current conciliation there is nothing to compare against, so the description
            ' is always empty.
            If ConciliacionActual_TMP IsNot Nothing Then
                ' AndAlso skips the comparison for an unlinked row, so idConciliacion Nothing
                ' yields the empty string. A row that belongs to the current conciliation also
                ' yields empty.
                If idConciliacion IsNot Nothing AndAlso idConciliacion <> ConciliacionActual_TMP.idConciliacion Then
                    ' Reads Año and Mes from the related conciliation, so that entity must be
                    ' present in the reference. Example: idConciliacion 5, current 7, related Mes
                    ' 3 gives "Nº Conc.: 5 (" plus the Año text plus "-3)". Mes is not padded, so
                    ' month 3 appears as "3".
                    Return "Nº Conc.: " & idConciliacion & " (" & conciliacionesbancarias.Año.ToString & "-" & conciliacionesbancarias.Mes.ToString & ")"
                Else
                    ' Same conciliation as the current one, so there is nothing extra to report.
                    Return ""
                End If

            Else
                ' Empty when no current conciliation has been set, even if the movement is linked
                ' to one.
                Return ""
            End If

        End Get

    End Property

End Class
