' Maps one row of the member-file table onto an Entity Framework EntityObject, and builds storage
' names for it from the linked document's NRL. Each scalar setter wraps its assignment in
' ReportPropertyChanging and ReportPropertyChanged so the owning ObjectContext sees the change,
' and StructuralObject.SetValidValue enforces the nullability declared on the attribute.
' Navigation properties keep no fields of their own; they go to the RelationshipManager by
' association name and role on every access. The name and path properties at the end combine
' Documentos.NRL with NumeroFichero, so the Documentos reference must hold a value before any of
' them is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Entity record for one file sent by a member. The attribute names and relationship strings must
''' match the BRISATRAModel metadata exactly, or mapping fails at run time. IsReference keeps shared
''' object references intact when serialized, so the links between this file, its document and its
''' child records do not repeat or loop.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FicherosColegiados"), _
 DataContractAttribute(IsReference:=True)> _
Public Class FicherosColegiados
    Inherits EntityObject
    ''' <summary>
    ''' Sets exactly the six members the model marks non-nullable; the nullable dates, identifiers
    ''' and strings stay Nothing until assigned. Every assignment goes through the property setters,
    ''' so a Nothing hash is rejected by SetValidValue with a ConstraintException instead of being
    ''' stored. The entity is only constructed, not added to any context, so the caller still has to
    ''' add or attach it before saving.
    ''' </summary>
    Public Shared Function CreateFicherosColegiados(ByVal idFicheroColegiado As Int32, ByVal idDocumento As Int32, ByVal numeroFichero As Int32, ByVal visadoUrgente As Boolean, ByVal hashFichBase1 As String, ByVal hashFichBase2 As String) As FicherosColegiados
        Dim FicherosColegiados As New FicherosColegiados()
        FicherosColegiados.idFicheroColegiado = idFicheroColegiado
        FicherosColegiados.idDocumento = idDocumento
        FicherosColegiados.NumeroFichero = numeroFichero
        FicherosColegiados.VisadoUrgente = visadoUrgente
        FicherosColegiados.HashFichBase1 = hashFichBase1
        FicherosColegiados.HashFichBase2 = hashFichBase2
        Return FicherosColegiados
    End Function
    ''' <summary>
    ''' EntityKeyProperty:=True is set on this property alone, so this single integer is the whole
    ''' entity key the context uses to identify the row.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idFicheroColegiado() As Int32
        Get
            Return Me._idFicheroColegiado
        End Get
        Set(ByVal value As Int32)
            ' Only the key setter returns early on an unchanged value, so assigning the same key
            ' raises no notifications; Entity Framework refuses at ReportPropertyChanging to
            ' change the key of an entity it already tracks as unchanged or modified.
            If Not Me._idFicheroColegiado = value Then
                Me.ReportPropertyChanging("idFicheroColegiado")
                Me._idFicheroColegiado = StructuralObject.SetValidValue(value, "idFicheroColegiado")
                Me.ReportPropertyChanged("idFicheroColegiado")
            End If
        End Set
    End Property
    Private _idFicheroColegiado As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idDocumento() As Int32
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Int32)
            ' There is no equality check here, so every assignment is reported, even one that
            ' repeats the current value, and the tracking context can then treat the column as
            ' changed.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idTipoFichero() As Nullable(Of Int32)
        Get
            Return Me._idTipoFichero
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idTipoFichero")
            ' The Nullable overload of SetValidValue accepts Nothing, matching IsNullable:=True on
            ' the attribute above.
            Me._idTipoFichero = StructuralObject.SetValidValue(value, "idTipoFichero")
            Me.ReportPropertyChanged("idTipoFichero")
        End Set
    End Property
    Private _idTipoFichero As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idEstado() As Nullable(Of Int32)
        Get
            Return Me._idEstado
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idEstado")
            Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
            Me.ReportPropertyChanged("idEstado")
        End Set
    End Property
    Private _idEstado As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaGeneracion() As Nullable(Of Date)
        Get
            Return Me._FechaGeneracion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaGeneracion")
            Me._FechaGeneracion = StructuralObject.SetValidValue(value, "FechaGeneracion")
            Me.ReportPropertyChanged("FechaGeneracion")
        End Set
    End Property
    Private _FechaGeneracion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaEnvio() As Nullable(Of Date)
        Get
            Return Me._FechaEnvio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaEnvio")
            Me._FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            Me.ReportPropertyChanged("FechaEnvio")
        End Set
    End Property
    Private _FechaEnvio As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property MedioEnvio() As String
        Get
            Return Me._MedioEnvio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MedioEnvio")
            ' The True argument lets SetValidValue accept Nothing; it must stay in step with
            ' IsNullable:=True on the attribute, or the model and the runtime check disagree.
            Me._MedioEnvio = StructuralObject.SetValidValue(value, True, "MedioEnvio")
            Me.ReportPropertyChanged("MedioEnvio")
        End Set
    End Property
    Private _MedioEnvio As String

    ''' <summary>
    ''' Every name and path property below builds its three-digit suffix from this number, so
    ''' changing it renames every derived file.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property NumeroFichero() As Int32
        Get
            Return Me._NumeroFichero
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("NumeroFichero")
            Me._NumeroFichero = StructuralObject.SetValidValue(value, "NumeroFichero")
            Me.ReportPropertyChanged("NumeroFichero")
        End Set
    End Property
    Private _NumeroFichero As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaAceptacion() As Nullable(Of Date)
        Get
            Return Me._FechaAceptacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAceptacion")
            Me._FechaAceptacion = StructuralObject.SetValidValue(value, "FechaAceptacion")
            Me.ReportPropertyChanged("FechaAceptacion")
        End Set
    End Property
    Private _FechaAceptacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaRechazo() As Nullable(Of Date)
        Get
            Return Me._FechaRechazo
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRechazo")
            Me._FechaRechazo = StructuralObject.SetValidValue(value, "FechaRechazo")
            Me.ReportPropertyChanged("FechaRechazo")
        End Set
    End Property
    Private _FechaRechazo As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CausaRechazo() As String
        Get
            Return Me._CausaRechazo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CausaRechazo")
            ' Nothing is allowed here, so a file without a rejection reason keeps this empty of
            ' value rather than holding a placeholder.
            Me._CausaRechazo = StructuralObject.SetValidValue(value, True, "CausaRechazo")
            Me.ReportPropertyChanged("CausaRechazo")
        End Set
    End Property
    Private _CausaRechazo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property BloqueFirma() As Byte()
        Get
            ' GetValidValue returns a copy of the byte array, so editing the returned array leaves
            ' the entity unchanged; assign a whole new array through the setter to change the
            ' stored block.
            Return StructuralObject.GetValidValue(Me._BloqueFirma)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("BloqueFirma")
            ' True lets the signature block be cleared with Nothing.
            Me._BloqueFirma = StructuralObject.SetValidValue(value, True, "BloqueFirma")
            Me.ReportPropertyChanged("BloqueFirma")
        End Set
    End Property
    Private _BloqueFirma As Byte()

    ''' <summary>
    ''' Non-nullable, so a new instance made without the factory starts at False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property VisadoUrgente() As Boolean
        Get
            Return Me._VisadoUrgente
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("VisadoUrgente")
            Me._VisadoUrgente = StructuralObject.SetValidValue(value, "VisadoUrgente")
            Me.ReportPropertyChanged("VisadoUrgente")
        End Set
    End Property
    Private _VisadoUrgente As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property HashFichBase1() As String
        Get
            Return Me._HashFichBase1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("HashFichBase1")
            ' False makes SetValidValue throw a ConstraintException on Nothing, so this hash can
            ' never be cleared through the property; HashFichBase2 below follows the same rule.
            Me._HashFichBase1 = StructuralObject.SetValidValue(value, False, "HashFichBase1")
            Me.ReportPropertyChanged("HashFichBase1")
        End Set
    End Property
    Private _HashFichBase1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property HashFichBase2() As String
        Get
            Return Me._HashFichBase2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("HashFichBase2")
            Me._HashFichBase2 = StructuralObject.SetValidValue(value, False, "HashFichBase2")
            Me.ReportPropertyChanged("HashFichBase2")
        End Set
    End Property
    Private _HashFichBase2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idFicheroAcuseRecibo() As Nullable(Of Int32)
        Get
            Return Me._idFicheroAcuseRecibo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idFicheroAcuseRecibo")
            Me._idFicheroAcuseRecibo = StructuralObject.SetValidValue(value, "idFicheroAcuseRecibo")
            Me.ReportPropertyChanged("idFicheroAcuseRecibo")
        End Set
    End Property
    Private _idFicheroAcuseRecibo As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idColegiadoEnviador() As Nullable(Of Int32)
        Get
            Return Me._idColegiadoEnviador
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idColegiadoEnviador")
            Me._idColegiadoEnviador = StructuralObject.SetValidValue(value, "idColegiadoEnviador")
            Me.ReportPropertyChanged("idColegiadoEnviador")
        End Set
    End Property
    Private _idColegiadoEnviador As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaTraspasoAHP() As Nullable(Of Date)
        Get
            Return Me._FechaTraspasoAHP
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaTraspasoAHP")
            Me._FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            Me.ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property
    Private _FechaTraspasoAHP As Nullable(Of Date)


    ''' <summary>
    ''' Each get looks up the EntityReference by association and role name and returns its Value,
    ''' which is Nothing when the related Colegiados is neither loaded nor attached. XmlIgnore and
    ''' SoapIgnore leave it out of XML and SOAP output, while DataMember keeps it in data-contract
    ''' serialization.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            ' Assigning a Colegiados sets the relationship through the reference; assigning
            ' Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            ' Returns the EntityReference itself, which a caller can use to check IsLoaded or call
            ' Load when Colegiados comes back as Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            ' A Nothing value is ignored rather than clearing the link, so to detach the member
            ' set the Colegiados property instead. InitializeRelatedReference wires an existing
            ' EntityReference, for example a deserialized one, into this entity's
            ' RelationshipManager.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desgloseficherocolegiado_FicherosColegiados", "desgloseficherocolegiado")> _
    Public Property desgloseficherocolegiado() As EntityCollection(Of desgloseficherocolegiado)
        Get
            ' Returns the live EntityCollection of desgloseficherocolegiado rows, so adding or
            ' removing items changes the relationship itself rather than a copy.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desgloseficherocolegiado)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "desgloseficherocolegiado")
        End Get
        Set(ByVal value As EntityCollection(Of desgloseficherocolegiado))
            ' As with the reference setters, Nothing is ignored; the collection can only be
            ' replaced by a non-empty reference, never cleared this way.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desgloseficherocolegiado)("BRISATRAModel.FK_desgloseficherocolegiado_FicherosColegiados", "desgloseficherocolegiado", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            ' The file names and paths further down all read NRL from the document returned here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosColegiados_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            ' Setting Documentos changes the related document through the reference, and with it
            ' the NRL every derived name uses.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosColegiados_Documentos", "Documentos").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosColegiados_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosColegiados_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Enumeraciones", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Both Enumeraciones and Enumeraciones1 point at the same Enumeraciones type; only the
            ' association name string tells the two links apart, so the two properties must keep
            ' their own strings.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Enumeraciones1", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Uses the association whose name ends in 1; swapping it with the one above would
            ' silently exchange the two related values.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "Enumeraciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegiados_Enumeraciones1", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Ficheros", "Ficheros")> _
    Public Property Ficheros() As Ficheros
        Get
            ' Same reference pattern as Colegiados: Value is Nothing when the related Ficheros is
            ' neither loaded nor attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "Ficheros").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiadosSolicitados")> _
    Public Property FicherosColegiadosSolicitados() As EntityCollection(Of FicherosColegiadosSolicitados)
        Get
            ' Live collection of FicherosColegiadosSolicitados rows that point at this file;
            ' changes to it become relationship changes on save.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiadosSolicitados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiadosSolicitados")
        End Get
        Set(ByVal value As EntityCollection(Of FicherosColegiadosSolicitados))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiadosSolicitados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiadosSolicitados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Firmantes_FicherosGenerados", "Firmantes")> _
    Public Property Firmantes() As EntityCollection(Of Firmantes)
        Get
            ' The association name here follows a different pattern from the others in this class;
            ' it is looked up exactly as written, so it must not be renamed to match them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Firmantes)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "Firmantes")
        End Get
        Set(ByVal value As EntityCollection(Of Firmantes))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Firmantes)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "Firmantes", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns an empty string when the NothingAVacio form of NRL is empty. Otherwise it builds
    ''' PDF_RECIBIDOS/, the part of NRL before its first hyphen, a slash, then NRL, an underscore,
    ''' NumeroFichero padded to three digits and .pdf. With NRL "X-5" and NumeroFichero 7 the result
    ''' is "PDF_RECIBIDOS/X/X-5_007.pdf".
    ''' </summary>
    Public ReadOnly Property RutaFtp() As String
        Get
            If (Documentos.NRL).NothingAVacio = "" Then Return ""

            Dim wNrl As String = Documentos.NRL
            ' Split with index 0 gives the text before the first hyphen, or the whole NRL when
            ' there is none, so NRL "X5" puts the file in folder "X5".
            Dim wAnioNRL As String = wNrl.Split("-"c)(0)
            ' PadLeft only adds zeros and never truncates: 7 becomes "007", while 1234 stays
            ' "1234", which gives a longer name.
            Return $"PDF_RECIBIDOS/{wAnioNRL}/{wNrl}_{NumeroFichero.ToString.PadLeft(3, "0"c)}.pdf"
        End Get
    End Property
    ''' <summary>
    ''' Yields the same text as the last segment of RutaFtp, with no folder; with NRL "X-5" and
    ''' NumeroFichero 7 it is "X-5_007.pdf", so the two properties must change together.
    ''' </summary>
    Public ReadOnly Property NombreFichero() As String
        Get
            If (Documentos.NRL).NothingAVacio = "" Then Return ""

            Dim wNrl As String = Documentos.NRL
            Return $"{Documentos.NRL}_{NumeroFichero.ToString.PadLeft(3, "0"c)}.pdf"
        End Get
    End Property
    ''' <summary>
    ''' Same folder and base name as RutaFtp with _DA added before the extension; with NRL "X-5" and
    ''' NumeroFichero 7 it returns "PDF_RECIBIDOS/X/X-5_DA.pdf" preceded by the 007 suffix, that is
    ''' "PDF_RECIBIDOS/X/X-5_007_DA.pdf".
    ''' </summary>
    Public ReadOnly Property RutaFtpDA() As String
        Get
            If (Documentos.NRL).NothingAVacio = "" Then Return ""

            Dim wNrl As String = Documentos.NRL
            Dim wAnioNRL As String = wNrl.Split("-"c)(0)
            Return $"PDF_RECIBIDOS/{wAnioNRL}/{wNrl}_{NumeroFichero.ToString.PadLeft(3, "0"c)}_DA.pdf"
        End Get
    End Property
    ''' <summary>
    ''' Folder-free form of RutaFtpDA, for example "X-5_007_DA.pdf"; it returns an empty string
    ''' under the same NRL check as the others.
    ''' </summary>
    Public ReadOnly Property NombreFicheroDA() As String
        Get
            If (Documentos.NRL).NothingAVacio = "" Then Return ""

            Dim wNrl As String = Documentos.NRL
            Return $"{Documentos.NRL}_{NumeroFichero.ToString.PadLeft(3, "0"c)}_DA.pdf"
        End Get
    End Property

    ''' <summary>
    ''' Builds the name from NRL and NumeroFichero with the .ar extension, for example "X-5_007.ar";
    ''' it does not read idFicheroAcuseRecibo, and unlike the PDF names it has no matching path
    ''' property with a folder.
    ''' </summary>
    Public ReadOnly Property NombreFicheroAcuseRecibo() As String
        Get
            If (Documentos.NRL).NothingAVacio = "" Then Return ""

            Dim wNrl As String = Documentos.NRL
            Return $"{Documentos.NRL}_{NumeroFichero.ToString.PadLeft(3, "0"c)}.ar"
        End Get
    End Property


End Class
